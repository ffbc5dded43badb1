/*
 * Manages an ordered stack of SchichtControl rows in a single-column table and lets callers add,
 * delete, reorder and select them. Each control's SchichtNummer is its 1-based position, and
 * SetupTLP rebuilds the table by sorting on it, so every renumbering is followed by SetupTLP. The
 * selected control is tracked here, and SchichtSelectionChanged clears the previous selection.
 * Only the constructor that takes the database creates the control list and preloads lookup
 * tables.
 */
using AsBerData;
using AsBerData.GeneratedModels;
using AsBerData.Models;
using Microsoft.EntityFrameworkCore;
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using Telerik.WinControls.UI;

namespace AsBer.UserControls
{
    public partial class SchichtOverviewControl : UserControl
    {
        private SchichtControl selectedSchichtControl;
        private List<SchichtControl> lstSchichtControls;
        private readonly AsBerDB asberDB;

        /// <summary>
        /// Reading first pushes each control's input into its model via SaveData, then returns the
        /// models in SchichtNummer order rather than list order.
        /// </summary>
        public List<SchichtModel> SchichtModels
        {
            get
            {
                SaveData();

                var schichtList = new List<SchichtModel>();

                foreach(var SchichtControl in lstSchichtControls.OrderBy(x => x.SchichtNummer))
                {
                    schichtList.Add(SchichtControl.Model);
                }

                return schichtList;
            }
            set
            {
                // An empty list leaves the existing rows untouched; a non-empty list replaces all
                // rows and marks the first new control as selected.
                if(value.Count > 0)
                {
                    ClearSchichtData();

                    foreach(var schichtModel in value)
                    {
                        var schichtControl = new SchichtControl(asberDB, schichtModel, this);

                        lstSchichtControls.Add(schichtControl);

                        schichtControl.Dock = DockStyle.Fill;
                        tlp.RowStyles.Add(new RowStyle(SizeType.AutoSize));
                        tlp.RowCount += 1;
                    }

                    SetupTLP();

                    lstSchichtControls.First().Selected = true;
                }
            }
        }

        public SchichtControl SelectedSchichtControl
        {
            get { return selectedSchichtControl; }
        }

        public SchichtOverviewControl()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Lookup tables are loaded into the context before any SchichtControl is built with it.
        /// </summary>
        public SchichtOverviewControl(AsBerDB _asberDB)
        {
            InitializeComponent();

            asberDB = _asberDB;

            lstSchichtControls = new List<SchichtControl>();

            LoadData();
        }

        internal int AddNewSchicht()
        {
            // At the cap nothing is added and the cap is returned; otherwise the new control gets
            // the next number (two existing rows give number 3) and the new count is returned.
            if (lstSchichtControls.Count == Helpers.Utils.MaxNumSchichten)
            {
                return Helpers.Utils.MaxNumSchichten;
            }

            bool isFirstControl = lstSchichtControls.Count == 0;

            var newSchichtControl = new SchichtControl(asberDB, lstSchichtControls.Count() + 1, this, isFirstControl);

            // Only the very first control becomes the tracked selection automatically.
            if (isFirstControl)
            {
                selectedSchichtControl = newSchichtControl;
            }

            lstSchichtControls.Add(newSchichtControl);

            newSchichtControl.Dock = DockStyle.Fill;
            tlp.RowStyles.Add(new RowStyle(SizeType.AutoSize));
            tlp.RowCount += 1;

            SetupTLP();

            return lstSchichtControls.Count();
        }

        internal int DeleteSchicht()
        {
            if (lstSchichtControls.Count == 0)
            {
                return 0;
            }

            // Assumes a selected control exists whenever the list is non-empty.
            var schichtControlPos = tlp.GetCellPosition(SelectedSchichtControl);

            tlp.DeleteRow(schichtControlPos.Row);

            lstSchichtControls.Remove(SelectedSchichtControl);

            // Closes the numbering gap: deleting number 2 of 4 turns 3 and 4 into 2 and 3. The
            // removed control is still the tracked selection here, so its number can be read.
            foreach (var schichtControl in lstSchichtControls.Where(x => x.SchichtNummer > SelectedSchichtControl.SchichtNummer))
            {
                schichtControl.SchichtNummer--;
            }

            SelectedSchichtControl.Dispose();

            // The new selection is the first control in insertion order, which after moves need
            // not be number 1.
            if (lstSchichtControls.Count > 0)
            {
                selectedSchichtControl = lstSchichtControls.First();
                selectedSchichtControl.Selected = true;
            }
            else
            {
                selectedSchichtControl = null;
            }

            return lstSchichtControls.Count();
        }

        private void SchichtOverviewControl_Load(object sender, EventArgs e)
        {
        }

        private void LoadData()
        {
            asberDB.SchichtMischgutTyp.Load();
            asberDB.SchichtGroesstkorn.Load();
            asberDB.SchichtMischgutTypGroesstkorn.Load();
            asberDB.Schichtsorte.Load();
            asberDB.SchichtFunktion.Load();
            asberDB.SchichtBindemittelSorte.Load();
            asberDB.SchichtGesteinsklasse.Load();
            asberDB.SchichtMischgutTypGesteinsklasse.Load();
            asberDB.SchichtSpezialAnforderung.Load();
            asberDB.SchichtZusatzSorte.Load();
            asberDB.Bitumenart.Load();
            asberDB.SchichtMischgutTypBindemittel.Load();
        }

        internal void ClearSchichtData()
        {
            // Clearing the table does not dispose its children, so each control is disposed
            // explicitly.
            tlp.Controls.Clear();
            tlp.RowStyles.Clear();

            foreach (var schichtControl in lstSchichtControls)
            {
                schichtControl.Dispose();
            }

            lstSchichtControls.Clear();

            selectedSchichtControl = null;
        }

        internal void SchichtSelectionChanged(SchichtControl schichtControl)
        {
            selectedSchichtControl = schichtControl;

            // SingleOrDefault throws if more than one other control is marked selected, so at most
            // one other control may be selected at this point.
            var currentSelectedControl = lstSchichtControls.SingleOrDefault(x => x != SelectedSchichtControl && x.Selected == true);

            if(currentSelectedControl != null)
            {
                currentSelectedControl.Selected = false;
            }
        }

        internal void MoveSchichtUp()
        {
            if(selectedSchichtControl != null && selectedSchichtControl.SchichtNummer != 1)
            {
                // Swaps numbers with the neighbour above: selected 3 and neighbour 2 become 2 and
                // 3. Single requires numbers to be unique and contiguous.
                lstSchichtControls.Single(x => x.SchichtNummer == (selectedSchichtControl.SchichtNummer - 1)).SchichtNummer++;
                selectedSchichtControl.SchichtNummer--;
                SetupTLP();
            }
        }

        internal void MoveSchichtDown()
        {
            // The last control's number equals the list count, so it cannot move further down.
            if (selectedSchichtControl != null && selectedSchichtControl.SchichtNummer != lstSchichtControls.Count)
            {
                lstSchichtControls.Single(x => x.SchichtNummer == (selectedSchichtControl.SchichtNummer + 1)).SchichtNummer--;
                selectedSchichtControl.SchichtNummer++;
                SetupTLP();
            }
        }

        private void SetupTLP()
        {
            tlp.SuspendLayout();

            // Re-adding in sorted order puts the control numbered n into row n-1.
            tlp.Controls.Clear();

            var iRow = 0;

            foreach (var schichtControl in lstSchichtControls.OrderBy(x => x.SchichtNummer))
            {
                tlp.Controls.Add(schichtControl, 0, iRow++);
            }

            tlp.ResumeLayout(true);
        }

        /// <summary>
        /// Each control writes its own input into its model; reading SchichtModels calls this
        /// first.
        /// </summary>
        internal void SaveData()
        {
            foreach (var schichtControl in lstSchichtControls)
            {
                schichtControl.SaveData();
            }
        }
    }
}
