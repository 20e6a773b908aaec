/*
 * Gives the grid a combo-box cell type that keeps the base model's behavior but draws and edits
 * with MyComboBoxCellRenderer.
 */
namespace ComboBox
{
	using System.Windows.Forms;
	using Syncfusion.Windows.Forms.Grid;

	/// <summary>
	/// Summary description for MyComboBoxCellModel.
	/// </summary>
	public class MyComboBoxCellModel : GridComboBoxCellModel
	{
		public MyComboBoxCellModel(GridModel grid):base(grid)
		{
		}

		public override GridCellRendererBase CreateRenderer(GridControlBase control)
		{
			return new MyComboBoxCellRenderer(control,this);
		}

		
	}
}
