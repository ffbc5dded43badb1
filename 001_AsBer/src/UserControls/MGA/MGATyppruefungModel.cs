/*
 * View model linking a type test to an analysis by a tuple of two ids, with a selection flag and a
 * display name. Each setter raises PropertyChanged with its property's name, even when the value
 * is unchanged. ToString returns the name, so controls that show the object as text show that
 * name.
 */
using System.ComponentModel;

namespace AsBer.UserControls.MGA
{
    /// <summary>
    /// Viewmodel für die Typprüfungen-MGA Anbindung
    /// </summary>
    public class MGATyppruefungModel : INotifyPropertyChanged
    {
        (int TPId, int MGAId) id;
        bool selected;
        string mgaName;
        public event PropertyChangedEventHandler PropertyChanged;
        public (int TPId, int MGAId) TPMGAId
        {
            get { return id;}
            set
            {
                id = value;
                OnPropertyChanged("TPMGAId");
            }

        }
        public bool Selected
        {
            get { return selected; }
            set
            {
                selected = value;
                OnPropertyChanged("Selected");
            }
        }
        public string MGAName
        {
            get { return mgaName;}
            set
            {
                mgaName = value;
                OnPropertyChanged("MGAName");
            }
        }
        public MGATyppruefungModel()
        {

        }
        /// <summary>
        /// Copies only the id pair and the name. Selected stays false, and no PropertyChanged is
        /// raised.
        /// </summary>
        public MGATyppruefungModel(MGATyppruefungModel _original)
        {
            id = _original.TPMGAId;
            mgaName = _original.MGAName;
        }
        protected virtual void OnPropertyChanged(string propName)
        {
            PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(propName));
        }

        public override string ToString()
        {
            return mgaName;
        }
    }
}
