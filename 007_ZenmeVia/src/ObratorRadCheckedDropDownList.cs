/*
 * Wraps a Telerik checked drop-down so its text box shows only a count of checked items, such as
 * "3 ausgewählt", instead of editable text. The control stays read-only except while its popup is
 * open, and the text box refuses selection changes. The popup's size at closing is stored and
 * restored on the next opening. Every text change is overwritten with the count, which can be
 * colored by whether anything is checked.
 */
using System.Drawing;
using System.Linq;
using Telerik.WinControls;
using Telerik.WinControls.UI;

namespace ZenmeVia
{
    public class ObratorRadCheckedDropDownList : RadCheckedDropDownList
    {
		public string TextBoxText { get; set; }
		public string CheckAllItemsText
		{
			get => ((RadListDataItem)this.CheckedDropDownListElement.CheckAllItem).Text;
			set => ((RadListDataItem)this.CheckedDropDownListElement.CheckAllItem).Text = value;
		}
		public bool FormatTextBoxWithColors { get; set; }
		public Color ColorNoItemsCheckedBack { get; set; }
		public Color ColorNoItemsCheckedText { get; set; }
		public Color ColorItemsCheckedBack { get; set; }
		public Color ColorItemsCheckedText { get; set; }

		/// <summary>
		/// Guards the TextChanged handler against re-entry, since that handler writes the text
		/// box's Text itself.
		/// </summary>
		private bool bCallEventhandler = true;
		/// <summary>
		/// Stays empty until the popup first closes, and while it is empty the popup opens at its
		/// default size.
		/// </summary>
		private Size dropDownSize = Size.Empty;

		public ObratorRadCheckedDropDownList()
		{
			this.TextBoxText = "ausgewählt";
			this.CheckAllItemsText = "Alle auswählen";
			this.ReadOnly = true;
			this.CheckedDropDownListElement.AutoCompleteEditableAreaElement.AutoCompleteTextBox.TextChanged += AutoCompleteTextBox_TextChanged;
			this.PopupOpening += ObratorCheckedDropDownList_PopupOpening;
			this.PopupClosed += ObratorCheckedDropDownList_PopupClosed;
			this.PopupClosing += ObratorCheckedDropDownList_PopupClosing;
			this.CheckedDropDownListElement.AutoCompleteEditableAreaElement.AutoCompleteTextBox.SelectionChanging += AutoCompleteTextBox_SelectionChanging;
			// Sets the initial count text before any item exists, and later text comes from the
			// TextChanged handler.
			this.CheckedDropDownListElement.AutoCompleteEditableAreaElement.AutoCompleteTextBox.Text = "0 " + this.TextBoxText;

			this.ColorNoItemsCheckedText = Color.FromArgb(156, 0, 6);
			this.ColorNoItemsCheckedBack = Color.FromArgb(255, 199, 206);
			this.ColorItemsCheckedText = Color.FromArgb(0, 97, 0);
			this.ColorItemsCheckedBack = Color.FromArgb(198, 239, 206);
		}

		private void ObratorCheckedDropDownList_PopupClosing(object sender, RadPopupClosingEventArgs args)
		{
			this.dropDownSize.Width = this.DropDownListElement.Popup.Width;
			this.dropDownSize.Height = this.DropDownListElement.Popup.Height;
		}

		private void AutoCompleteTextBox_SelectionChanging(object sender, SelectionChangingEventArgs e)
		{
			e.Cancel = true;
		}

		void ObratorCheckedDropDownList_PopupClosed(object sender, RadPopupClosedEventArgs args)
		{
			this.ReadOnly = true;
		}

		void ObratorCheckedDropDownList_PopupOpening(object sender, System.ComponentModel.CancelEventArgs e)
		{
			this.ReadOnly = false;
			if (!this.dropDownSize.IsEmpty)
			{
				this.DropDownListElement.Popup.Width = this.dropDownSize.Width;
				this.DropDownListElement.Popup.Height = this.dropDownSize.Height;
			}
		}

		void AutoCompleteTextBox_TextChanged(object sender, System.EventArgs e)
		{
			if (!this.bCallEventhandler) return;
			this.bCallEventhandler = false;
			// Counts the checked items by casting each item to RadCheckedListDataItem; for
			// example, two of five checked gives "2 ausgewählt" with the default TextBoxText.
			var checkedCount = this.Items.Where(x => ((RadCheckedListDataItem)x).Checked).Count();
			this.CheckedDropDownListElement.AutoCompleteEditableAreaElement.AutoCompleteTextBox.Text = $"{checkedCount} {this.TextBoxText}";
			// A count of zero uses the NoItemsChecked colors and any other count uses the
			// ItemsChecked colors; with FormatTextBoxWithColors off, the colors are left as they
			// are.
			if (this.FormatTextBoxWithColors)
			{
				if (checkedCount == 0)
				{
					this.CheckedDropDownListElement.AutoCompleteEditableAreaElement.AutoCompleteTextBox.BackColor = this.ColorNoItemsCheckedBack;
					this.CheckedDropDownListElement.AutoCompleteEditableAreaElement.AutoCompleteTextBox.ForeColor = this.ColorNoItemsCheckedText;
				}
				else
				{
					this.CheckedDropDownListElement.AutoCompleteEditableAreaElement.AutoCompleteTextBox.BackColor = this.ColorItemsCheckedBack;
					this.CheckedDropDownListElement.AutoCompleteEditableAreaElement.AutoCompleteTextBox.ForeColor = this.ColorItemsCheckedText;
				}
			}
			// Cleared only after the text has been written, so a TextChanged raised by that write
			// returns early.
			this.bCallEventhandler = true;
		}
	}
}
