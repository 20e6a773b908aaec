// Stand-in for the grid control library that src/ComboBox uses, which can't be had here: only the
// members that the program calls are public, and they do the plain work that the program expects.
namespace Syncfusion.Windows.Forms.Grid
{
	using System;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.Drawing;
	using System.Windows.Forms;

	public delegate void GridCurrentCellValidateStringEventHandler(object sender, GridCurrentCellValidateStringEventArgs e);

	public class GridCurrentCellValidateStringEventArgs : EventArgs
	{
		internal GridCurrentCellValidateStringEventArgs(string text)
		{
			Text=text;
		}

		internal string Text { get; }
	}

	/// <summary>
	/// The grid's data: one style for each cell that has been asked for.
	/// </summary>
	public class GridModel
	{
		internal readonly Dictionary<Point,GridStyleInfo> Styles=new Dictionary<Point,GridStyleInfo>();
	}

	public class GridStyleInfo
	{
		public string CellType { get; set; }
		public object DataSource { get; set; }
		public string ValueMember { get; set; }
		public string DisplayMember { get; set; }
		internal string Text { get; set; }
	}

	public abstract class GridCellModelBase
	{
		public abstract GridCellRendererBase CreateRenderer(GridControlBase control);
	}

	public class GridComboBoxCellModel : GridCellModelBase
	{
		public GridComboBoxCellModel(GridModel grid)
		{
		}

		public override GridCellRendererBase CreateRenderer(GridControlBase control)
		{
			return new GridComboBoxCellRenderer(control,this);
		}
	}

	public class GridCellRendererBase
	{
		internal readonly GridControlBase Grid;

		public GridCellRendererBase(GridControlBase grid,GridCellModelBase cellModel)
		{
			Grid=grid;
		}

		/// <summary>
		/// Whether the renderer's own control takes the focus when the cell opens; else the grid keeps it.
		/// </summary>
		public bool SupportsFocusControl { get; set; }=true;

		public virtual bool ProcessMouseWheel(MouseEventArgs e)
		{
			return false;
		}

		internal virtual void Open(GridStyleInfo style,Rectangle cell)
		{
		}

		internal virtual void Close()
		{
		}
	}

	public class GridComboBoxCellRenderer : GridCellRendererBase
	{
		private readonly GridComboBoxListBoxPart list=new GridComboBoxListBoxPart();
		private GridStyleInfo style;
		private Rectangle cell;

		public GridComboBoxCellRenderer(GridControlBase grid,GridCellModelBase cellModel)
			: base(grid,cellModel)
		{
			list.Click+=delegate { Pick(); };
		}

		public bool IsDroppedDown { get; private set; }

		public ListBox ListBoxPart
		{
			get { return list; }
		}

		/// <summary>
		/// Places the list under the cell, as wide as the cell and six rows high.
		/// </summary>
		protected virtual void OnShowDropDown()
		{
			list.SetBounds(cell.Left,cell.Bottom,cell.Width,0);
			list.DropDownRows=6;
		}

		internal override void Open(GridStyleInfo style,Rectangle cell)
		{
			this.style=style;
			this.cell=cell;
			Grid.Controls.Add(list);
			list.DataSource=style.DataSource;
			list.DisplayMember=style.DisplayMember;
			list.ValueMember=style.ValueMember;
			OnShowDropDown();
			IsDroppedDown=true;
			list.BringToFront();
			if(SupportsFocusControl)
				list.Focus();
			else
				Grid.Focus();
		}

		/// <summary>
		/// Puts the chosen item's value into the cell, lets the grid validate it, and closes the list.
		/// </summary>
		internal void Pick()
		{
			style.Text=Convert.ToString(list.SelectedValue);
			Close();
			Grid.ValidateCurrentCell(style.Text);
		}

		internal override void Close()
		{
			IsDroppedDown=false;
			Grid.Controls.Remove(list);
		}
	}

	/// <summary>
	/// The drop-down list of a combo-box cell.
	/// </summary>
	public class GridComboBoxListBoxPart : ListBox
	{
		public GridComboBoxListBoxPart()
		{
			IntegralHeight=false;
		}

		public int DropDownRows
		{
			get { return ClientSize.Height/ItemHeight; }
			set { ClientSize=new Size(ClientSize.Width,value*ItemHeight); }
		}
	}

	public class GridControlBase : Control
	{
		private const int RowHeight=20;
		private const int ColumnWidth=64;
		private readonly Dictionary<GridCellModelBase,GridCellRendererBase> renderers=new Dictionary<GridCellModelBase,GridCellRendererBase>();
		internal GridCellRendererBase CurrentRenderer;

		public GridControlBase()
		{
			DoubleBuffered=true;
			BackColor=SystemColors.Window;
		}

		public GridModel Model { get; }=new GridModel();

		public Dictionary<string,GridCellModelBase> CellModels { get; }=new Dictionary<string,GridCellModelBase>();

		public event GridCurrentCellValidateStringEventHandler CurrentCellValidateString;

		/// <summary>
		/// The live style of a cell: the same object each time, so that changes to it stay.
		/// </summary>
		public GridStyleInfo this[int row,int col]
		{
			get
			{
				GridStyleInfo style;
				if(!Model.Styles.TryGetValue(new Point(col,row),out style))
					Model.Styles[new Point(col,row)]=style=new GridStyleInfo();
				return style;
			}
		}

		internal void ValidateCurrentCell(string text)
		{
			CurrentCellValidateString?.Invoke(this,new GridCurrentCellValidateStringEventArgs(text));
			Invalidate();
		}

		/// <summary>
		/// What a click on a cell does: closes the open cell, then opens this one with the renderer of
		/// the model that its CellType names, if one is registered.
		/// </summary>
		internal void OpenCell(int row,int col)
		{
			CurrentRenderer?.Close();
			CurrentRenderer=null;
			GridStyleInfo style=this[row,col];
			GridCellModelBase model;
			if(style.CellType==null || !CellModels.TryGetValue(style.CellType,out model))
				return;
			if(!renderers.TryGetValue(model,out CurrentRenderer))
				renderers[model]=CurrentRenderer=model.CreateRenderer(this);
			CurrentRenderer.Open(style,CellBounds(row,col));
		}

		private static Rectangle CellBounds(int row,int col)
		{
			return new Rectangle(col*ColumnWidth,row*RowHeight,ColumnWidth,RowHeight);
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			OpenCell(e.Y/RowHeight,e.X/ColumnWidth);
		}

		protected override void OnMouseWheel(MouseEventArgs e)
		{
			if(CurrentRenderer==null || !CurrentRenderer.ProcessMouseWheel(e))
				base.OnMouseWheel(e);
		}

		/// <summary>
		/// Draws the cells with their text, the header row and column shaded.
		/// </summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			for(int row=0;row*RowHeight<Height;row++)
				for(int col=0;col*ColumnWidth<Width;col++)
				{
					Rectangle cell=CellBounds(row,col);
					if(row==0 || col==0)
						e.Graphics.FillRectangle(SystemBrushes.Control,cell);
					e.Graphics.DrawRectangle(SystemPens.ControlDark,cell);
					GridStyleInfo style;
					if(Model.Styles.TryGetValue(new Point(col,row),out style))
						e.Graphics.DrawString(style.Text,Font,SystemBrushes.WindowText,cell);
				}
		}
	}

	public class GridControl : GridControlBase, ISupportInitialize
	{
		/// <summary>
		/// Whether a size box stands where the scroll bars meet; this grid has no scroll bars.
		/// </summary>
		public bool SmartSizeBox { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
