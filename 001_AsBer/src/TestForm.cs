/*
 * Builds a small form that shows a checked drop-down list bound to six TestClass rows and a button
 * that reports which rows are checked. OnLoad configures the list control and fills lstData, which
 * then serves as its data source. The click handler reads the Selected flags from lstData rather
 * than from the control. TestClass raises PropertyChanged from every setter.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Telerik.WinControls.UI;
using ZenmeVia;

namespace AsBer
{
    public class TestForm : System.Windows.Forms.Form
    {
        public TestForm()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Filled in OnLoad and read by the click handler; it stays null until OnLoad runs.
        /// </summary>
        List<TestClass> lstData;

        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);

            ddl.ShowCheckAllItems = true;
            ddl.FormatTextBoxWithColors = true;
            ddl.DropDownSizingMode = SizingMode.RightBottom;
            // These member names are matched to TestClass property names as strings, so renaming a
            // property without updating them breaks the binding without a compile error.
            ddl.CheckedMember = "Selected";
            ddl.DisplayMember = "Name";
            ddl.ValueMember = "Id";
            lstData = new();
            lstData.Add(new TestClass { Id = 1, Name = "Test 1", Selected = false });
            lstData.Add(new TestClass { Id = 2, Name = "Test 2", Selected = true });
            lstData.Add(new TestClass { Id = 3, Name = "Test 3", Selected = false });
            lstData.Add(new TestClass { Id = 4, Name = "Test 4", Selected = true });
            lstData.Add(new TestClass { Id = 5, Name = "Test 5", Selected = false });
            lstData.Add(new TestClass { Id = 6, Name = "Test 6", Selected = false });
            ddl.DataSource = lstData;
        }

        private void radButton1_Click(object sender, EventArgs e)
        {
            string test = "";
            // Each name is appended followed by ", ". With the initial data (rows 2 and 4
            // selected) the message is "Test 2, Test 4, " with a trailing separator. With no
            // selection an empty message box appears.
            foreach (TestClass item in lstData.Where(x => x.Selected))
            {
                test += item + ", ";
            }
            System.Windows.Forms.MessageBox.Show(test);
        }

        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            radButton1 = new Telerik.WinControls.UI.RadButton();
            radSpinEditorEnhanced1 = new ZenmeVia.RadSpinEditorEnhanced();
            ddl = new ZenmeVia.ObratorRadCheckedDropDownList();
            ((System.ComponentModel.ISupportInitialize)radButton1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)radSpinEditorEnhanced1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)ddl).BeginInit();
            SuspendLayout();
            // 
            // radButton1
            // 
            radButton1.Location = new System.Drawing.Point(143, 256);
            radButton1.Name = "radButton1";
            radButton1.Size = new System.Drawing.Size(110, 24);
            radButton1.TabIndex = 1;
            radButton1.Text = "radButton1";
            radButton1.Click += radButton1_Click;
            // 
            // radSpinEditorEnhanced1
            // 
            radSpinEditorEnhanced1.AutoSize = false;
            radSpinEditorEnhanced1.DecimalPlaces = 2;
            radSpinEditorEnhanced1.EnableAnalytics = false;
            radSpinEditorEnhanced1.Location = new System.Drawing.Point(462, 223);
            radSpinEditorEnhanced1.Name = "radSpinEditorEnhanced1";
            radSpinEditorEnhanced1.Size = new System.Drawing.Size(75, 23);
            radSpinEditorEnhanced1.TabIndex = 3;
            // 
            // ddl
            // 
            ddl.CheckAllItemsText = "Alle auswählen";
            ddl.DropDownAnimationEnabled = true;
            ddl.Location = new System.Drawing.Point(158, 85);
            ddl.Name = "ddl";
            ddl.ReadOnly = true;
            ddl.Size = new System.Drawing.Size(271, 21);
            ddl.TabIndex = 2;
            ddl.Text = "0 ausgewählt";
            ddl.TextBoxText = "ausgewählt";
            // 
            // TestForm
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            ClientSize = new System.Drawing.Size(800, 450);
            Controls.Add(radSpinEditorEnhanced1);
            Controls.Add(ddl);
            Controls.Add(radButton1);
            Name = "TestForm";
            Text = "TestForm";
            ((System.ComponentModel.ISupportInitialize)radButton1).EndInit();
            ((System.ComponentModel.ISupportInitialize)radSpinEditorEnhanced1).EndInit();
            ((System.ComponentModel.ISupportInitialize)ddl).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }


        #endregion

        private ObratorRadCheckedDropDownList ddl;
        private RadButton radButton1;
        private RadSpinEditorEnhanced radSpinEditorEnhanced1;
    }
    /// <summary>
    /// Every setter raises PropertyChanged, even when the new value equals the old one.
    /// </summary>
    public class TestClass : System.ComponentModel.INotifyPropertyChanged
    {
        private int id;
        public int Id { get => id; set { id = value; OnPropertyChanged(nameof(Id)); } }

        private bool selected;
        public bool Selected { get => selected; set { selected = value; OnPropertyChanged(nameof(Selected)); } }

        private string name;
        public string Name { get => name; set { name = value; OnPropertyChanged(nameof(Name)); } }
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;

        protected virtual void OnPropertyChanged(string propName)
        {
            // With no subscribers the event field is null, so nothing is raised.
            if (PropertyChanged != null)
                PropertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(propName));
        }

        /// <summary>
        /// String concatenation in the click handler calls this, so only the name appears in the
        /// message; a null name adds nothing.
        /// </summary>
        public override string ToString()
        {
            return name;
        }
    }
}
