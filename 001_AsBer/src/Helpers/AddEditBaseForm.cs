using System;
using System.Windows.Forms;
using Telerik.WinControls.UI;

namespace AsBer.Helpers
{
    /// <summary>
    /// Basis der Eingabe-Dialoge: OK prüft die Eingaben, speichert sie und schließt mit
    /// DialogResult.OK; Abbrechen oder Schließen ohne OK verwirft die Eingaben.
    /// </summary>
    public partial class AddEditBaseForm : RadForm
    {
        /// <summary>
        /// Id des bearbeiteten Datensatzes; leer beim Anlegen.
        /// </summary>
        protected readonly string id;

        private readonly ErrorProvider errorProvider = new ErrorProvider { BlinkStyle = ErrorBlinkStyle.NeverBlink };

        public AddEditBaseForm()
        {
            InitializeComponent();
        }

        public AddEditBaseForm(string _id)
            : this()
        {
            this.id = _id;
        }

        /// <summary>
        /// The buttons are anchored only now, when the derived designer has placed them for the
        /// final client size, so they keep their place at the bottom when the form is resized.
        /// </summary>
        protected override void OnLoad(EventArgs e)
        {
            this.btnOK.Anchor = AnchorStyles.Bottom;
            this.btnCancel.Anchor = AnchorStyles.Bottom;

            base.OnLoad(e);
        }

        /// <summary>
        /// Every close without OK (Abbrechen or the window's X) discards the input.
        /// </summary>
        protected override void OnFormClosed(FormClosedEventArgs e)
        {
            if (this.DialogResult != DialogResult.OK)
            {
                CancelInput();
            }

            base.OnFormClosed(e);
        }

        protected virtual bool ValidateInput()
        {
            return true;
        }

        protected virtual void SaveData()
        {
        }

        protected virtual void CancelInput()
        {
        }

        protected virtual void btnOK_Click(object sender, EventArgs e)
        {
            if (!ValidateInput())
            {
                return;
            }

            SaveData();
            this.DialogResult = DialogResult.OK;
            this.Close();
        }

        private void btnCancel_Click(object sender, EventArgs e)
        {
            this.DialogResult = DialogResult.Cancel;
            this.Close();
        }

        /// <summary>
        /// Clears the error shown at the control as soon as its text changes.
        /// </summary>
        protected void SetupControlForErrorHandling(Control c)
        {
            c.TextChanged += (sender, e) => this.errorProvider.SetError(c, string.Empty);
        }

        /// <summary>
        /// Returns false and shows msg at the text box when it is empty.
        /// </summary>
        protected bool CheckTextBoxEmpty(RadTextBoxControl tb, string msg)
        {
            if (string.IsNullOrWhiteSpace(tb.Text))
            {
                this.errorProvider.SetError(tb, msg);
                return false;
            }

            this.errorProvider.SetError(tb, string.Empty);
            return true;
        }
    }
}
