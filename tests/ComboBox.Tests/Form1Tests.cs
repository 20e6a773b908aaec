/*
 * Checks how the program's form sets up cell (2,2): each test shows a fresh form, opens that cell
 * through OpenCell as a click would, then checks the dropped list, the wheel and picking. The
 * renderer comes from CurrentRenderer, so OpenCell must run first.
 */
using System.Linq;
using System.Windows.Forms;
using ComboBox;
using Syncfusion.Windows.Forms.Grid;
using Xunit;

public class Form1Tests
{
	/// <summary>
	/// A delta of -120 is one wheel notch toward the user, which should scroll the list down one
	/// row.
	/// </summary>
	private static readonly MouseEventArgs WheelDown=new MouseEventArgs(MouseButtons.None,0,0,0,-120);

	// Shows the program's form so that its Load sets up cell (2,2), then opens that cell as a click does.
	private static MyComboBoxCellRenderer OpenCellTwoTwo(Form1 form,out GridControl grid)
	{
		form.Show();
		grid=form.Controls.OfType<GridControl>().Single();
		grid.OpenCell(2,2);
		// OpenCell leaves CurrentRenderer null unless the cell's CellType names a registered
		// model, so this fails without the form's setup.
		return Assert.IsType<MyComboBoxCellRenderer>(grid.CurrentRenderer);
	}

	[Fact]
	public void CellTwoTwoDropsANarrowFourRowListOfTheItems()
	{
		using(var form=new Form1())
		{
			GridControl grid;
			ListBox list=OpenCellTwoTwo(form,out grid).ListBoxPart;
			Assert.Equal(new[] {"Item1","Item2","Item3","Item4","Item5","Item6","Item7"},list.Items.Cast<object>().Select(list.GetItemText));
			Assert.Equal(50,list.Width);
			Assert.Equal(4*list.ItemHeight,list.ClientSize.Height);
		}
	}

	[Fact]
	public void WheelMovesTheOpenListOneRowAndIsNotHandledWhenClosed()
	{
		using(var form=new Form1())
		{
			GridControl grid;
			MyComboBoxCellRenderer renderer=OpenCellTwoTwo(form,out grid);
			Assert.True(renderer.ProcessMouseWheel(WheelDown));
			Assert.Equal(1,renderer.ListBoxPart.TopIndex);
			// Opening any other cell closes the current renderer first, even if that cell has no
			// combo type.
			grid.OpenCell(1,1);
			Assert.False(renderer.IsDroppedDown);
			Assert.False(renderer.ProcessMouseWheel(WheelDown));
			Assert.Equal(1,renderer.ListBoxPart.TopIndex);
		}
	}

	[Fact]
	public void PickingAnItemPutsItIntoTheCellAndClosesTheList()
	{
		using(var form=new Form1())
		{
			GridControl grid;
			GridComboBoxCellRenderer renderer=OpenCellTwoTwo(form,out grid);
			renderer.ListBoxPart.SelectedIndex=2;
			// Pick stores Convert.ToString of SelectedValue, so index 2 should give the third
			// item's value.
			renderer.Pick();
			Assert.Equal("Item3",grid[2,2].Text);
			Assert.False(renderer.IsDroppedDown);
		}
	}
}
