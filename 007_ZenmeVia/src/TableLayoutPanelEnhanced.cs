/*
 * A double-buffered table layout panel that can delete a row, disposing that row's controls and
 * shifting the later rows up by one.
 */
using System.Windows.Forms;
namespace ZenmeVia
{
	public class TableLayoutPanelEnhanced : TableLayoutPanel
	{
		public TableLayoutPanelEnhanced()
		{
			this.SetStyle(ControlStyles.OptimizedDoubleBuffer, true);
			this.SetStyle(ControlStyles.AllPaintingInWmPaint, true);
			this.SetStyle(ControlStyles.UserPaint, true);
		}

		public void DeleteRow(int rowIndex)
		{
			// Indices at or past RowCount are ignored; for example, with 3 rows, DeleteRow(1)
			// moves the controls in row 2 to row 1 and drops the last RowStyle.
			if (rowIndex >= this.RowCount) return;

			for (var columnIndex = 0; columnIndex < this.ColumnCount; columnIndex++)
			{
				var control = this.GetControlFromPosition(columnIndex, rowIndex);
				if (control != null)
				{
					this.Controls.Remove(control);
					control.Dispose();
				}
			}

			for (var y = rowIndex + 1; y < this.RowCount; y++)
			{
				for (var x = 0; x < this.ColumnCount; x++)
				{
					var control = this.GetControlFromPosition(x, y);
					if (control != null)
					{
						this.SetRow(control, y - 1);
					}
				}
			}

			var lastRow = this.RowCount - 1;
			if (this.RowStyles.Count > lastRow)
				this.RowStyles.RemoveAt(lastRow);

			this.RowCount--;
		}
	}
}
