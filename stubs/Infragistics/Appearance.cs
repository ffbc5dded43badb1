// Stand-in for Infragistics.Win.Appearance and its enums: the look of an Infragistics control
// (colours, font, image, alignment), applied to the Windows Forms controls that use it.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
    public enum DefaultableBoolean { Default, True, False }
    public enum HAlign { Default, Left, Center, Right }
    public enum VAlign { Default, Top, Middle, Bottom }
    public enum UIElementButtonStyle { Default, Office2003ToolbarButton, Office2007RibbonButton }

    public class FontData
    {
        private readonly Appearance owner;
        private string name, boldAsString, italicAsString;
        private float sizeInPoints;

        internal FontData(Appearance owner) { this.owner = owner; }

        public string Name { get => name; set { name = value; owner.Apply(); } }
        public float SizeInPoints { get => sizeInPoints; set { sizeInPoints = value; owner.Apply(); } }
        public string BoldAsString { get => boldAsString; set { boldAsString = value; owner.Apply(); } }
        public string ItalicAsString { get => italicAsString; set { italicAsString = value; owner.Apply(); } }

        internal Font ToFont(Font basis)
        {
            if (name == null && sizeInPoints == 0 && boldAsString == null && italicAsString == null)
                return basis;
            FontStyle style = basis.Style;
            if (boldAsString != null)
                style = bool.Parse(boldAsString) ? style | FontStyle.Bold : style & ~FontStyle.Bold;
            if (italicAsString != null)
                style = bool.Parse(italicAsString) ? style | FontStyle.Italic : style & ~FontStyle.Italic;
            return new Font(name ?? basis.FontFamily.Name, sizeInPoints > 0 ? sizeInPoints : basis.SizeInPoints, style);
        }
    }

    public class Appearance
    {
        private readonly Dictionary<object, Action> owners = new Dictionary<object, Action>();
        private Color backColor, foreColor;
        private object image;
        private HAlign imageHAlign, textHAlign;
        private VAlign imageVAlign, textVAlign;

        public Appearance() { FontData = new FontData(this); }

        public FontData FontData { get; }
        public Color BackColor { get => backColor; set { backColor = value; Apply(); } }
        /// <summary>
        /// BackColor2 through BorderColor3DBase are only stored and never applied here, while
        /// Infragistics uses them for gradients, disabled colouring and borders.
        /// </summary>
        public Color BackColor2 { get; set; }
        public Color BackColorDisabled { get; set; }
        public Color BackColorDisabled2 { get; set; }
        public Color BorderColor { get; set; }
        public Color BorderColor2 { get; set; }
        public Color BorderColor3DBase { get; set; }
        public Color ForeColor { get => foreColor; set { foreColor = value; Apply(); } }
        public object Image { get => image; set { image = value; Apply(); } }
        public HAlign ImageHAlign { get => imageHAlign; set { imageHAlign = value; Apply(); } }
        public VAlign ImageVAlign { get => imageVAlign; set { imageVAlign = value; Apply(); } }
        public HAlign TextHAlign { get => textHAlign; set { textHAlign = value; Apply(); } }
        public string TextHAlignAsString { get => textHAlign.ToString(); set => TextHAlign = (HAlign)Enum.Parse(typeof(HAlign), value); }
        public string TextVAlignAsString
        {
            get => textVAlign.ToString();
            set { textVAlign = (VAlign)Enum.Parse(typeof(VAlign), value); Apply(); }
        }

        /// <summary>Makes this appearance the look of the control, replacing the one it had.</summary>
        internal static Appearance Attach(Control control, Appearance old, Appearance value)
        {
            old?.owners.Remove(control);
            value?.Watch(control, () => value.ApplyTo(control));
            return value;
        }

        /// <summary>Runs apply now and after every change of this appearance.</summary>
        internal void Watch(object owner, Action apply)
        {
            owners[owner] = apply;
            apply();
        }

        internal void Apply()
        {
            foreach (Action apply in owners.Values)
                apply();
        }

        private void ApplyTo(Control control)
        {
            if (!foreColor.IsEmpty)
                control.ForeColor = foreColor;
            if (!backColor.IsEmpty && (backColor.A == 255 || !(control is TextBoxBase)))
                control.BackColor = backColor;
            control.Font = FontData.ToFont(control.Font);
            // The image and its alignment reach only buttons here; a label shows no image, while
            // an Infragistics label draws its appearance image.
            if (control is ButtonBase button)
            {
                button.Image = image as Image;
                button.ImageAlign = Align(imageHAlign, imageVAlign, 1);
                button.TextImageRelation = imageHAlign == HAlign.Right ? TextImageRelation.TextBeforeImage : TextImageRelation.ImageBeforeText;
                button.TextAlign = Align(textHAlign, textVAlign, 1);
            }
            else if (control is Label label)
                label.TextAlign = Align(textHAlign, textVAlign, 0);
            else if (control is TextBox text && textHAlign != HAlign.Default)
                text.TextAlign = (HorizontalAlignment)Enum.Parse(typeof(HorizontalAlignment), textHAlign.ToString());
        }

        private static ContentAlignment Align(HAlign h, VAlign v, int defaultColumn)
        {
            int column = h == HAlign.Left ? 0 : h == HAlign.Center ? 1 : h == HAlign.Right ? 2 : defaultColumn;
            int row = v == VAlign.Top ? 0 : v == VAlign.Bottom ? 2 : 1;
            return (ContentAlignment)((1 << column) << (4 * row));
        }
    }
}
