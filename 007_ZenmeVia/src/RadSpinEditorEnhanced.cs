/*
 * Extends a Telerik spin editor so its text box selects all its text when entered or clicked and
 * deselects it on leaving, and mouse-wheel changes are turned off. Return commits the typed text,
 * clamped to Minimum and Maximum. A second decimal separator is blocked. Backspace or Delete can
 * clear the entry to null or to zero.
 */
using System;
using System.ComponentModel;
using System.Threading;
using System.Windows.Forms;
using Telerik.WinControls.UI;
namespace ZenmeVia
{
    public class RadSpinEditorEnhanced : RadSpinEditor
    {
        [Browsable(true)]
        [EditorBrowsable(EditorBrowsableState.Always)]
        [DefaultValue(true)]
        [Category("Behavior")]
        [Description("Indicates if the Backspace or Delete Key immediately clears the entry and calls the value changed event handler.")]
        public bool ClearOnBackspaceOrDelete { get; set; }

        public RadSpinEditorEnhanced()
		{
			this.Enter += RadSpinEditorEnhanced_Enter;
			// MouseUp on the inner text box reselects everything, replacing the caret position
			// that the click sets.
			this.SpinElement.TextBoxItem.TextBoxControl.MouseUp += TextBoxControl_MouseUp;
			this.Leave += RadSpineEditorEnhanced_Leave;
			this.SpinElement.TextBoxItem.KeyDown += TextBoxItem_KeyDown;

			this.ClearOnBackspaceOrDelete = true;
			this.SpinElement.EnableMouseWheel = false;
		}

		private void TextBoxItem_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Return)
			{
				e.SuppressKeyPress = true;

				// When null input is off, empty text commits 0; when it is on, empty text commits
				// null.
				if (!this.EnableNullValueInput)
				{
					if (!string.IsNullOrEmpty(this.SpinElement.TextBoxItem.Text))
					{
						// Text that is not a number in the current culture keeps the current value.
						decimal value;
						// Text that cannot be parsed keeps the current Value; for example, with
						// Maximum 100, typing 250 stores 100.
						if (!decimal.TryParse(this.SpinElement.TextBoxItem.Text, out value)) value = this.Value;

						if (value > this.Maximum) this.Value = this.Maximum;
						else if (value < this.Minimum) this.Value = this.Minimum;
						else
						{
							this.Value = value;
							if (this.EnableNullValueInput && value == 0) this.NullableValue = 0;
						}
					}
					else
					{
						this.Value = 0;
					}
				}
				else
				{
					if (!string.IsNullOrEmpty(this.SpinElement.TextBoxItem.Text))
					{
						decimal value;
						if (!decimal.TryParse(this.SpinElement.TextBoxItem.Text, out value)) value = this.Value;

						if (value > this.Maximum) this.Value = this.Maximum;
						else if (value < this.Minimum) this.Value = this.Minimum;
						else
						{
							this.Value = value;
							if (this.EnableNullValueInput && value == 0) this.NullableValue = 0;
						}
					}
					else
					{
						NullableValue = null;
						// ValueChanged is raised explicitly when Value reads 0 after clearing, so
						// handlers still run for the cleared entry.
						if (Value == 0) this.OnValueChanged(new EventArgs());
					}
				}
				// Reselects the whole text after committing so the next typing replaces it.
				this.SpinElement.TextBoxItem.SelectAll();
			}
			else if (e.KeyData == Keys.Decimal || e.KeyData == Keys.OemPeriod)
			{
				// Blocks a second separator of the current culture for both the numpad Decimal key
				// and the period key; with a comma separator, a typed period is suppressed once a
				// comma is present.
				if (this.SpinElement.TextBoxItem.Text.Contains(Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator))
				{
					e.SuppressKeyPress = true;
				}
			}
			else if (e.KeyData == Keys.Delete || e.KeyData == Keys.Back)
			{
				// Clearing to null only applies when null input is enabled; otherwise, when clearing
				// is enabled, the value resets to zero.
				if (this.ClearOnBackspaceOrDelete && this.EnableNullValueInput)
				{
					this.SpinElement.TextBoxItem.Clear();
					NullableValue = null;
					if (Value == 0) this.OnValueChanged(new EventArgs());
				}
				else if (this.ClearOnBackspaceOrDelete)
				{
					this.Value = 0;
				}
			}
		}

		private void RadSpineEditorEnhanced_Leave(object sender, EventArgs e)
		{
			this.SpinElement.TextBoxItem.DeselectAll();
		}

		void TextBoxControl_MouseUp(object sender, MouseEventArgs e)
		{
			this.SpinElement.TextBoxItem.SelectAll();
		}

		void RadSpinEditorEnhanced_Enter(object sender, EventArgs e)
		{
			this.SpinElement.TextBoxItem.SelectAll();
		}
	}
}
