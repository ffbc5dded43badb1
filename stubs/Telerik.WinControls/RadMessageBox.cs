// Stand-in for Telerik UI for WinForms: RadMessageBox, a modal message form whose buttons are
// labelled through RadMessageLocalizationProvider.CurrentProvider.
using System.Drawing;
using System.Windows.Forms;

namespace Telerik.WinControls
{
    public enum RadMessageIcon { None, Info, Question, Exclamation, Error }

    public class RadMessageLocalizationProvider
    {
        public static RadMessageLocalizationProvider CurrentProvider { get; set; } = new RadMessageLocalizationProvider();

        /// <summary>The button ids (OK, Cancel, Yes, No, Abort, Retry, Ignore) are their English captions.</summary>
        public virtual string GetLocalizedString(string id) => id;
    }

    public static class RadMessageBox
    {
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, RadMessageIcon icon) =>
            Show(Form.ActiveForm, text, caption, buttons, icon);

        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, RadMessageIcon icon)
        {
            using (var form = new RadMessageBoxForm(text, caption, buttons, icon))
            {
                form.StartPosition = owner == null ? FormStartPosition.CenterScreen : FormStartPosition.CenterParent;
                return form.ShowDialog(owner);
            }
        }
    }

    /// <summary>The message form: icon, text and one button per answer, the last answer also taken by Escape.</summary>
    internal class RadMessageBoxForm : Form
    {
        internal RadMessageBoxForm(string text, string caption, MessageBoxButtons buttons, RadMessageIcon icon)
        {
            Text = caption;
            FormBorderStyle = FormBorderStyle.FixedDialog;
            MinimizeBox = MaximizeBox = ShowInTaskbar = false;
            AutoSize = true;
            AutoSizeMode = AutoSizeMode.GrowAndShrink;
            Padding = new Padding(12);

            var layout = new TableLayoutPanel { AutoSize = true, ColumnCount = 2, Dock = DockStyle.Fill };
            // System icons take the place of the pictures Telerik's message box draws; None shows
            // no picture.
            Icon shown = icon == RadMessageIcon.Info ? SystemIcons.Information
                : icon == RadMessageIcon.Question ? SystemIcons.Question
                : icon == RadMessageIcon.Exclamation ? SystemIcons.Warning
                : icon == RadMessageIcon.Error ? SystemIcons.Error : null;
            if (shown != null)
                layout.Controls.Add(new PictureBox { Image = shown.ToBitmap(), Size = new Size(32, 32), Margin = new Padding(0, 0, 12, 0) }, 0, 0);
            layout.Controls.Add(new Label { Text = text, AutoSize = true, MaximumSize = new Size(480, 0), Margin = new Padding(0, 8, 0, 16) }, 1, 0);

            var row = new FlowLayoutPanel { AutoSize = true, Anchor = AnchorStyles.Right, FlowDirection = FlowDirection.LeftToRight, WrapContents = false };
            DialogResult[] answers =
                buttons == MessageBoxButtons.OK ? new[] { DialogResult.OK }
                : buttons == MessageBoxButtons.OKCancel ? new[] { DialogResult.OK, DialogResult.Cancel }
                : buttons == MessageBoxButtons.YesNo ? new[] { DialogResult.Yes, DialogResult.No }
                : buttons == MessageBoxButtons.YesNoCancel ? new[] { DialogResult.Yes, DialogResult.No, DialogResult.Cancel }
                : buttons == MessageBoxButtons.RetryCancel ? new[] { DialogResult.Retry, DialogResult.Cancel }
                : new[] { DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore };
            foreach (DialogResult answer in answers)
            {
                var button = new Button { DialogResult = answer, Text = RadMessageLocalizationProvider.CurrentProvider.GetLocalizedString(answer.ToString()) };
                row.Controls.Add(button);
                AcceptButton = AcceptButton ?? button;
                CancelButton = button;
            }
            layout.Controls.Add(row, 1, 1);
            Controls.Add(layout);
        }
    }
}
