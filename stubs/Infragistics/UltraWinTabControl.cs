// Stand-in for Infragistics.Win.UltraWinTabControl (UltraTabControl, UltraTab, the tab pages) and
// Infragistics.Win.UltraWinTabs: a strip with one header button per visible tab above the page of
// the selected tab. The selected tab is the one last clicked, or else the first visible, enabled
// tab; showing, hiding, enabling or disabling a tab chooses again.
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabs
{
    public enum TabCloseButtonVisibility { Default, Never }
}

namespace Infragistics.Win.UltraWinTabControl
{
    using Infragistics.Win.UltraWinTabs;

    public enum UltraTabControlStyle { Default, Flat }
    public enum ViewStyle { Default, Office2007 }

    public class UltraTabControl : Control, ISupportInitialize
    {
        private readonly FlowLayoutPanel strip = new FlowLayoutPanel();
        private UltraTab selected;

        public UltraTabControl()
        {
            Tabs = new UltraTabsCollection(this);
            Controls.Add(strip);
        }

        public UltraTabsCollection Tabs { get; }
        public UltraTabSharedControlsPage SharedControlsPage { get; set; }
        public Appearance Appearance { get; set; }
        public Size ImageSize { get; set; }
        public bool ShowButtonSeparators { get; set; }
        public DefaultableBoolean ShowTabListButton { get; set; }
        public bool ShowToolTips { get; set; }
        public UltraTabControlStyle Style { get; set; }
        public TabCloseButtonVisibility TabCloseButtonVisibility { get; set; }
        public Margins TabPageMargins { get; } = new Margins();
        public Size TabSize { get; set; }
        public int TabsPerRow { get; set; }
        public ViewStyle ViewStyle { get; set; }

        public void BeginInit() { }
        public void EndInit() { }

        internal void AddHeader(UltraTab tab)
        {
            strip.Controls.Add(tab.Header);
            // The header font is read once, when the tab is added, so a later change to the
            // control's Appearance leaves existing headers as they were, unlike UltraTabControl.
            tab.Header.Font = Appearance?.FontData.ToFont(Font) ?? Font;
            tab.Header.Click += (sender, e) => { selected = tab; UpdateTabs(); };
            UpdateTabs();
        }

        internal void UpdateTabs()
        {
            if (selected == null || !selected.Visible || !selected.Enabled || !Tabs.Contains(selected))
                selected = Tabs.FirstOrDefault(tab => tab.Visible && tab.Enabled);
            foreach (UltraTab tab in Tabs)
            {
                tab.Header.Visible = tab.Visible;
                tab.Header.Enabled = tab.Enabled;
                tab.Header.FlatAppearance.BorderSize = tab == selected ? 2 : 0;
                if (tab.TabPage != null)
                    tab.TabPage.Visible = tab == selected;
            }
            PerformLayout();
        }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control != strip)
            {
                // Every added control but the strip stays hidden until UpdateTabs shows it as the
                // selected tab's page, so a shared controls page never shows here, while
                // UltraTabControl shows its controls on every tab.
                e.Control.Visible = false;
                UpdateTabs();
            }
        }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            // Without a TabSize height the strip is 24 pixels high here, while UltraTabControl
            // sizes tabs to their content.
            int height = TabSize.Height > 0 ? TabSize.Height : 24;
            strip.SetBounds(0, 0, Width, height);
            foreach (Control page in Controls)
                if (page is UltraTabPageControl)
                    page.SetBounds(0, height, Width, Height - height);
        }
    }

    public class UltraTabsCollection : IEnumerable<UltraTab>
    {
        private readonly UltraTabControl control;
        private readonly List<UltraTab> tabs = new List<UltraTab>();

        internal UltraTabsCollection(UltraTabControl control) { this.control = control; }

        public int Count => tabs.Count;
        public UltraTab this[int index] => tabs[index];
        public UltraTab this[string key] => tabs.First(tab => tab.Key == key);

        public void AddRange(UltraTab[] range)
        {
            foreach (UltraTab tab in range)
            {
                tabs.Add(tab);
                tab.Owner = control;
                control.AddHeader(tab);
            }
        }

        public IEnumerator<UltraTab> GetEnumerator() => tabs.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class UltraTab
    {
        private bool visible = true, enabled = true;
        private Appearance appearance;
        private UltraTabPageControl tabPage;

        internal readonly Button Header = new Button { AutoSize = true, FlatStyle = FlatStyle.Flat };
        internal UltraTabControl Owner;

        public string Key { get; set; }
        public string Text { get => Header.Text; set => Header.Text = value; }
        public object Tag { get; set; }
        public Appearance Appearance { get => appearance; set => appearance = Appearance.Attach(Header, appearance, value); }
        public bool Visible { get => visible; set { visible = value; Owner?.UpdateTabs(); } }
        public bool Enabled { get => enabled; set { enabled = value; Owner?.UpdateTabs(); } }

        public UltraTabPageControl TabPage
        {
            get => tabPage;
            set { tabPage = value; tabPage.Tab = this; }
        }
    }

    public class Margins
    {
        public int Left { get; set; }
    }

    public class UltraTabPageControl : Panel
    {
        /// <summary>The tab this page belongs to.</summary>
        public UltraTab Tab { get; internal set; }
    }

    public class UltraTabSharedControlsPage : Panel
    {
    }
}
