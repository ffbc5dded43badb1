// Stand-in for Telerik UI for WinForms: ribbon bar (a tab control of button groups), its backstage
// view (a cover over the form with a menu of commands) and the status strip.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Telerik.WinControls.UI
{
    public class RadButtonElement : RadItem
    {
        private Button Button => (Button)View;

        internal override Control CreateView()
        {
            var button = new Button { AutoSize = true, AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink, FlatStyle = FlatStyle.Flat, Margin = new Padding(1) };
            button.FlatAppearance.BorderSize = 0;
            button.Click += (s, e) => OnClick();
            return button;
        }

        public Image Image { get => Button.Image; set => Button.Image = value; }

        public ContentAlignment ImageAlignment { get => Button.ImageAlign; set => Button.ImageAlign = value; }

        public ContentAlignment TextAlignment { get => Button.TextAlign; set => Button.TextAlign = value; }

        public TextImageRelation TextImageRelation { get => Button.TextImageRelation; set => Button.TextImageRelation = value; }

        public bool ShowBorder { get => Button.FlatAppearance.BorderSize > 0; set => Button.FlatAppearance.BorderSize = value ? 1 : 0; }

        /// <summary>Ribbon buttons break their text at the line breaks it holds.</summary>
        public bool TextWrap { get; set; }
    }

    public class RadLabelElement : RadItem
    {
        internal override Control CreateView() => new Label { AutoSize = true, Margin = new Padding(3, 6, 3, 0) };

        public bool TextWrap { get; set; }
    }

    public class RadRibbonBarGroup : RadItem
    {
        private readonly FlowLayoutPanel buttons = new FlowLayoutPanel { AutoSize = true, Dock = DockStyle.Fill, WrapContents = false };

        public RadRibbonBarGroup() => Items = new RadItemCollection(() => buttons);

        internal override Control CreateView()
        {
            var group = new GroupBox { AutoSize = true, AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink, Margin = new Padding(2, 0, 2, 0) };
            group.Controls.Add(buttons);
            return group;
        }

        public RadItemCollection Items { get; }
    }

    public class RadRibbonBarButtonGroup : RadItem
    {
        public RadRibbonBarButtonGroup() => Items = new RadItemCollection(() => Panel);

        private FlowLayoutPanel Panel => (FlowLayoutPanel)View;

        internal override Control CreateView() => new FlowLayoutPanel { AutoSize = true, Margin = Padding.Empty, WrapContents = false };

        public RadItemCollection Items { get; }

        public Orientation Orientation
        {
            get => Panel.FlowDirection == FlowDirection.TopDown ? Orientation.Vertical : Orientation.Horizontal;
            set => Panel.FlowDirection = value == Orientation.Vertical ? FlowDirection.TopDown : FlowDirection.LeftToRight;
        }

        public Orientation TextOrientation { get; set; }

        public bool ShowBorder { get => Panel.BorderStyle != BorderStyle.None; set => Panel.BorderStyle = value ? BorderStyle.FixedSingle : BorderStyle.None; }
    }

    public class RibbonTab : RadItem
    {
        private readonly FlowLayoutPanel groups = new FlowLayoutPanel { Dock = DockStyle.Fill, WrapContents = false };
        private bool isSelected;

        public RibbonTab() => Items = new RadItemCollection(() => groups);

        internal RadRibbonBar Owner { get; set; }

        internal override Control CreateView()
        {
            var page = new TabPage { UseVisualStyleBackColor = true };
            page.Controls.Add(groups);
            return page;
        }

        public RadItemCollection Items { get; }

        public string Title { get; set; }

        public bool UseMnemonic { get; set; }

        /// <summary>Setting it selects the tab in its ribbon, which raises CommandTabSelected.</summary>
        public bool IsSelected
        {
            get => Owner == null ? isSelected : Owner.SelectedCommandTab == this;
            set
            {
                isSelected = value;
                if (value) Owner?.Select(this);
            }
        }
    }

    public class RibbonTabCollection : Collection<RibbonTab>
    {
        private readonly RadRibbonBar owner;

        internal RibbonTabCollection(RadRibbonBar owner) => this.owner = owner;

        public void AddRange(params RadItem[] tabs)
        {
            foreach (RibbonTab tab in tabs) Add(tab);
        }

        protected override void InsertItem(int index, RibbonTab tab)
        {
            base.InsertItem(index, tab);
            owner.Add(tab);
        }
    }

    public class RadTabStripElement : RadElement
    {
        public RadElement ItemContainer { get; } = new RadElement();
    }

    public class RadRibbonBarElement : RadElement
    {
        public int SimplifiedHeight { get; set; }

        public RadTabStripElement TabStripElement { get; } = new RadTabStripElement();
    }

    public class CommandTabEventArgs : EventArgs
    {
    }

    public delegate void CommandTabEventHandler(object sender, CommandTabEventArgs args);

    public enum ApplicationMenuStyle { ApplicationMenu, BackstageView }

    /// <summary>
    /// The command tabs as pages of a tab control; the button left of them opens the backstage view.
    /// Selecting a tab, by the user or by code, raises CommandTabSelected.
    /// </summary>
    public class RadRibbonBar : Control, ISupportInitialize
    {
        private readonly TabControl tabs = new TabControl { Dock = DockStyle.Fill };
        private RibbonTab selected;
        private bool syncing;

        public RadRibbonBar()
        {
            CommandTabs = new RibbonTabCollection(this);
            var start = new Button { Dock = DockStyle.Left, FlatStyle = FlatStyle.Flat, Text = "Datei", Width = 60 };
            start.Click += (s, e) => { if (ApplicationMenuStyle == ApplicationMenuStyle.BackstageView) BackstageControl?.ShowBackstage(); };
            tabs.SelectedIndexChanged += (s, e) => { if (!syncing && tabs.SelectedIndex >= 0) Select(CommandTabs[tabs.SelectedIndex]); };
            Controls.Add(tabs);
            Controls.Add(start);
            Dock = DockStyle.Top;
            Height = 152;
        }

        public RibbonTabCollection CommandTabs { get; }

        public RibbonTab SelectedCommandTab => selected;

        public event CommandTabEventHandler CommandTabSelected;

        public RadRibbonBarBackstageView BackstageControl { get; set; }

        public ApplicationMenuStyle ApplicationMenuStyle { get; set; }

        /// <summary>Telerik shows it only when asked to; it stays hidden here too.</summary>
        public RadButtonElement HelpButton { get; } = new RadButtonElement();

        public RootRadElement RootElement { get; } = new RootRadElement();

        public RadRibbonBarElement RibbonBarElement { get; } = new RadRibbonBarElement();

        public RadElement GetChildAt(int index) => RibbonBarElement;

        public bool ShowExpandButton { get; set; }

        public int SimplifiedHeight { get; set; }

        public Image StartButtonImage { get; set; }

        internal void Add(RibbonTab tab)
        {
            tab.Owner = this;
            syncing = true;
            tabs.TabPages.Add((TabPage)tab.View);
            syncing = false;
            if (selected == null) Select(tab);
        }

        internal void Select(RibbonTab tab)
        {
            if (tab == selected) return;
            selected = tab;
            syncing = true;
            tabs.SelectedTab = (TabPage)tab.View;
            syncing = false;
            CommandTabSelected?.Invoke(this, new CommandTabEventArgs());
        }

        public void BeginInit() { }

        public void EndInit() { }
    }

    public class BackstageViewPage : Panel
    {
    }

    public class BackstageButtonItem : RadButtonElement
    {
        public BackstageButtonItem()
        {
        }

        public BackstageButtonItem(string text) => Text = text;
    }

    /// <summary>A menu entry that shows its page beside the menu.</summary>
    public class BackstageTabItem : RadButtonElement
    {
        internal override Control CreateView()
        {
            Control button = base.CreateView();
            button.Click += (s, e) => (button.Parent?.Parent as RadRibbonBarBackstageView)?.ShowPage(this);
            return button;
        }

        public BackstageViewPage Page { get; set; }
    }

    /// <summary>Covers the form when opened from the ribbon: a menu of its items on the left, the selected item's page beside it.</summary>
    public class RadRibbonBarBackstageView : Control, ISupportInitialize
    {
        private readonly FlowLayoutPanel menu = new FlowLayoutPanel { BackColor = SystemColors.ControlDark, Dock = DockStyle.Left, FlowDirection = FlowDirection.TopDown, Width = 132, WrapContents = false };

        public RadRibbonBarBackstageView()
        {
            Items = new RadItemCollection(() => menu);
            var back = new Button { FlatStyle = FlatStyle.Flat, Text = "←", Width = 40 };
            back.Click += (s, e) => Hide();
            menu.Controls.Add(back);
            Controls.Add(menu);
            Visible = false;
        }

        public RadItemCollection Items { get; }

        public BackstageTabItem SelectedItem { get; set; }

        /// <summary>Keyboard access keys of the backstage's items; the menu's buttons take the focus instead.</summary>
        public bool EnableKeyMap { get; set; }

        internal void ShowPage(BackstageTabItem item)
        {
            SelectedItem = item;
            foreach (Control page in Controls)
                if (page is BackstageViewPage) page.Visible = page == item?.Page;
            if (item?.Page == null) return;
            item.Page.Dock = DockStyle.Fill;
            item.Page.BringToFront();
        }

        internal void ShowBackstage()
        {
            ShowPage(SelectedItem);
            Dock = DockStyle.Fill;
            Show();
            BringToFront();
        }

        public void BeginInit() { }

        public void EndInit() { }
    }

    public class RadStatusStrip : FlowLayoutPanel, ISupportInitialize
    {
        public RadStatusStrip()
        {
            Items = new RadItemCollection(() => this);
            BackColor = SystemColors.ControlDarkDark;
            Dock = DockStyle.Bottom;
            Height = 26;
            WrapContents = false;
        }

        public RadItemCollection Items { get; }

        /// <summary>Telerik stretches a spring item over the strip's free width; items here keep their own width.</summary>
        public void SetSpring(RadElement item, bool spring)
        {
        }

        public bool SizingGrip { get; set; }

        public void BeginInit() { }

        public void EndInit() { }
    }
}
