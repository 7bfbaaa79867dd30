/*
 * A window with a list box of six preset titles, a combo box of color names, and four buttons.
 * Each button property hooks its Click handler when it is assigned, so the property assignments in
 * InitializeComponent, run from the constructor, are what connect the buttons to their handlers.
 * The handlers add a fixed title, remove it, clear the list, or write the current selection to
 * debug output. The combo box has no handler here. Main runs one instance as the application's
 * window.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace Lists
{
	public class fclsLists : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Button _btnClearList;
		private System.Windows.Forms.Button _btnAddItem;
		private System.Windows.Forms.ListBox _lstPinkFloydAlbums;
		private System.Windows.Forms.Button _btnRemoveItem;
		private System.Windows.Forms.ComboBox _cboColors;
		private System.Windows.Forms.Button _btnShowItem;
		private System.ComponentModel.IContainer components;

		internal virtual System.Windows.Forms.ComboBox cboColors
		{
			get
			{
				return _cboColors;
			}
			// Synchronized makes the setter lock on the form instance while it runs.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cboColors = value;
			}
		}

		internal virtual System.Windows.Forms.Button btnAddItem
		{
			get
			{
				return _btnAddItem;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The old button's handler is unhooked before the swap, so a replaced button no
				// longer triggers btnAddItem_Click; a null value only unhooks.
				if (_btnAddItem != null)
				{
					_btnAddItem.Click -= new System.EventHandler(btnAddItem_Click);
				}
				_btnAddItem = value;
				if (_btnAddItem != null)
				{
					_btnAddItem.Click += new System.EventHandler(btnAddItem_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.Button btnRemoveItem
		{
			get
			{
				return _btnRemoveItem;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btnRemoveItem != null)
				{
					_btnRemoveItem.Click -= new System.EventHandler(btnRemoveItem_Click);
				}
				_btnRemoveItem = value;
				if (_btnRemoveItem != null)
				{
					_btnRemoveItem.Click += new System.EventHandler(btnRemoveItem_Click);
				}
			}
		}

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		public static void Main()
		{
			// Application.Run blocks until this form closes.
			Application.Run(new fclsLists());
		}

		internal virtual System.Windows.Forms.ListBox lstPinkFloydAlbums
		{
			get
			{
				return _lstPinkFloydAlbums;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lstPinkFloydAlbums = value;
			}
		}

		internal virtual System.Windows.Forms.Button btnShowItem
		{
			get
			{
				return _btnShowItem;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btnShowItem != null)
				{
					_btnShowItem.Click -= new System.EventHandler(btnShowItem_Click);
				}
				_btnShowItem = value;
				if (_btnShowItem != null)
				{
					_btnShowItem.Click += new System.EventHandler(btnShowItem_Click);
				}
			}
		}

		internal virtual System.Windows.Forms.Button btnClearList
		{
			get
			{
				return _btnClearList;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btnClearList != null)
				{
					_btnClearList.Click -= new System.EventHandler(btnClearList_Click);
				}
				_btnClearList = value;
				if (_btnClearList != null)
				{
					_btnClearList.Click += new System.EventHandler(btnClearList_Click);
				}
			}
		}

		public fclsLists()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				// components is never assigned in InitializeComponent, so it stays null here
				// unless other code sets it.
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.lstPinkFloydAlbums = new System.Windows.Forms.ListBox();
			this.btnAddItem = new System.Windows.Forms.Button();
			this.btnRemoveItem = new System.Windows.Forms.Button();
			this.btnClearList = new System.Windows.Forms.Button();
			this.btnShowItem = new System.Windows.Forms.Button();
			this.cboColors = new System.Windows.Forms.ComboBox();
			this.SuspendLayout();
			//
			// lstPinkFloydAlbums
			//
			this.lstPinkFloydAlbums.Items.AddRange(new object[] {
																"Atom Heart Mother",
																"Sauser Full of Secrets",
																"Wisth You Were Here",
																"Animals",
																"Echoes",
																"Piper at the Gates of Dawn"});
			this.lstPinkFloydAlbums.Location = new System.Drawing.Point(72, 32);
			this.lstPinkFloydAlbums.Name = "lstPinkFloydAlbums";
			this.lstPinkFloydAlbums.Size = new System.Drawing.Size(160, 121);
			this.lstPinkFloydAlbums.TabIndex = 0;
			//
			// btnAddItem
			//
			this.btnAddItem.Location = new System.Drawing.Point(104, 160);
			this.btnAddItem.Name = "btnAddItem";
			this.btnAddItem.Size = new System.Drawing.Size(96, 23);
			this.btnAddItem.TabIndex = 1;
			this.btnAddItem.Text = "Add an Item";
			//
			// btnRemoveItem
			//
			this.btnRemoveItem.Location = new System.Drawing.Point(104, 192);
			this.btnRemoveItem.Name = "btnRemoveItem";
			this.btnRemoveItem.Size = new System.Drawing.Size(96, 23);
			this.btnRemoveItem.TabIndex = 2;
			this.btnRemoveItem.Text = "Remove an Item";
			//
			// btnClearList
			//
			this.btnClearList.Location = new System.Drawing.Point(104, 224);
			this.btnClearList.Name = "btnClearList";
			this.btnClearList.Size = new System.Drawing.Size(96, 23);
			this.btnClearList.TabIndex = 3;
			this.btnClearList.Text = "Clear List";
			//
			// btnShowItem
			//
			this.btnShowItem.Location = new System.Drawing.Point(104, 256);
			this.btnShowItem.Name = "btnShowItem";
			this.btnShowItem.Size = new System.Drawing.Size(96, 23);
			this.btnShowItem.TabIndex = 4;
			this.btnShowItem.Text = "Show Selected";
			//
			// cboColors
			//
			this.cboColors.Items.AddRange(new object[] {
															"Black",
															"Blue",
															"Gold",
															"Green",
															"Red",
															"Yellow"});
			this.cboColors.Location = new System.Drawing.Point(72, 8);
			this.cboColors.Name = "cboColors";
			this.cboColors.Size = new System.Drawing.Size(160, 21);
			this.cboColors.TabIndex = 5;
			//
			// fclsLists
			//
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(292, 286);
			this.Controls.Add(this.cboColors);
			this.Controls.Add(this.btnShowItem);
			this.Controls.Add(this.btnClearList);
			this.Controls.Add(this.btnRemoveItem);
			this.Controls.Add(this.btnAddItem);
			this.Controls.Add(this.lstPinkFloydAlbums);
			this.Name = "fclsLists";
			this.Text = "Lists Example";
			this.ResumeLayout(false);

		}
		#endregion

		private void btnAddItem_Click(object sender, System.EventArgs e)
		{
			// Each click appends one more copy, so repeated clicks put duplicate entries in the
			// list.
			lstPinkFloydAlbums.Items.Add("Dark Side of the Moon");
		}

		private void btnRemoveItem_Click(object sender, System.EventArgs e)
		{
			// Each click deletes only the first matching entry; when no entry matches, nothing
			// changes.
			lstPinkFloydAlbums.Items.Remove("Dark Side of the Moon");
		}

		private void btnClearList_Click(object sender, System.EventArgs e)
		{
			// The preset titles are cleared too and do not come back.
			lstPinkFloydAlbums.Items.Clear();
		}

		private void btnShowItem_Click(object sender, System.EventArgs e)
		{
			// With no selection, this writes an empty line for the null SelectedItem, and the next
			// line writes -1.
			System.Diagnostics.Debug.WriteLine(lstPinkFloydAlbums.SelectedItem);
			System.Diagnostics.Debug.WriteLine(lstPinkFloydAlbums.SelectedIndex);
		}
	}
}
