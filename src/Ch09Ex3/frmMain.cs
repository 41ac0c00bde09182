/*
 * Loads employee and payroll tables from the Payroll.mdb Jet file into one typed dataset, shows
 * them in two linked grids, and summarizes the payroll rows of whichever employee is current. The
 * constructor builds every control and data object in InitializeComponent, then fills the dataset
 * through two OLE DB adapters that share one connection. Load adds grid table styles and hooks the
 * employee currency manager's CurrentChanged event. That event and the employee grid's
 * CurrentCellChanged both run one handler. The handler reads the current employee's child rows
 * through the tblEmployeestblPayroll relation and writes a count, totals and averages into labels.
 */
namespace Ch09Ex3
{
	using System;
	using System.Data;
	using System.Drawing;
	using System.Runtime.CompilerServices;
	using System.Windows.Forms;

	public class frmMain : System.Windows.Forms.Form
	{
		/// <summary>
		/// Each backing field is reached only through the same-named property below, so assigning a
		/// control in InitializeComponent runs that property's setter, which is where event
		/// handlers get attached.
		/// </summary>
		[AccessedThroughProperty("DsCurrent1")]
		private DsCurrent _DsCurrent1;
		[AccessedThroughProperty("OleDbSelectCommand2")]
		private System.Data.OleDb.OleDbCommand _OleDbSelectCommand2;
		[AccessedThroughProperty("OleDbInsertCommand2")]
		private System.Data.OleDb.OleDbCommand _OleDbInsertCommand2;
		[AccessedThroughProperty("OleDbUpdateCommand2")]
		private System.Data.OleDb.OleDbCommand _OleDbUpdateCommand2;
		[AccessedThroughProperty("OleDbDeleteCommand1")]
		private System.Data.OleDb.OleDbCommand _OleDbDeleteCommand1;
		[AccessedThroughProperty("OleDbDeleteCommand2")]
		private System.Data.OleDb.OleDbCommand _OleDbDeleteCommand2;
		[AccessedThroughProperty("dgPayroll")]
		private System.Windows.Forms.DataGrid _dgPayroll;
		[AccessedThroughProperty("OleDbUpdateCommand1")]
		private System.Data.OleDb.OleDbCommand _OleDbUpdateCommand1;
		[AccessedThroughProperty("OleDbInsertCommand1")]
		private System.Data.OleDb.OleDbCommand _OleDbInsertCommand1;
		[AccessedThroughProperty("OleDbSelectCommand1")]
		private System.Data.OleDb.OleDbCommand _OleDbSelectCommand1;
		[AccessedThroughProperty("daPay")]
		private System.Data.OleDb.OleDbDataAdapter _daPay;
		[AccessedThroughProperty("daEmployees")]
		private System.Data.OleDb.OleDbDataAdapter _daEmployees;
		[AccessedThroughProperty("cnCurrent")]
		private System.Data.OleDb.OleDbConnection _cnCurrent;
		[AccessedThroughProperty("lblAverageNetPay")]
		private System.Windows.Forms.Label _lblAverageNetPay;
		[AccessedThroughProperty("lblAverageWithholding")]
		private System.Windows.Forms.Label _lblAverageWithholding;
		[AccessedThroughProperty("lblAverageGrossPay")]
		private System.Windows.Forms.Label _lblAverageGrossPay;
		[AccessedThroughProperty("lblPromptAverage")]
		private System.Windows.Forms.Label _lblPromptAverage;
		[AccessedThroughProperty("lblPromptTotal")]
		private System.Windows.Forms.Label _lblPromptTotal;
		[AccessedThroughProperty("lblTransactions")]
		private System.Windows.Forms.Label _lblTransactions;
		[AccessedThroughProperty("lblPromptNetPay")]
		private System.Windows.Forms.Label _lblPromptNetPay;
		[AccessedThroughProperty("lblPromptWithHolding")]
		private System.Windows.Forms.Label _lblPromptWithHolding;
		[AccessedThroughProperty("lblPromptGrossPay")]
		private System.Windows.Forms.Label _lblPromptGrossPay;
		[AccessedThroughProperty("btnExit")]
		private System.Windows.Forms.Button _btnExit;
		[AccessedThroughProperty("lblPromptTransactions")]
		private System.Windows.Forms.Label _lblPromptTransactions;
		[AccessedThroughProperty("lblTotalWithholding")]
		private System.Windows.Forms.Label _lblTotalWithholding;
		[AccessedThroughProperty("lblTotalGrossPay")]
		private System.Windows.Forms.Label _lblTotalGrossPay;
		[AccessedThroughProperty("lblTotalNetPay")]
		private System.Windows.Forms.Label _lblTotalNetPay;
		[AccessedThroughProperty("dgEmployees")]
		private System.Windows.Forms.DataGrid _dgEmployees;

#region " Windows Form Designer generated code "
		/// <summary>
		/// Windows Forms needs the main thread in a single-threaded COM apartment, which this
		/// attribute requests.
		/// </summary>
		[STAThread()]
		public static void Main()
		{
			// Run shows the form and blocks until it closes, so btnExit's Close ends the program.
			System.Windows.Forms.Application.Run(new frmMain());
		}

		public frmMain()
		{
			// The Load handler is attached before InitializeComponent, but it only fires when Run
			// first shows the form, after both fills below have finished.
			base.Load += new EventHandler(this.frmMain_Load);
			//This call is required by the Windows Form Designer.
			InitializeComponent();

			//Fill the datasets
			this.daEmployees.Fill(this.DsCurrent1);
			// Both adapters fill tables of the same DsCurrent1 that the grids and the summary
			// relation read. Fill opens cnCurrent itself when it is closed and closes it again, so
			// no explicit Open is needed. A fill error propagates out of the constructor before
			// any window appears.
			this.daPay.Fill(this.DsCurrent1);
		}

		internal virtual System.Windows.Forms.DataGrid dgEmployees
		{
			get { return _dgEmployees; }
			// Synchronized makes each setter lock on the form instance while it swaps the field
			// and its event wiring.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Detaching from the old grid and attaching to the new one keeps
				// dgEmployees_CurrentCellChanged bound to exactly the grid the property holds; the
				// first assignment in InitializeComponent is what hooks it.
				if (_dgEmployees != null)
					_dgEmployees.CurrentCellChanged -= new System.EventHandler(this.dgEmployees_CurrentCellChanged);
				_dgEmployees = value;
				if (_dgEmployees != null)
					_dgEmployees.CurrentCellChanged += new System.EventHandler(this.dgEmployees_CurrentCellChanged);
			}
		}
		/// <summary>
		/// This setter, like the other label, data and command setters below, only stores the
		/// value; assigning these wires no events.
		/// </summary>
		internal virtual System.Windows.Forms.DataGrid dgPayroll
		{
			get { return _dgPayroll; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_dgPayroll != null)
				{
				}
				_dgPayroll = value;
				if (_dgPayroll != null)
				{
				}
			}
		}
		internal virtual System.Windows.Forms.Label lblTransactions
		{
			get { return _lblTransactions; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_lblTransactions != null)
				{
				}
				_lblTransactions = value;
				if (_lblTransactions != null)
				{
				}
			}
		}
		internal virtual System.Windows.Forms.Label lblTotalGrossPay
		{
			get { return _lblTotalGrossPay; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_lblTotalGrossPay != null)
				{
				}
				_lblTotalGrossPay = value;
				if (_lblTotalGrossPay != null)
				{
				}
			}
		}
		internal virtual System.Windows.Forms.Label lblTotalNetPay
		{
			get { return _lblTotalNetPay; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_lblTotalNetPay != null)
				{
				}
				_lblTotalNetPay = value;
				if (_lblTotalNetPay != null)
				{
				}
			}
		}
		internal virtual System.Windows.Forms.Label lblTotalWithholding
		{
			get { return _lblTotalWithholding; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_lblTotalWithholding != null)
				{
				}
				_lblTotalWithholding = value;
				if (_lblTotalWithholding != null)
				{
				}
			}
		}
		internal virtual System.Windows.Forms.Label lblPromptTransactions
		{
			get { return _lblPromptTransactions; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_lblPromptTransactions != null)
				{
				}
				_lblPromptTransactions = value;
				if (_lblPromptTransactions != null)
				{
				}
			}
		}
		internal virtual System.Windows.Forms.Button btnExit
		{
			get { return _btnExit; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Moves the Click handler to the new button so only the assigned button closes the
				// form.
				if (_btnExit != null)
					_btnExit.Click -= new System.EventHandler(this.btnExit_Click);
				_btnExit = value;
				if (_btnExit != null)
					_btnExit.Click += new System.EventHandler(this.btnExit_Click);
			}
		}
		internal virtual System.Windows.Forms.Label lblPromptGrossPay
		{
			get { return _lblPromptGrossPay; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_lblPromptGrossPay != null)
				{
				}
				_lblPromptGrossPay = value;
				if (_lblPromptGrossPay != null)
				{
				}
			}
		}
		internal virtual System.Windows.Forms.Label lblPromptWithHolding
		{
			get { return _lblPromptWithHolding; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_lblPromptWithHolding != null)
				{
				}
				_lblPromptWithHolding = value;
				if (_lblPromptWithHolding != null)
				{
				}
			}
		}
		internal virtual System.Windows.Forms.Label lblPromptNetPay
		{
			get { return _lblPromptNetPay; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_lblPromptNetPay != null)
				{
				}
				_lblPromptNetPay = value;
				if (_lblPromptNetPay != null)
				{
				}
			}
		}
		internal virtual System.Windows.Forms.Label lblPromptTotal
		{
			get { return _lblPromptTotal; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_lblPromptTotal != null)
				{
				}
				_lblPromptTotal = value;
				if (_lblPromptTotal != null)
				{
				}
			}
		}
		internal virtual System.Windows.Forms.Label lblPromptAverage
		{
			get { return _lblPromptAverage; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_lblPromptAverage != null)
				{
				}
				_lblPromptAverage = value;
				if (_lblPromptAverage != null)
				{
				}
			}
		}
		internal virtual System.Windows.Forms.Label lblAverageGrossPay
		{
			get { return _lblAverageGrossPay; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_lblAverageGrossPay != null)
				{
				}
				_lblAverageGrossPay = value;
				if (_lblAverageGrossPay != null)
				{
				}
			}
		}
		internal virtual System.Windows.Forms.Label lblAverageWithholding
		{
			get { return _lblAverageWithholding; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_lblAverageWithholding != null)
				{
				}
				_lblAverageWithholding = value;
				if (_lblAverageWithholding != null)
				{
				}
			}
		}
		internal virtual System.Windows.Forms.Label lblAverageNetPay
		{
			get { return _lblAverageNetPay; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_lblAverageNetPay != null)
				{
				}
				_lblAverageNetPay = value;
				if (_lblAverageNetPay != null)
				{
				}
			}
		}
		/// <summary>
		/// The single connection used by all eight adapter commands, so every query and change goes
		/// to the same Payroll.mdb.
		/// </summary>
		internal virtual System.Data.OleDb.OleDbConnection cnCurrent
		{
			get { return _cnCurrent; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_cnCurrent != null)
				{
				}
				_cnCurrent = value;
				if (_cnCurrent != null)
				{
				}
			}
		}
		/// <summary>
		/// Reads and writes tblEmployees through the Command1 set; its table mapping renames the
		/// default result table "Table" to tblEmployees so Fill lands in the typed table.
		/// </summary>
		internal virtual System.Data.OleDb.OleDbDataAdapter daEmployees
		{
			get { return _daEmployees; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_daEmployees != null)
				{
				}
				_daEmployees = value;
				if (_daEmployees != null)
				{
				}
			}
		}
		/// <summary>
		/// Same role as daEmployees for tblPayroll, using the Command2 set.
		/// </summary>
		internal virtual System.Data.OleDb.OleDbDataAdapter daPay
		{
			get { return _daPay; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_daPay != null)
				{
				}
				_daPay = value;
				if (_daPay != null)
				{
				}
			}
		}
		internal virtual System.Data.OleDb.OleDbCommand OleDbSelectCommand1
		{
			get { return _OleDbSelectCommand1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_OleDbSelectCommand1 != null)
				{
				}
				_OleDbSelectCommand1 = value;
				if (_OleDbSelectCommand1 != null)
				{
				}
			}
		}
		internal virtual System.Data.OleDb.OleDbCommand OleDbInsertCommand1
		{
			get { return _OleDbInsertCommand1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_OleDbInsertCommand1 != null)
				{
				}
				_OleDbInsertCommand1 = value;
				if (_OleDbInsertCommand1 != null)
				{
				}
			}
		}
		internal virtual System.Data.OleDb.OleDbCommand OleDbUpdateCommand1
		{
			get { return _OleDbUpdateCommand1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_OleDbUpdateCommand1 != null)
				{
				}
				_OleDbUpdateCommand1 = value;
				if (_OleDbUpdateCommand1 != null)
				{
				}
			}
		}
		internal virtual System.Data.OleDb.OleDbCommand OleDbDeleteCommand1
		{
			get { return _OleDbDeleteCommand1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_OleDbDeleteCommand1 != null)
				{
				}
				_OleDbDeleteCommand1 = value;
				if (_OleDbDeleteCommand1 != null)
				{
				}
			}
		}
		internal virtual System.Data.OleDb.OleDbCommand OleDbSelectCommand2
		{
			get { return _OleDbSelectCommand2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_OleDbSelectCommand2 != null)
				{
				}
				_OleDbSelectCommand2 = value;
				if (_OleDbSelectCommand2 != null)
				{
				}
			}
		}
		internal virtual System.Data.OleDb.OleDbCommand OleDbInsertCommand2
		{
			get { return _OleDbInsertCommand2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_OleDbInsertCommand2 != null)
				{
				}
				_OleDbInsertCommand2 = value;
				if (_OleDbInsertCommand2 != null)
				{
				}
			}
		}
		internal virtual System.Data.OleDb.OleDbCommand OleDbUpdateCommand2
		{
			get { return _OleDbUpdateCommand2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_OleDbUpdateCommand2 != null)
				{
				}
				_OleDbUpdateCommand2 = value;
				if (_OleDbUpdateCommand2 != null)
				{
				}
			}
		}
		internal virtual System.Data.OleDb.OleDbCommand OleDbDeleteCommand2
		{
			get { return _OleDbDeleteCommand2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_OleDbDeleteCommand2 != null)
				{
				}
				_OleDbDeleteCommand2 = value;
				if (_OleDbDeleteCommand2 != null)
				{
				}
			}
		}
		/// <summary>
		/// The one dataset behind both grids; its relation tblEmployeestblPayroll links payroll
		/// rows to their employee.
		/// </summary>
		internal virtual DsCurrent DsCurrent1
		{
			get { return _DsCurrent1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_DsCurrent1 != null)
				{
				}
				_DsCurrent1 = value;
				if (_DsCurrent1 != null)
				{
				}
			}
		}

		/// <summary>
		/// BeginInit/EndInit on the grids and dataset defer their setup until all properties are
		/// assigned. dgPayroll's DataMember walks the relation from tblEmployees, so it shows only
		/// the current employee's payroll rows and shares the tblEmployees currency manager that
		/// the summary handler reads. OLE DB binds "?" markers by position, so each Parameters.Add
		/// order must match the marker order. Each nullable column in a WHERE clause takes two
		/// markers (value, then null test), hence the paired X and X1 parameters. The update
		/// commands have 17 parameters: 6 for SET, 1 for the key, and 2 for each of the other 5
		/// columns. The delete commands have 11.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]private void InitializeComponent()
		{
			this.lblTransactions = new System.Windows.Forms.Label();
			this.dgPayroll = new System.Windows.Forms.DataGrid();
			this.DsCurrent1 = new Ch09Ex3.DsCurrent();
			this.lblTotalWithholding = new System.Windows.Forms.Label();
			this.lblTotalGrossPay = new System.Windows.Forms.Label();
			this.dgEmployees = new System.Windows.Forms.DataGrid();
			this.lblTotalNetPay = new System.Windows.Forms.Label();
			this.lblPromptTransactions = new System.Windows.Forms.Label();
			this.lblPromptGrossPay = new System.Windows.Forms.Label();
			this.lblPromptWithHolding = new System.Windows.Forms.Label();
			this.lblPromptNetPay = new System.Windows.Forms.Label();
			this.btnExit = new System.Windows.Forms.Button();
			this.lblPromptTotal = new System.Windows.Forms.Label();
			this.lblPromptAverage = new System.Windows.Forms.Label();
			this.lblAverageGrossPay = new System.Windows.Forms.Label();
			this.lblAverageWithholding = new System.Windows.Forms.Label();
			this.lblAverageNetPay = new System.Windows.Forms.Label();
			this.cnCurrent = new System.Data.OleDb.OleDbConnection();
			this.daEmployees = new System.Data.OleDb.OleDbDataAdapter();
			this.OleDbDeleteCommand1 = new System.Data.OleDb.OleDbCommand();
			this.OleDbInsertCommand1 = new System.Data.OleDb.OleDbCommand();
			this.OleDbSelectCommand1 = new System.Data.OleDb.OleDbCommand();
			this.OleDbUpdateCommand1 = new System.Data.OleDb.OleDbCommand();
			this.daPay = new System.Data.OleDb.OleDbDataAdapter();
			this.OleDbDeleteCommand2 = new System.Data.OleDb.OleDbCommand();
			this.OleDbInsertCommand2 = new System.Data.OleDb.OleDbCommand();
			this.OleDbSelectCommand2 = new System.Data.OleDb.OleDbCommand();
			this.OleDbUpdateCommand2 = new System.Data.OleDb.OleDbCommand();
			((System.ComponentModel.ISupportInitialize)this.dgPayroll).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.DsCurrent1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.dgEmployees).BeginInit();
			this.SuspendLayout();
			//
			//lblTransactions
			//
			this.lblTransactions.BackColor = System.Drawing.Color.White;
			this.lblTransactions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.lblTransactions.Location = new System.Drawing.Point(200, 392);
			this.lblTransactions.Name = "lblTransactions";
			this.lblTransactions.Size = new System.Drawing.Size(128, 20);
			this.lblTransactions.TabIndex = 2;
			this.lblTransactions.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//dgPayroll
			//
			this.dgPayroll.CaptionText = "Payroll Information";
			this.dgPayroll.DataMember = "tblEmployees.tblEmployeestblPayroll";
			this.dgPayroll.DataSource = this.DsCurrent1;
			this.dgPayroll.HeaderForeColor = System.Drawing.SystemColors.ControlText;
			this.dgPayroll.Location = new System.Drawing.Point(8, 192);
			this.dgPayroll.Name = "dgPayroll";
			this.dgPayroll.Size = new System.Drawing.Size(752, 160);
			this.dgPayroll.TabIndex = 1;
			//
			//DsCurrent1
			//
			this.DsCurrent1.DataSetName = "DsCurrent";
			this.DsCurrent1.Locale = new System.Globalization.CultureInfo("en-US");
			//
			//lblTotalWithholding
			//
			this.lblTotalWithholding.BackColor = System.Drawing.Color.White;
			this.lblTotalWithholding.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.lblTotalWithholding.Location = new System.Drawing.Point(200, 440);
			this.lblTotalWithholding.Name = "lblTotalWithholding";
			this.lblTotalWithholding.Size = new System.Drawing.Size(128, 20);
			this.lblTotalWithholding.TabIndex = 2;
			this.lblTotalWithholding.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//lblTotalGrossPay
			//
			this.lblTotalGrossPay.BackColor = System.Drawing.Color.White;
			this.lblTotalGrossPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.lblTotalGrossPay.Location = new System.Drawing.Point(200, 416);
			this.lblTotalGrossPay.Name = "lblTotalGrossPay";
			this.lblTotalGrossPay.Size = new System.Drawing.Size(128, 20);
			this.lblTotalGrossPay.TabIndex = 2;
			this.lblTotalGrossPay.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//dgEmployees
			//
			this.dgEmployees.CaptionText = "Employee Information";
			this.dgEmployees.DataMember = "tblEmployees";
			this.dgEmployees.DataSource = this.DsCurrent1;
			this.dgEmployees.HeaderForeColor = System.Drawing.SystemColors.ControlText;
			this.dgEmployees.Location = new System.Drawing.Point(8, 8);
			this.dgEmployees.Name = "dgEmployees";
			this.dgEmployees.Size = new System.Drawing.Size(752, 184);
			this.dgEmployees.TabIndex = 0;
			//
			//lblTotalNetPay
			//
			this.lblTotalNetPay.BackColor = System.Drawing.Color.White;
			this.lblTotalNetPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.lblTotalNetPay.Location = new System.Drawing.Point(200, 464);
			this.lblTotalNetPay.Name = "lblTotalNetPay";
			this.lblTotalNetPay.Size = new System.Drawing.Size(128, 20);
			this.lblTotalNetPay.TabIndex = 2;
			this.lblTotalNetPay.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//lblPromptTransactions
			//
			this.lblPromptTransactions.BackColor = System.Drawing.Color.White;
			this.lblPromptTransactions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.lblPromptTransactions.Location = new System.Drawing.Point(16, 392);
			this.lblPromptTransactions.Name = "lblPromptTransactions";
			this.lblPromptTransactions.Size = new System.Drawing.Size(176, 20);
			this.lblPromptTransactions.TabIndex = 3;
			this.lblPromptTransactions.Text = "Transactions:";
			this.lblPromptTransactions.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//lblPromptGrossPay
			//
			this.lblPromptGrossPay.BackColor = System.Drawing.Color.White;
			this.lblPromptGrossPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.lblPromptGrossPay.Location = new System.Drawing.Point(16, 416);
			this.lblPromptGrossPay.Name = "lblPromptGrossPay";
			this.lblPromptGrossPay.Size = new System.Drawing.Size(176, 20);
			this.lblPromptGrossPay.TabIndex = 3;
			this.lblPromptGrossPay.Text = "Gross Pay:";
			this.lblPromptGrossPay.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//lblPromptWithHolding
			//
			this.lblPromptWithHolding.BackColor = System.Drawing.Color.White;
			this.lblPromptWithHolding.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.lblPromptWithHolding.Location = new System.Drawing.Point(16, 440);
			this.lblPromptWithHolding.Name = "lblPromptWithHolding";
			this.lblPromptWithHolding.Size = new System.Drawing.Size(176, 20);
			this.lblPromptWithHolding.TabIndex = 3;
			this.lblPromptWithHolding.Text = "Withholding:";
			this.lblPromptWithHolding.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//lblPromptNetPay
			//
			this.lblPromptNetPay.BackColor = System.Drawing.Color.White;
			this.lblPromptNetPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.lblPromptNetPay.Location = new System.Drawing.Point(16, 464);
			this.lblPromptNetPay.Name = "lblPromptNetPay";
			this.lblPromptNetPay.Size = new System.Drawing.Size(176, 20);
			this.lblPromptNetPay.TabIndex = 3;
			this.lblPromptNetPay.Text = "Net Pay:";
			this.lblPromptNetPay.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//btnExit
			//
			this.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
			this.btnExit.Location = new System.Drawing.Point(544, 400);
			this.btnExit.Name = "btnExit";
			this.btnExit.Size = new System.Drawing.Size(128, 72);
			this.btnExit.TabIndex = 4;
			this.btnExit.Text = "&Exit";
			//
			//lblPromptTotal
			//
			this.lblPromptTotal.BackColor = System.Drawing.Color.White;
			this.lblPromptTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.lblPromptTotal.Location = new System.Drawing.Point(200, 368);
			this.lblPromptTotal.Name = "lblPromptTotal";
			this.lblPromptTotal.Size = new System.Drawing.Size(128, 20);
			this.lblPromptTotal.TabIndex = 5;
			this.lblPromptTotal.Text = "Total";
			this.lblPromptTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//lblPromptAverage
			//
			this.lblPromptAverage.BackColor = System.Drawing.Color.White;
			this.lblPromptAverage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.lblPromptAverage.Location = new System.Drawing.Point(336, 368);
			this.lblPromptAverage.Name = "lblPromptAverage";
			this.lblPromptAverage.Size = new System.Drawing.Size(136, 20);
			this.lblPromptAverage.TabIndex = 6;
			this.lblPromptAverage.Text = "Average";
			this.lblPromptAverage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//lblAverageGrossPay
			//
			this.lblAverageGrossPay.BackColor = System.Drawing.Color.White;
			this.lblAverageGrossPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.lblAverageGrossPay.Location = new System.Drawing.Point(336, 416);
			this.lblAverageGrossPay.Name = "lblAverageGrossPay";
			this.lblAverageGrossPay.Size = new System.Drawing.Size(136, 20);
			this.lblAverageGrossPay.TabIndex = 8;
			this.lblAverageGrossPay.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//lblAverageWithholding
			//
			this.lblAverageWithholding.BackColor = System.Drawing.Color.White;
			this.lblAverageWithholding.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.lblAverageWithholding.Location = new System.Drawing.Point(336, 440);
			this.lblAverageWithholding.Name = "lblAverageWithholding";
			this.lblAverageWithholding.Size = new System.Drawing.Size(136, 20);
			this.lblAverageWithholding.TabIndex = 9;
			this.lblAverageWithholding.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//lblAverageNetPay
			//
			this.lblAverageNetPay.BackColor = System.Drawing.Color.White;
			this.lblAverageNetPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.lblAverageNetPay.Location = new System.Drawing.Point(336, 464);
			this.lblAverageNetPay.Name = "lblAverageNetPay";
			this.lblAverageNetPay.Size = new System.Drawing.Size(136, 20);
			this.lblAverageNetPay.TabIndex = 10;
			this.lblAverageNetPay.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//cnCurrent
			//
			this.cnCurrent.ConnectionString = "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Registry Path=;Jet OLEDB:Database L" + "ocking Mode=1;Data Source=\"Payroll.mdb\";Mode=Share Deny None;Jet OLEDB:Engine Typ" + "e=5;Provider=\"Microsoft.Jet.OLEDB.4.0\";Jet OLEDB:System database=;Jet OLEDB:SFP=F" + "alse;persist security info=False;Extended Properties=;Jet OLEDB:Compact Without R" + "eplica Repair=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Create System Data" + "base=False;Jet OLEDB:Don\'t Copy Locale on Compact=False;User ID=Admin;Jet OLEDB:Globa" + "l Bulk Transactions=1";
			//
			//daEmployees
			//
			this.daEmployees.DeleteCommand = this.OleDbDeleteCommand1;
			this.daEmployees.InsertCommand = this.OleDbInsertCommand1;
			this.daEmployees.SelectCommand = this.OleDbSelectCommand1;
			this.daEmployees.TableMappings.AddRange(new System.Data.Common.DataTableMapping[] {new System.Data.Common.DataTableMapping("Table", "tblEmployees", new System.Data.Common.DataColumnMapping[] {new System.Data.Common.DataColumnMapping("fldAddress", "fldAddress"), new System.Data.Common.DataColumnMapping("fldCity", "fldCity"), new System.Data.Common.DataColumnMapping("fldEmployeeID", "fldEmployeeID"), new System.Data.Common.DataColumnMapping("fldName", "fldName"), new System.Data.Common.DataColumnMapping("fldState", "fldState"), new System.Data.Common.DataColumnMapping("fldZipCode", "fldZipCode")})});
			this.daEmployees.UpdateCommand = this.OleDbUpdateCommand1;
			//
			//OleDbDeleteCommand1
			//
			this.OleDbDeleteCommand1.CommandText = "DELETE FROM tblEmployees WHERE (fldEmployeeID = ?) AND (fldAddress = ? OR ? IS NU" + "LL AND fldAddress IS NULL) AND (fldCity = ? OR ? IS NULL AND fldCity IS NULL) AND" + " (fldName = ? OR ? IS NULL AND fldName IS NULL) AND (fldState = ? OR ? IS NULL A" + "ND fldState IS NULL) AND (fldZipCode = ? OR ? IS NULL AND fldZipCode IS NULL)";
			this.OleDbDeleteCommand1.Connection = this.cnCurrent;
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldEmployeeID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldEmployeeID", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldAddress", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldAddress", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldAddress1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldAddress", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldCity", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldCity", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldCity1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldCity", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldName", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldName", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldState", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldState", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldState1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldState", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldZipCode", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldZipCode", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldZipCode1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldZipCode", System.Data.DataRowVersion.Original, null));
			//
			//OleDbInsertCommand1
			//
			this.OleDbInsertCommand1.CommandText = "INSERT INTO tblEmployees(fldAddress, fldCity, fldEmployeeID, fldName, fldState, f" + "ldZipCode) VALUES (?, ?, ?, ?, ?, ?)";
			this.OleDbInsertCommand1.Connection = this.cnCurrent;
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldAddress", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAddress"));
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldCity", System.Data.OleDb.OleDbType.VarWChar, 50, "fldCity"));
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldEmployeeID", System.Data.OleDb.OleDbType.Integer, 0, "fldEmployeeID"));
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 50, "fldName"));
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldState", System.Data.OleDb.OleDbType.VarWChar, 50, "fldState"));
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldZipCode", System.Data.OleDb.OleDbType.VarWChar, 50, "fldZipCode"));
			//
			//OleDbSelectCommand1
			//
			this.OleDbSelectCommand1.CommandText = "SELECT fldAddress, fldCity, fldEmployeeID, fldName, fldState, fldZipCode FROM tbl" + "Employees";
			this.OleDbSelectCommand1.Connection = this.cnCurrent;
			//
			//OleDbUpdateCommand1
			//
			this.OleDbUpdateCommand1.CommandText = "UPDATE tblEmployees SET fldAddress = ?, fldCity = ?, fldEmployeeID = ?, fldName =" + " ?, fldState = ?, fldZipCode = ? WHERE (fldEmployeeID = ?) AND (fldAddress = ? OR" + " ? IS NULL AND fldAddress IS NULL) AND (fldCity = ? OR ? IS NULL AND fldCity IS N" + "ULL) AND (fldName = ? OR ? IS NULL AND fldName IS NULL) AND (fldState = ? OR ? IS" + " NULL AND fldState IS NULL) AND (fldZipCode = ? OR ? IS NULL AND fldZipCode IS NU" + "LL)";
			this.OleDbUpdateCommand1.Connection = this.cnCurrent;
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldAddress", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAddress"));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldCity", System.Data.OleDb.OleDbType.VarWChar, 50, "fldCity"));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldEmployeeID", System.Data.OleDb.OleDbType.Integer, 0, "fldEmployeeID"));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 50, "fldName"));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldState", System.Data.OleDb.OleDbType.VarWChar, 50, "fldState"));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldZipCode", System.Data.OleDb.OleDbType.VarWChar, 50, "fldZipCode"));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldEmployeeID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldEmployeeID", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldAddress", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldAddress", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldAddress1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldAddress", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldCity", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldCity", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldCity1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldCity", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldName", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldName", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldState", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldState", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldState1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldState", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldZipCode", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldZipCode", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldZipCode1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldZipCode", System.Data.DataRowVersion.Original, null));
			//
			//daPay
			//
			this.daPay.DeleteCommand = this.OleDbDeleteCommand2;
			this.daPay.InsertCommand = this.OleDbInsertCommand2;
			this.daPay.SelectCommand = this.OleDbSelectCommand2;
			this.daPay.TableMappings.AddRange(new System.Data.Common.DataTableMapping[] {new System.Data.Common.DataTableMapping("Table", "tblPayroll", new System.Data.Common.DataColumnMapping[] {new System.Data.Common.DataColumnMapping("fldEmployeeID", "fldEmployeeID"), new System.Data.Common.DataColumnMapping("fldGrossPay", "fldGrossPay"), new System.Data.Common.DataColumnMapping("fldNetPay", "fldNetPay"), new System.Data.Common.DataColumnMapping("fldPayDate", "fldPayDate"), new System.Data.Common.DataColumnMapping("fldPayrollID", "fldPayrollID"), new System.Data.Common.DataColumnMapping("fldWithholding", "fldWithholding")})});
			this.daPay.UpdateCommand = this.OleDbUpdateCommand2;
			//
			//OleDbDeleteCommand2
			//
			this.OleDbDeleteCommand2.CommandText = "DELETE FROM tblPayroll WHERE (fldPayrollID = ?) AND (fldEmployeeID = ? OR ? IS NU" + "LL AND fldEmployeeID IS NULL) AND (fldGrossPay = ? OR ? IS NULL AND fldGrossPay IS" + " NULL) AND (fldNetPay = ? OR ? IS NULL AND fldNetPay IS NULL) AND (fldPayDate = ?" + " OR ? IS NULL AND fldPayDate IS NULL) AND (fldWithholding = ? OR ? IS NULL AND fld" + "Withholding IS NULL)";
			this.OleDbDeleteCommand2.Connection = this.cnCurrent;
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldPayrollID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldPayrollID", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldEmployeeID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldEmployeeID", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldEmployeeID1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldEmployeeID", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldGrossPay", System.Data.OleDb.OleDbType.Single, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldGrossPay", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldGrossPay1", System.Data.OleDb.OleDbType.Single, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldGrossPay", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldNetPay", System.Data.OleDb.OleDbType.Single, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldNetPay", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldNetPay1", System.Data.OleDb.OleDbType.Single, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldNetPay", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldPayDate", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldPayDate", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldPayDate1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldPayDate", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldWithholding", System.Data.OleDb.OleDbType.Single, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldWithholding", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldWithholding1", System.Data.OleDb.OleDbType.Single, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldWithholding", System.Data.DataRowVersion.Original, null));
			//
			//OleDbInsertCommand2
			//
			this.OleDbInsertCommand2.CommandText = "INSERT INTO tblPayroll(fldEmployeeID, fldGrossPay, fldNetPay, fldPayDate, fldPayr" + "ollID, fldWithholding) VALUES (?, ?, ?, ?, ?, ?)";
			this.OleDbInsertCommand2.Connection = this.cnCurrent;
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldEmployeeID", System.Data.OleDb.OleDbType.Integer, 0, "fldEmployeeID"));
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldGrossPay", System.Data.OleDb.OleDbType.Single, 0, "fldGrossPay"));
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldNetPay", System.Data.OleDb.OleDbType.Single, 0, "fldNetPay"));
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldPayDate", System.Data.OleDb.OleDbType.DBDate, 0, "fldPayDate"));
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldPayrollID", System.Data.OleDb.OleDbType.Integer, 0, "fldPayrollID"));
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldWithholding", System.Data.OleDb.OleDbType.Single, 0, "fldWithholding"));
			//
			//OleDbSelectCommand2
			//
			this.OleDbSelectCommand2.CommandText = "SELECT fldEmployeeID, fldGrossPay, fldNetPay, fldPayDate, fldPayrollID, fldWithhol" + "ding FROM tblPayroll";
			this.OleDbSelectCommand2.Connection = this.cnCurrent;
			//
			//OleDbUpdateCommand2
			//
			this.OleDbUpdateCommand2.CommandText = "UPDATE tblPayroll SET fldEmployeeID = ?, fldGrossPay = ?, fldNetPay = ?, fldPayDa" + "te = ?, fldPayrollID = ?, fldWithholding = ? WHERE (fldPayrollID = ?) AND (fldEmpl" + "oyeeID = ? OR ? IS NULL AND fldEmployeeID IS NULL) AND (fldGrossPay = ? OR ? IS NU" + "LL AND fldGrossPay IS NULL) AND (fldNetPay = ? OR ? IS NULL AND fldNetPay IS NULL)" + " AND (fldPayDate = ? OR ? IS NULL AND fldPayDate IS NULL) AND (fldWithholding = ? " + "OR ? IS NULL AND fldWithholding IS NULL)";
			this.OleDbUpdateCommand2.Connection = this.cnCurrent;
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldEmployeeID", System.Data.OleDb.OleDbType.Integer, 0, "fldEmployeeID"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldGrossPay", System.Data.OleDb.OleDbType.Single, 0, "fldGrossPay"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldNetPay", System.Data.OleDb.OleDbType.Single, 0, "fldNetPay"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldPayDate", System.Data.OleDb.OleDbType.DBDate, 0, "fldPayDate"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldPayrollID", System.Data.OleDb.OleDbType.Integer, 0, "fldPayrollID"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("fldWithholding", System.Data.OleDb.OleDbType.Single, 0, "fldWithholding"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldPayrollID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldPayrollID", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldEmployeeID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldEmployeeID", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldEmployeeID1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldEmployeeID", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldGrossPay", System.Data.OleDb.OleDbType.Single, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldGrossPay", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldGrossPay1", System.Data.OleDb.OleDbType.Single, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldGrossPay", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldNetPay", System.Data.OleDb.OleDbType.Single, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldNetPay", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldNetPay1", System.Data.OleDb.OleDbType.Single, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldNetPay", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldPayDate", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldPayDate", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldPayDate1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldPayDate", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldWithholding", System.Data.OleDb.OleDbType.Single, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldWithholding", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_fldWithholding1", System.Data.OleDb.OleDbType.Single, 0, System.Data.ParameterDirection.Input, false, (System.Byte)0, (System.Byte)0, "fldWithholding", System.Data.DataRowVersion.Original, null));
			//
			//frmMain
			//
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(768, 493);
			this.Controls.Add(this.lblAverageNetPay);
			this.Controls.Add(this.lblAverageWithholding);
			this.Controls.Add(this.lblAverageGrossPay);
			this.Controls.Add(this.lblPromptAverage);
			this.Controls.Add(this.lblPromptTotal);
			this.Controls.Add(this.btnExit);
			this.Controls.Add(this.lblPromptNetPay);
			this.Controls.Add(this.lblPromptWithHolding);
			this.Controls.Add(this.lblPromptGrossPay);
			this.Controls.Add(this.lblPromptTransactions);
			this.Controls.Add(this.lblTotalWithholding);
			this.Controls.Add(this.lblTotalNetPay);
			this.Controls.Add(this.lblTotalGrossPay);
			this.Controls.Add(this.lblTransactions);
			this.Controls.Add(this.dgPayroll);
			this.Controls.Add(this.dgEmployees);
			this.Name = "frmMain";
			this.Text = "Chapter 9, Exercise 3";
			((System.ComponentModel.ISupportInitialize)this.dgPayroll).EndInit();
			((System.ComponentModel.ISupportInitialize)this.DsCurrent1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.dgEmployees).EndInit();
			this.ResumeLayout(false);
		}
#endregion

		/// <summary>
		/// Builds one table style per grid and adds it after setting its MappingName to the typed
		/// table's name. Adding a mapped style to a bound grid is what fills its GridColumnStyles,
		/// and the indexed header and alignment settings depend on that. The method ends by hooking
		/// CurrentChanged on the tblEmployees currency manager, so the totals also refresh when the
		/// current employee changes without a cell change.
		/// </summary>
		private void frmMain_Load(System.Object sender, System.EventArgs e)
		{
			System.Windows.Forms.DataGridTableStyle TableStyle1 = new System.Windows.Forms.DataGridTableStyle();
			System.Windows.Forms.DataGridTableStyle TableStyle2 = new System.Windows.Forms.DataGridTableStyle();

			//Add styles.
			TableStyle1.AlternatingBackColor = System.Drawing.Color.Silver;
			TableStyle1.ForeColor = System.Drawing.Color.Black;
			TableStyle1.SelectionBackColor = System.Drawing.Color.LightBlue;
			//
			//Force "know how" to map employee data.
			//
			TableStyle1.MappingName = this.DsCurrent1.tblEmployees.TableName;
			this.dgEmployees.TableStyles.Add(TableStyle1);

			TableStyle2.AlternatingBackColor = System.Drawing.Color.Silver;
			TableStyle2.ForeColor = System.Drawing.Color.Black;
			TableStyle2.SelectionBackColor = System.Drawing.Color.LightBlue;
			//
			//Force "know how" to map payroll data.
			//
			TableStyle2.MappingName = this.DsCurrent1.tblPayroll.TableName;
			// Column styles are generated from the payroll table's columns, so index 0 through 5
			// follow that table's column order.
			this.dgPayroll.TableStyles.Add(TableStyle2);

			//Set table styles.
			TableStyle2.GridColumnStyles[0].HeaderText = "Employee ID";
			TableStyle2.GridColumnStyles[1].HeaderText = "Name";
			TableStyle2.GridColumnStyles[2].HeaderText = "Address";
			TableStyle2.GridColumnStyles[3].HeaderText = "City";
			TableStyle2.GridColumnStyles[4].HeaderText = "State";
			TableStyle2.GridColumnStyles[5].HeaderText = "ZipCode";

			TableStyle1.GridColumnStyles[0].HeaderText = "Employee ID";
			TableStyle1.GridColumnStyles[0].Alignment = HorizontalAlignment.Center;
			TableStyle1.GridColumnStyles[1].HeaderText = "Name";
			TableStyle1.GridColumnStyles[1].Alignment = HorizontalAlignment.Left;
			TableStyle1.GridColumnStyles[2].HeaderText = "Address";
			TableStyle1.GridColumnStyles[2].Alignment = HorizontalAlignment.Left;
			TableStyle1.GridColumnStyles[3].HeaderText = "City";
			TableStyle1.GridColumnStyles[3].Alignment = HorizontalAlignment.Left;
			TableStyle1.GridColumnStyles[4].HeaderText = "State";
			TableStyle1.GridColumnStyles[4].Alignment = HorizontalAlignment.Left;
			TableStyle1.GridColumnStyles[5].HeaderText = "Zip Code";
			TableStyle1.GridColumnStyles[5].Alignment = HorizontalAlignment.Left;

			// These assignments run after the earlier payroll header block, so they decide the
			// headers and alignments the payroll grid finally shows.
			TableStyle2.GridColumnStyles[0].HeaderText = "Employee ID";
			TableStyle2.GridColumnStyles[0].Alignment = HorizontalAlignment.Center;
			TableStyle2.GridColumnStyles[1].HeaderText = "Payroll ID";
			TableStyle2.GridColumnStyles[1].Alignment = HorizontalAlignment.Center;
			TableStyle2.GridColumnStyles[2].HeaderText = "Pay Date";
			TableStyle2.GridColumnStyles[2].Alignment = HorizontalAlignment.Center;
			TableStyle2.GridColumnStyles[3].HeaderText = "Gross Pay";
			TableStyle2.GridColumnStyles[3].Alignment = HorizontalAlignment.Right;
			TableStyle2.GridColumnStyles[4].HeaderText = "Withholding";
			TableStyle2.GridColumnStyles[4].Alignment = HorizontalAlignment.Right;
			TableStyle2.GridColumnStyles[5].HeaderText = "Net Pay";
			TableStyle2.GridColumnStyles[5].Alignment = HorizontalAlignment.Right;

			//Update the totals when sorting brings another employee to the current row.
			BindingContext[DsCurrent1, "tblEmployees"].CurrentChanged += new System.EventHandler(this.dgEmployees_CurrentCellChanged);

		}

		/// <summary>
		/// Summarizes the payroll rows of the employee row that the shared currency manager marks
		/// current. The grid's CurrentCellChanged and the CurrentChanged hooked in Load both route
		/// here, so one employee change can run it twice; each run recomputes everything from
		/// scratch.
		/// </summary>
		private void dgEmployees_CurrentCellChanged(System.Object sender, System.EventArgs e)
		{
			System.Data.DataRow[] ChildRows;
			int i;

			//Get child rows of current row.
			ChildRows = ((DataRowView)BindingContext[DsCurrent1, "tblEmployees"].Current).Row.GetChildRows("tblEmployeestblPayroll");

			// GetUpperBound(0) is -1 for an empty array, so the count is 0 for an employee with no
			// payroll rows.
			lblTransactions.Text = (ChildRows.GetUpperBound(0) + 1).ToString();

			decimal TotalGross = 0;
			decimal TotalWith = 0;
			decimal TotalNet = 0;
			decimal NumRows;
			decimal AverageGross;
			decimal AverageWith;
			decimal AverageNet;

			// The count is held as a decimal so the average divisions below stay in decimal
			// arithmetic.
			NumRows = ChildRows.GetUpperBound(0) + 1;

			for (i = 0; i <= ChildRows.GetUpperBound(0); i++)
			{
				// A null pay field adds 0 but the row still counts toward the average.
				// Convert.ToDecimal keeps about seven significant digits of a Single value.
				TotalGross = TotalGross + (ChildRows[i].IsNull("fldGrossPay") ? 0 : Convert.ToDecimal(ChildRows[i]["fldGrossPay"]));
				TotalWith = TotalWith + (ChildRows[i].IsNull("fldWithholding") ? 0 : Convert.ToDecimal(ChildRows[i]["fldWithholding"]));
				TotalNet = TotalNet + (ChildRows[i].IsNull("fldNetPay") ? 0 : Convert.ToDecimal(ChildRows[i]["fldNetPay"]));
			}

			//Format total labels.
			lblTotalGrossPay.Text = TotalGross.ToString("c");
			// The "c" format uses the thread's current culture, not the en-US Locale set on
			// DsCurrent1, so the currency symbol and separators follow the machine's settings.
			lblTotalWithholding.Text = TotalWith.ToString("c");
			lblTotalNetPay.Text = TotalNet.ToString("c");

			//Compute averages.
			if (NumRows > 0)
			{
				// Example: gross values 1000, 1200 and null give TotalGross 2200 over NumRows 3,
				// so AverageGross is 733.333…, shown as 733.33 under "c".
				AverageGross = TotalGross / NumRows;
				AverageWith = TotalWith / NumRows;
				AverageNet = TotalNet / NumRows;
			}
			else
			{
				// Decimal division by zero throws, so an employee with no payroll rows shows zero
				// averages instead.
				AverageGross = 0;
				AverageWith = 0;
				AverageNet = 0;
			}

			//Format average labels.
			lblAverageGrossPay.Text = AverageGross.ToString("c");
			lblAverageWithholding.Text = AverageWith.ToString("c");
			lblAverageNetPay.Text = AverageNet.ToString("c");


		}

		/// <summary>
		/// Closing the main form ends Application.Run and therefore the program.
		/// </summary>
		private void btnExit_Click(System.Object sender, System.EventArgs e)
		{
			//Close form.
			Close();
		}
	}
}
