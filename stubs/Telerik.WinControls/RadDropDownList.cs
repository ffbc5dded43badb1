// Stand-in for Telerik UI for WinForms: RadDropDownList (on a ComboBox) and RadCheckedDropDownList
// (a text box with a popup list of check boxes), both bound to any enumerable data source.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Telerik.WinControls.Data;
using Telerik.WinControls.UI.Data;

namespace Telerik.WinControls.UI.Data
{
    public class PositionChangedEventArgs : EventArgs
    {
    }

    public delegate void PositionChangedEventHandler(object sender, PositionChangedEventArgs e);
}

namespace Telerik.WinControls.UI
{
    /// <summary>One entry of a list: the bound object and the text DisplayMember gives it.</summary>
    public class RadListDataItem
    {
        internal RadListDataItem(RadDropDownList owner, object data)
        {
            Owner = owner;
            DataBoundItem = data;
            Text = Convert.ToString(DataMember.Get(data, owner.DisplayMember));
        }

        internal RadDropDownList Owner { get; }

        public object DataBoundItem { get; }

        public string Text { get; set; }

        internal object Value => DataMember.Get(DataBoundItem, Owner.ValueMember);

        public override string ToString() => Text;
    }

    /// <summary>An entry with a check box; with a CheckedMember the check is that member of the bound object.</summary>
    public class RadCheckedListDataItem : RadListDataItem
    {
        private bool isChecked;

        internal RadCheckedListDataItem(RadCheckedDropDownList owner, object data) : base(owner, data)
        {
        }

        private PropertyDescriptor Member => DataMember.Find(DataBoundItem, ((RadCheckedDropDownList)Owner).CheckedMember);

        public bool Checked
        {
            get => Member == null ? isChecked : (bool)Member.GetValue(DataBoundItem);
            set
            {
                if (Member == null) isChecked = value;
                else Member.SetValue(DataBoundItem, value);
                ((RadCheckedDropDownList)Owner).OnItemChecked(this);
            }
        }
    }

    public class RadListDataItemCollection : List<RadListDataItem>
    {
    }

    public class RadScrollBarElement : RadElement
    {
        internal override Control CreateView() => new VScrollBar();
    }

    public class RadListElement : RadElement
    {
        public RadScrollBarElement VScrollBar { get; } = new RadScrollBarElement();
    }

    /// <summary>Size of the list that drops down; handlers of PopupOpening may change it.</summary>
    public class DropDownPopupForm
    {
        public int Width { get; set; }

        public int Height { get; set; }
    }

    public class RadDropDownListElement : RadElement
    {
        private readonly RadDropDownList owner;

        internal RadDropDownListElement(RadDropDownList owner)
        {
            this.owner = owner;
            View = owner;
        }

        public RadListDataItemCollection Items => owner.Items;

        public int ItemHeight => owner.Combo?.ItemHeight ?? Font.Height + 2;

        public int DropDownHeight => owner.Combo?.DropDownHeight ?? 200;

        public RadListElement ListElement { get; } = new RadListElement();

        public DropDownPopupForm Popup { get; } = new DropDownPopupForm();

        public RadDropDownStyle DropDownStyle { get => owner.DropDownStyle; set => owner.DropDownStyle = value; }
    }

    public class RadPopupClosingEventArgs : CancelEventArgs
    {
    }

    public delegate void RadPopupClosingEventHandler(object sender, RadPopupClosingEventArgs args);

    public class RadPopupClosedEventArgs : EventArgs
    {
    }

    public delegate void RadPopupClosedEventHandler(object sender, RadPopupClosedEventArgs args);

    public enum SizingMode { None, RightBottom, UpDown, UpDownAndRightBottom }

    /// <summary>
    /// A list bound to DataSource. Binding selects the first entry; every change of the selection, from the
    /// user or from code, raises SelectedIndexChanged. Without ValueMember the value is the bound object.
    /// </summary>
    public class RadDropDownList : Control, ISupportInitialize
    {
        private readonly DropDownCombo combo;
        private object dataSource;
        private string displayMember;
        private int index = -1;
        private bool syncing;
        private RadDropDownStyle dropDownStyle;

        public RadDropDownList()
        {
            DropDownListElement = CreateElement();
            Size = new Size(125, 20);
            if (this is RadCheckedDropDownList) return;
            combo = new DropDownCombo { Dock = DockStyle.Fill, Owner = this };
            combo.SelectedIndexChanged += (s, e) => { if (!syncing) Select(combo.SelectedIndex, false); };
            combo.TextChanged += (s, e) => OnTextChanged(e);
            combo.DropDown += (s, e) =>
            {
                DropDownListElement.Popup.Width = combo.DropDownWidth;
                DropDownListElement.Popup.Height = combo.DropDownHeight;
                if (OnPopupOpening()) combo.DropDownWidth = Math.Max(Width, DropDownListElement.Popup.Width);
                else combo.DroppedDown = false;
            };
            combo.DropDownClosed += (s, e) => { OnPopupClosing(); OnPopupClosed(); };
            Controls.Add(combo);
        }

        internal virtual RadDropDownListElement CreateElement() => new RadDropDownListElement(this);

        public RadDropDownListElement DropDownListElement { get; }

        internal ComboBox Combo => combo;

        public RadElement GetChildAt(int index) => DropDownListElement;

        public RadListDataItemCollection Items { get; } = new RadListDataItemCollection();

        public object DataSource
        {
            get => dataSource;
            set
            {
                dataSource = value;
                Items.Clear();
                if (value is IEnumerable data)
                    foreach (object item in data) Items.Add(CreateItem(item));
                ShowItems();
                Select(Items.Count > 0 ? 0 : -1, true);
            }
        }

        public string DisplayMember
        {
            get => displayMember;
            set
            {
                displayMember = value;
                foreach (RadListDataItem item in Items) item.Text = Convert.ToString(DataMember.Get(item.DataBoundItem, value));
                ShowItems();
            }
        }

        public string ValueMember { get; set; }

        public int SelectedIndex { get => index; set => Select(value, false); }

        public RadListDataItem SelectedItem
        {
            get => index < 0 ? null : Items[index];
            set => Select(Items.IndexOf(value), false);
        }

        /// <summary>The selected entry's value; setting it selects the entry whose value equals it.</summary>
        public object SelectedValue
        {
            get => SelectedItem?.Value;
            set => Select(Items.FindIndex(item => Equals(item.Value, value)), false);
        }

        /// <summary>Shown by Telerik while nothing is selected; the combo box stays empty.</summary>
        public string NullText { get; set; }

        public RadDropDownStyle DropDownStyle
        {
            get => dropDownStyle;
            set
            {
                dropDownStyle = value;
                if (combo != null) combo.DropDownStyle = value == RadDropDownStyle.DropDownList ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown;
            }
        }

        public bool DropDownAnimationEnabled { get; set; }

        public bool EnableMouseWheel { get; set; } = true;

        public override string Text
        {
            get => combo == null ? base.Text : combo.Text;
            set { if (combo == null) base.Text = value; else combo.Text = value; }
        }

        public event PositionChangedEventHandler SelectedIndexChanged;

        /// <summary>Raised before the list drops down, with the DropDownListElement as sender.</summary>
        public event CancelEventHandler PopupOpening;

        public event RadPopupClosingEventHandler PopupClosing;

        public event RadPopupClosedEventHandler PopupClosed;

        internal virtual RadListDataItem CreateItem(object data) => new RadListDataItem(this, data);

        internal virtual void ShowItems()
        {
            syncing = true;
            combo.BeginUpdate();
            combo.Items.Clear();
            combo.Items.AddRange(Items.ToArray());
            combo.SelectedIndex = index < Items.Count ? index : -1;
            combo.EndUpdate();
            syncing = false;
        }

        private void Select(int position, bool always)
        {
            if (position >= Items.Count) position = -1;
            if (position == index && !always) return;
            index = position;
            if (combo != null)
            {
                syncing = true;
                combo.SelectedIndex = position;
                syncing = false;
            }
            SelectedIndexChanged?.Invoke(this, new PositionChangedEventArgs());
        }

        internal bool OnPopupOpening()
        {
            var e = new CancelEventArgs();
            PopupOpening?.Invoke(DropDownListElement, e);
            return !e.Cancel;
        }

        internal bool OnPopupClosing()
        {
            var e = new RadPopupClosingEventArgs();
            PopupClosing?.Invoke(this, e);
            return !e.Cancel;
        }

        internal void OnPopupClosed() => PopupClosed?.Invoke(this, new RadPopupClosedEventArgs());

        public void BeginInit() { }

        public void EndInit() { }

        private class DropDownCombo : ComboBox
        {
            internal RadDropDownList Owner;

            protected override void OnMouseWheel(MouseEventArgs e)
            {
                if (Owner.EnableMouseWheel) base.OnMouseWheel(e);
                else if (e is HandledMouseEventArgs handled) handled.Handled = true;
            }
        }
    }

    public class SelectionChangingEventArgs : CancelEventArgs
    {
    }

    public delegate void SelectionChangingEventHandler(object sender, SelectionChangingEventArgs e);

    /// <summary>The text box of the checked drop-down; a selection made in it may be cancelled.</summary>
    public class AutoCompleteTextBoxElement : RadTextBoxItem
    {
        internal AutoCompleteTextBoxElement(TextBox box) : base(box)
        {
            box.MouseUp += (s, e) => OnSelectionChanging(box);
            box.KeyUp += (s, e) => OnSelectionChanging(box);
        }

        public event SelectionChangingEventHandler SelectionChanging;

        private void OnSelectionChanging(TextBox box)
        {
            if (box.SelectionLength == 0) return;
            var e = new SelectionChangingEventArgs();
            SelectionChanging?.Invoke(this, e);
            if (e.Cancel) box.SelectionLength = 0;
        }
    }

    public class AutoCompleteEditableAreaElement : RadElement
    {
        internal AutoCompleteEditableAreaElement(TextBox box) => AutoCompleteTextBox = new AutoCompleteTextBoxElement(box);

        public AutoCompleteTextBoxElement AutoCompleteTextBox { get; }
    }

    public class RadCheckedDropDownListElement : RadDropDownListElement
    {
        internal RadCheckedDropDownListElement(RadCheckedDropDownList owner, TextBox box) : base(owner)
        {
            AutoCompleteEditableAreaElement = new AutoCompleteEditableAreaElement(box);
            CheckAllItem = new RadCheckedListDataItem(owner, null) { Text = "All" };
        }

        public AutoCompleteEditableAreaElement AutoCompleteEditableAreaElement { get; }

        /// <summary>The first entry of the popup when ShowCheckAllItems is set; checking it checks every entry.</summary>
        public RadCheckedListDataItem CheckAllItem { get; }
    }

    /// <summary>
    /// Entries with check boxes in a popup list. Each change of a check rewrites the text box with the
    /// checked entries' texts, raising its TextChanged; checks made on the bound objects are shown too.
    /// </summary>
    public class RadCheckedDropDownList : RadDropDownList
    {
        private readonly TextBox box = new TextBox { BorderStyle = BorderStyle.FixedSingle, Dock = DockStyle.Fill };
        private string checkedMember;
        private CheckedListBox popupList;
        private ToolStripDropDown popup;
        private bool filling;

        public RadCheckedDropDownList()
        {
            var arrow = new ArrowButton { Dock = DockStyle.Right, Width = 17 };
            arrow.Click += (s, e) => ShowPopup();
            box.MouseDown += (s, e) => { if (box.ReadOnly) ShowPopup(); };
            box.TextChanged += (s, e) => OnTextChanged(e);
            Controls.Add(box);
            Controls.Add(arrow);
        }

        internal override RadDropDownListElement CreateElement() => new RadCheckedDropDownListElement(this, box);

        public RadCheckedDropDownListElement CheckedDropDownListElement => (RadCheckedDropDownListElement)DropDownListElement;

        public string CheckedMember { get => checkedMember; set { checkedMember = value; ShowItems(); } }

        public bool ShowCheckAllItems { get; set; }

        /// <summary>Telerik lets the user resize the popup; this one keeps the size PopupOpening gives it.</summary>
        public SizingMode DropDownSizingMode { get; set; }

        public bool ReadOnly { get => box.ReadOnly; set => box.ReadOnly = value; }

        public List<RadCheckedListDataItem> CheckedItems => Items.Cast<RadCheckedListDataItem>().Where(item => item.Checked).ToList();

        public override string Text { get => box.Text; set => box.Text = value; }

        internal override RadListDataItem CreateItem(object data)
        {
            if (data is INotifyPropertyChanged notifying)
                notifying.PropertyChanged += (s, e) => { if (e.PropertyName == checkedMember && Items.Exists(item => item.DataBoundItem == s)) ShowItems(); };
            return new RadCheckedListDataItem(this, data);
        }

        internal void OnItemChecked(RadCheckedListDataItem item)
        {
            if (filling) return;
            filling = true;
            if (item == CheckedDropDownListElement.CheckAllItem)
                foreach (RadCheckedListDataItem entry in Items) entry.Checked = item.Checked;
            filling = false;
            ShowItems();
        }

        /// <summary>Writes the checked entries into the text box and the popup's check boxes.</summary>
        internal override void ShowItems()
        {
            box.Text = string.Join("; ", CheckedItems.Select(item => item.Text));
            if (popupList == null) return;
            filling = true;
            RadCheckedListDataItem all = CheckedDropDownListElement.CheckAllItem;
            var entries = Items.Cast<RadCheckedListDataItem>().ToList();
            if (ShowCheckAllItems) entries.Insert(0, all);
            if (popupList.Items.Count != entries.Count)
            {
                popupList.Items.Clear();
                popupList.Items.AddRange(entries.ToArray());
            }
            for (int i = 0; i < entries.Count; i++)
                popupList.SetItemChecked(i, entries[i] == all ? CheckedItems.Count == Items.Count : entries[i].Checked);
            filling = false;
        }

        private void ShowPopup()
        {
            DropDownPopupForm size = DropDownListElement.Popup;
            size.Width = Width;
            size.Height = Math.Min(200, (Items.Count + 1) * DropDownListElement.ItemHeight + 4);
            if (popup?.Visible == true || !OnPopupOpening()) return;
            popup?.Dispose();
            popupList = new CheckedListBox { BorderStyle = BorderStyle.None, CheckOnClick = true, IntegralHeight = false };
            popupList.ItemCheck += (s, e) =>
            {
                if (!filling) ((RadCheckedListDataItem)popupList.Items[e.Index]).Checked = e.NewValue == CheckState.Checked;
            };
            ShowItems();
            var host = new ToolStripControlHost(popupList) { AutoSize = false, Margin = Padding.Empty, Padding = Padding.Empty, Size = new Size(size.Width, size.Height) };
            popup = new ToolStripDropDown { Padding = Padding.Empty };
            popup.Items.Add(host);
            popup.Closing += (s, e) =>
            {
                size.Width = host.Width;
                size.Height = host.Height;
                e.Cancel = !OnPopupClosing();
            };
            popup.Closed += (s, e) => { popupList = null; OnPopupClosed(); };
            popup.Show(this, new Point(0, Height));
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) popup?.Dispose();
            base.Dispose(disposing);
        }

        private class ArrowButton : Control
        {
            protected override void OnPaint(PaintEventArgs e) =>
                ControlPaint.DrawComboButton(e.Graphics, ClientRectangle, Enabled ? ButtonState.Normal : ButtonState.Inactive);
        }
    }
}
