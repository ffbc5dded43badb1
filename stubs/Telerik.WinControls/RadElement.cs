// Stand-in for Telerik UI for WinForms: elements and items, the shared enums and services.
// An element that is shown on screen (ribbon buttons, status label...) owns a Windows Forms control,
// its View; the element's text, enabled state, visibility and colours are passed on to it.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Net;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace Telerik.WinControls
{
    public class RadProperty
    {
        internal RadProperty(string name) => Name = name;

        internal string Name { get; }
    }

    public class RadElement
    {
        public static readonly RadProperty MarginProperty = new RadProperty("Margin");

        private string text;
        private bool enabled = true;
        private ElementVisibility visibility;
        private Color backColor, foreColor;
        private Control view;

        /// <summary>The control that shows this element; created on first use by CreateView.</summary>
        internal Control View
        {
            get
            {
                if (view == null && (view = CreateView()) != null)
                {
                    view.Text = HtmlText.Plain(text);
                    Apply();
                }
                return view;
            }
            set => view = value;
        }

        internal virtual Control CreateView() => null;

        private void Apply()
        {
            if (view == null) return;
            view.Enabled = enabled;
            view.Visible = visibility == ElementVisibility.Visible;
            if (!backColor.IsEmpty) view.BackColor = backColor;
            if (!foreColor.IsEmpty) view.ForeColor = foreColor;
        }

        public string Name { get; set; }

        public virtual string Text
        {
            get => text;
            set
            {
                text = value;
                if (view != null) view.Text = HtmlText.Plain(value);
                OnTextChanged();
            }
        }

        public object Tag { get; set; }

        public bool Enabled { get => enabled; set { enabled = value; Apply(); } }

        public ElementVisibility Visibility { get => visibility; set { visibility = value; Apply(); } }

        public Color BackColor { get => backColor; set { backColor = value; Apply(); } }

        public Color ForeColor { get => foreColor; set { foreColor = value; Apply(); } }

        public Font Font => View?.Font ?? Control.DefaultFont;

        public Size Size => View?.Size ?? Size.Empty;

        // Layout and painting details of Telerik's element tree; kept, the Windows Forms layout does the work.
        public Padding Margin { get; set; }
        public Padding Padding { get; set; }
        public bool AutoSize { get; set; }
        public RadAutoSizeMode AutoSizeMode { get; set; }
        public Rectangle Bounds { get; set; }
        public ContentAlignment Alignment { get; set; }
        public float AngleTransform { get; set; }
        public SizeF ScaleTransform { get; set; }
        public bool RightToLeft { get; set; }
        public bool StretchHorizontally { get; set; }
        public bool StretchVertically { get; set; }
        public RadFitToSizeMode FitToSizeMode { get; set; }
        public Size MinSize { get; set; }
        public Size MaxSize { get; set; }
        public bool FlipText { get; set; }
        public bool EnableElementShadow { get; set; }
        public bool EnableFocusBorder { get; set; }
        public bool UseCompatibleTextRendering { get; set; }

        /// <summary>Theme values only style Telerik's own painting; the stand-in keeps no themes.</summary>
        public void SetThemeValueOverride(RadProperty property, object value, string state)
        {
        }

        public event EventHandler Click;
        public event EventHandler TextChanged;
        public event KeyEventHandler KeyDown;

        internal void OnClick() => Click?.Invoke(this, EventArgs.Empty);

        internal void OnTextChanged() => TextChanged?.Invoke(this, EventArgs.Empty);

        internal void OnKeyDown(KeyEventArgs e) => KeyDown?.Invoke(this, e);
    }

    public class RadItem : RadElement
    {
    }

    /// <summary>Items of a ribbon group, status strip or backstage; each added item's view joins the host control.</summary>
    public class RadItemCollection : Collection<RadItem>
    {
        private readonly Func<Control> host;

        internal RadItemCollection(Func<Control> host) => this.host = host;

        public void AddRange(params RadItem[] items)
        {
            foreach (RadItem item in items) Add(item);
        }

        protected override void InsertItem(int index, RadItem item)
        {
            base.InsertItem(index, item);
            if (item.View != null) host().Controls.Add(item.View);
        }
    }

    public class ToolTipTextNeededEventArgs : EventArgs
    {
        public string ToolTipText { get; set; }
    }

    public delegate void ToolTipTextNeededEventHandler(object sender, ToolTipTextNeededEventArgs e);

    public enum RadDropDownStyle { DropDown, DropDownList }

    public enum ElementVisibility { Visible, Hidden, Collapsed }

    public enum RadAutoSizeMode { Auto, FitToAvailableSize, WrapAroundChildren }

    public enum RadFitToSizeMode { FitToParentBounds, FitToParentContent, FitToParentPadding }

    /// <summary>
    /// Theme packages restyle Telerik's painting only. The stand-in paints with the system's styles, so
    /// it reads the package from the caller's resources to report whether it is there, and keeps the name.
    /// </summary>
    public static class ThemeResolutionService
    {
        public static string ApplicationThemeName { get; set; }

        [MethodImpl(MethodImplOptions.NoInlining)]
        public static bool LoadPackageResource(string resourcePath)
        {
            using (var package = Assembly.GetCallingAssembly().GetManifestResourceStream(resourcePath))
                return package != null;
        }
    }

    /// <summary>Telerik's HTML-like text (&lt;html&gt;, &lt;b&gt;, &lt;br/&gt;, &lt;span style&gt;...) reduced to the text it shows and the colours of its lines.</summary>
    internal static class HtmlText
    {
        internal static string Plain(string text)
        {
            if (text == null || !text.TrimStart().StartsWith("<html>", StringComparison.OrdinalIgnoreCase)) return text;
            text = Regex.Replace(text, @"<br\s*/?>", "\n", RegexOptions.IgnoreCase);
            return WebUtility.HtmlDecode(Regex.Replace(text, "<[^>]*>", ""));
        }

        /// <summary>
        /// The lines of the text, each with the colour a &lt;span style="color: ..."&gt; gives its text
        /// (Color.Empty where none does; a line takes the first colour given to its text); null when
        /// the markup colours nothing.
        /// </summary>
        internal static List<KeyValuePair<string, Color>> ColouredLines(string text)
        {
            if (Plain(text) == text) return null; // no markup
            var lines = new List<KeyValuePair<string, Color>>();
            string line = "";
            Color colour = Color.Empty, lineColour = Color.Empty;
            foreach (Match m in Regex.Matches(text + "<br>", @"<(/?)(\w+)[^>]*>|[^<]+"))
            {
                string tag = m.Groups[2].Value.ToLowerInvariant();
                if (tag == "br")
                {
                    lines.Add(new KeyValuePair<string, Color>(WebUtility.HtmlDecode(line), lineColour));
                    line = "";
                    lineColour = Color.Empty;
                }
                else if (tag == "span")
                {
                    Match style = Regex.Match(m.Value, @"color:\s*([#\w]+)");
                    colour = m.Groups[1].Value == "/" ? Color.Empty : style.Success ? ColorTranslator.FromHtml(style.Groups[1].Value) : colour;
                }
                else if (tag == "")
                {
                    line += m.Value;
                    if (lineColour.IsEmpty) lineColour = colour;
                }
            }
            return lines.Exists(l => !l.Value.IsEmpty) ? lines : null;
        }
    }
}

namespace Telerik.WinControls.Enumerations
{
    public enum ToggleState { Off, On, Indeterminate }
}

namespace Telerik.WinControls.Data
{
    using System.ComponentModel;

    /// <summary>Reads and writes the members that DisplayMember, ValueMember and CheckedMember name.</summary>
    internal static class DataMember
    {
        internal static PropertyDescriptor Find(object item, string member) =>
            item == null || string.IsNullOrEmpty(member) ? null : TypeDescriptor.GetProperties(item).Find(member, true);

        internal static object Get(object item, string member) =>
            string.IsNullOrEmpty(member) ? item : Find(item, member)?.GetValue(item);
    }
}
