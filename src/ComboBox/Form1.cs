/*
 * Hosts a grid whose cell at row 2, column 2 becomes a drop-down list of seven items when the form
 * loads. The cell uses a custom combo-box cell type: its model creates a renderer that adds
 * mouse-wheel scrolling and a fixed list size. The load handler builds the item table, registers
 * the cell type and then points the cell's style at it.
 */
namespace ComboBox
{
	using System;
	using System.Drawing;
	using System.ComponentModel;
	using System.Windows.Forms;
	using Syncfusion.Windows.Forms.Grid;
	using System.Data;

	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		private Syncfusion.Windows.Forms.Grid.GridControl gridControl1;
		private System.ComponentModel.Container components;

		public Form1()
		{
			//
			// Required for Windows Form Designer support
			//
			components=null;

			InitializeComponent();

		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			// The components container is set to null in the constructor and never assigned
			// afterward, so only the base class disposes anything here.
			if (disposing && (components != null) )
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}


		#region Windows Form Designer generated code
		private void InitializeComponent()
		{
			this.gridControl1 = new Syncfusion.Windows.Forms.Grid.GridControl();
			((System.ComponentModel.ISupportInitialize)(this.gridControl1)).BeginInit();
			this.SuspendLayout();
			// 
			// gridControl1
			// 
			this.gridControl1.Location = new System.Drawing.Point(32, 32);
			this.gridControl1.Name = "gridControl1";
			this.gridControl1.Size = new System.Drawing.Size(472, 312);
			this.gridControl1.SmartSizeBox = false;
			this.gridControl1.TabIndex = 0;
			this.gridControl1.Text = "gridControl1";
			// 
			// Form1
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(528, 374);
			this.Controls.Add(this.gridControl1);
			this.Name = "Form1";
			this.Text = "Form1";
			this.Load += new System.EventHandler(this.Form1_Load);
			((System.ComponentModel.ISupportInitialize)(this.gridControl1)).EndInit();
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		static void Main() 
		{
			Application.Run(new Form1());
		}

		private void Form1_Load(object sender, System.EventArgs e)
		{
			// One column, "Value", holding Item1 through Item7 in order, so the list shows seven
			// entries.
			DataTable table=new DataTable("ComboTable");
			table.Columns.Add("Value");
			DataRow row=table.NewRow();
			row["Value"]="Item1";
			table.Rows.Add(row);
			row=table.NewRow();
			row["Value"]="Item2";
			table.Rows.Add(row);
			row=table.NewRow();
			row["Value"]="Item3";
			table.Rows.Add(row);
			row=table.NewRow();
			row["Value"]="Item4";
			table.Rows.Add(row);
			row=table.NewRow();
			row["Value"]="Item5";
			table.Rows.Add(row);
			row=table.NewRow();
			row["Value"]="Item6";
			table.Rows.Add(row);
			row=table.NewRow();
			row["Value"]="Item7";
			table.Rows.Add(row);
			GridStyleInfo style=gridControl1[2, 2];
			// The cell type name must be registered before any style names it, because
			// "MyComboBox" is looked up in CellModels when the cell is drawn or edited.
			gridControl1.CellModels.Add("MyComboBox",new MyComboBoxCellModel(gridControl1.Model));
			style.CellType="MyComboBox";
			// ValueMember and DisplayMember both name "Value", so the value stored in the cell is
			// the same text shown in the list.
			style.DataSource=table.DefaultView;    
			style.ValueMember="Value";
			style.DisplayMember="Value";
			
			gridControl1.CurrentCellValidateString+=new GridCurrentCellValidateStringEventHandler(gridControl1_CurrentCellValidateString);

		}

		private void gridControl1_CurrentCellValidateString(object sender, GridCurrentCellValidateStringEventArgs e)
		{
		}
	}
}
