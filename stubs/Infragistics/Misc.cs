// Stand-in for Infragistics.Win.Misc (UltraButton, UltraLabel): a Windows Forms button and label
// that take their look from an Infragistics.Win.Appearance.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    public class UltraButton : Button
    {
        private Appearance appearance;

        public Appearance Appearance
        {
            get => appearance ?? (Appearance = new Appearance());
            set => appearance = Appearance.Attach(this, appearance, value);
        }
        public Color BackColorInternal { get => BackColor; set => BackColor = value; }
        /// <summary>
        /// ButtonStyle, ImageSize and ShowFocusRect are only stored here, while UltraButton draws
        /// by them.
        /// </summary>
        public UIElementButtonStyle ButtonStyle { get; set; }
        public Size ImageSize { get; set; }
        public bool ShowFocusRect { get; set; }
    }

    public class UltraLabel : Label
    {
        private Appearance appearance;

        public Appearance Appearance
        {
            get => appearance ?? (Appearance = new Appearance());
            set => appearance = Appearance.Attach(this, appearance, value);
        }
        public Color BackColorInternal { get => BackColor; set => BackColor = value; }
    }
}
