// Stand-in for Telerik UI for WinForms: RadSpinEditor, a decimal editor (text box and spin buttons)
// that may also hold no value (NullableValue null) when EnableNullValueInput is set.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace Telerik.WinControls.UI
{
    /// <summary>An item over a real text box: Text is the box's live text, KeyDown comes before the box handles the key.</summary>
    public class RadTextBoxItem : RadItem
    {
        private readonly TextBox box;

        internal RadTextBoxItem(TextBox box)
        {
            this.box = box;
            View = box;
            box.KeyDown += (s, e) => OnKeyDown(e);
            box.TextChanged += (s, e) => OnTextChanged();
        }

        public override string Text { get => box.Text; set => box.Text = value; }

        public Control TextBoxControl => box;

        public void SelectAll() => box.SelectAll();

        public void DeselectAll() => box.SelectionLength = 0;

        public void Clear() => box.Clear();
    }

    public class RadSpinElement : RadElement
    {
        internal RadSpinElement(TextBox box) => TextBoxItem = new RadTextBoxItem(box);

        public RadTextBoxItem TextBoxItem { get; }

        public bool EnableMouseWheel { get; set; } = true;
    }

    public class RadSpinEditor : Control, ISupportInitialize
    {
        private readonly TextBox box = new TextBox { BorderStyle = BorderStyle.None };
        private readonly SpinButtons spin = new SpinButtons();
        private decimal value, minimum, maximum = 100, increment = 1;
        private bool isNull;
        private int decimalPlaces;

        public RadSpinEditor()
        {
            SpinElement = new RadSpinElement(box);
            spin.Step += up => Spin(up);
            box.KeyDown += (s, e) =>
            {
                if (!e.SuppressKeyPress && (e.KeyCode == Keys.Up || e.KeyCode == Keys.Down))
                {
                    Spin(e.KeyCode == Keys.Up);
                    e.Handled = true;
                }
            };
            box.MouseWheel += (s, e) => { if (SpinElement.EnableMouseWheel) Spin(e.Delta > 0); };
            box.Leave += (s, e) => Commit();
            Controls.Add(box);
            Controls.Add(spin);
            BackColor = SystemColors.Window;
            Size = new Size(100, 20);
            ShowValue();
        }

        public RadSpinElement SpinElement { get; }

        public bool EnableAnalytics { get; set; }

        public bool EnableNullValueInput { get; set; }

        /// <summary>The number; 0 while the editor is empty. Setting it clamps to Minimum..Maximum; setting the
        /// number it already holds changes nothing, so an empty editor stays empty.</summary>
        public decimal Value
        {
            get => value;
            set => SetValue(value, false);
        }

        public decimal? NullableValue
        {
            get => isNull ? (decimal?)null : value;
            set
            {
                if (value.HasValue) SetValue(value.Value, true);
                else if (!isNull)
                {
                    bool valueChanged = this.value != 0;
                    isNull = true;
                    this.value = 0;
                    ShowValue();
                    if (valueChanged) OnValueChanged(EventArgs.Empty);
                    NullableValueChanged?.Invoke(this, EventArgs.Empty);
                }
            }
        }

        public decimal Minimum
        {
            get => minimum;
            set { minimum = value; maximum = Math.Max(maximum, value); Clamp(); }
        }

        public decimal Maximum
        {
            get => maximum;
            set { maximum = value; minimum = Math.Min(minimum, value); Clamp(); }
        }

        public decimal Increment { get => increment; set => increment = value; }

        public int DecimalPlaces { get => decimalPlaces; set { decimalPlaces = value; ShowValue(); } }

        public event EventHandler ValueChanged;

        public event EventHandler NullableValueChanged;

        protected virtual void OnValueChanged(EventArgs e) => ValueChanged?.Invoke(this, e);

        public void BeginInit() { }

        public void EndInit() { }

        private void SetValue(decimal number, bool fromNull)
        {
            number = Math.Max(minimum, Math.Min(maximum, number));
            if (number == value && (!isNull || !fromNull))
            {
                ShowValue();
                return;
            }
            bool wasNull = isNull, valueChanged = number != value;
            value = number;
            isNull = false;
            ShowValue();
            if (valueChanged) OnValueChanged(EventArgs.Empty);
            if (valueChanged || wasNull) NullableValueChanged?.Invoke(this, EventArgs.Empty);
        }

        private void Clamp()
        {
            if (!isNull && (value < minimum || value > maximum)) Value = value;
        }

        private void Spin(bool up)
        {
            Commit();
            Value += up ? increment : -increment;
        }

        /// <summary>Takes over what was typed: a number in the current culture, or no value when allowed.</summary>
        private void Commit()
        {
            string text = box.Text.Trim();
            if (text.Length == 0 && EnableNullValueInput) NullableValue = null;
            else if (decimal.TryParse(text, NumberStyles.Number, CultureInfo.CurrentCulture, out decimal typed)) NullableValue = typed;
            ShowValue();
        }

        private void ShowValue() => box.Text = isNull ? "" : value.ToString("F" + decimalPlaces, CultureInfo.CurrentCulture);

        protected override void OnBackColorChanged(EventArgs e)
        {
            box.BackColor = BackColor;
            base.OnBackColorChanged(e);
        }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            spin.SetBounds(Width - 16, 1, 15, Height - 2);
            box.SetBounds(3, (Height - box.Height) / 2, Width - 20, box.Height);
        }

        protected override void OnPaint(PaintEventArgs e) => ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.SunkenOuter);

        /// <summary>The up and down arrows right of the text.</summary>
        private class SpinButtons : Control
        {
            public event Action<bool> Step;

            protected override void OnPaint(PaintEventArgs e)
            {
                ControlPaint.DrawScrollButton(e.Graphics, 0, 0, Width, Height / 2, ScrollButton.Up, ButtonState.Flat);
                ControlPaint.DrawScrollButton(e.Graphics, 0, Height / 2, Width, Height - Height / 2, ScrollButton.Down, ButtonState.Flat);
            }

            protected override void OnMouseDown(MouseEventArgs e)
            {
                base.OnMouseDown(e);
                if (Parent.Enabled) Step?.Invoke(e.Y < Height / 2);
            }
        }
    }
}
