// Stand-in for Infragistics.Win.UltraWinEditors.UltraTextEditor: a Windows Forms text box whose
// Value is its text, or Nothing while it is empty.
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    public class UltraTextEditor : TextBox, ISupportInitialize
    {
        private Appearance appearance;

        public Appearance Appearance
        {
            get => appearance ?? (Appearance = new Appearance());
            set => appearance = Appearance.Attach(this, appearance, value);
        }
        public object Value { get => Text.Length == 0 ? null : Text; set => Text = value?.ToString() ?? ""; }
        public string NullText { get; set; }
        public Appearance NullTextAppearance { get; set; }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
