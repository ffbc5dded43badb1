using System.Windows.Forms;
using Telerik.WinControls.UI;

namespace ZenmeVia
{
	public class ObratorGridView : RadGridView
	{
		/// <summary>
		/// Returns the base grid's class name so the stock RadGridView theme still applies to this
		/// subclass, and any value assigned is ignored.
		/// </summary>
		public override string ThemeClassName
		{
			get { return typeof(RadGridView).FullName; }
			set { }
		}

		public ObratorGridView()
		{
			// Configuring RadGridView
			this.AutoSizeColumnsMode = GridViewAutoSizeColumnsMode.Fill;
			this.SelectionMode = GridViewSelectionMode.CellSelect;
			this.AllowRowReorder = false;
			this.AllowRowResize = false;
			this.AllowColumnReorder = false;
			this.AllowColumnResize = false;
			this.AutoGenerateColumns = false;
			this.ShowGroupPanel = false;

			this.SortChanged += ObratorGridView_SortChanged;

			// Delete current cell(arrow border) if it's visible
			this.CellFormatting += ObratorGridView_CellFormatting;

			// Set padding.
			this.ViewCellFormatting += ObratorGridView_ViewCellFormatting;
		}

		private void ObratorGridView_ViewCellFormatting(object sender, CellFormattingEventArgs e)
		{
			e.CellElement.Padding = new Padding(5, 3, 5, 3);
		}

		private void ObratorGridView_CellFormatting(object sender, CellFormattingEventArgs e)
		{
			if (e.CellElement.IsCurrent)
			{
				e.CellElement.IsCurrent = false;
			}
		}

		private void ObratorGridView_SortChanged(object sender, GridViewCollectionChangedEventArgs e)
		{
			this.BestFitColumns(
				BestFitColumnMode.DataCells |
				BestFitColumnMode.DisplayedCells |
				BestFitColumnMode.HeaderCells);
		}
	}
}
