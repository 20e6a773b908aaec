/*
 * Changes how the open combo-box list behaves: the wheel scrolls it and each opening resizes it.
 */
namespace ComboBox
{
	using System.Drawing;
	using System.Windows.Forms;
	using Syncfusion.Windows.Forms.Grid;

	/// <summary>
	/// Summary description for MyComboBoxCellRenderer.
	/// </summary>
	public class MyComboBoxCellRenderer : GridComboBoxCellRenderer
	{
		public MyComboBoxCellRenderer(GridControlBase grid,GridCellModelBase cellModel)
			: base(grid,cellModel)
		{
			this.SupportsFocusControl=false;
		}


		/// <summary>
		/// While the list is open, each wheel event moves it one row, down for a negative delta and
		/// up otherwise. Returning true marks the event handled; a closed list returns false.
		/// </summary>
		public override bool ProcessMouseWheel(MouseEventArgs e)
		{
			if(this.IsDroppedDown)
			{
				if(e.Delta<0)
					this.ListBoxPart.TopIndex+=1;
				else
					this.ListBoxPart.TopIndex-=1;
				return true;
			}
			else
				return false;
		}

		protected override void OnShowDropDown()
		{
			// The base call runs first so these settings override whatever size it sets.
			base.OnShowDropDown ();
			this.ListBoxPart.Size=new System.Drawing.Size(50,400);
			((GridComboBoxListBoxPart)(this.ListBoxPart)).DropDownRows=4;
		}
	}
}
