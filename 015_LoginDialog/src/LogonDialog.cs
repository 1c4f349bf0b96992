/*
 * Shows a modal logon form with user ID and password boxes. Cancel closes it through its
 * designer-set DialogResult. OK closes it only after btnOK_Click finds both fields non-blank. A
 * caller such as Form1 then reads txtUserid and txtPassword after ShowDialog returns. The btnOK
 * property wires the Click handler, so the button must be assigned through the property, not the
 * field.
 */
using System;
using System.Data;
using System.Drawing;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace LoginDialog
{
	/// <summary>
	/// Summary description for LogonDialog.
	/// </summary>
	public class LogonDialog : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Button _btnOK;

		internal virtual System.Windows.Forms.Button btnOK
		{
			get
			{
				return this._btnOK;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Unhook the handler from the outgoing button first, so replacing the button moves
				// the Click handler instead of leaving it attached to the old instance.
				if (this._btnOK != null)
				{
					this._btnOK.Click -= new System.EventHandler(this.btnOK_Click);
				}
				this._btnOK = value;
				if (this._btnOK != null)
				{
					this._btnOK.Click += new System.EventHandler(this.btnOK_Click);
				}
			}
		}

		private System.Windows.Forms.Label _lblUserid;

		internal virtual System.Windows.Forms.Label lblUserid
		{
			get
			{
				return this._lblUserid;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (this._lblUserid != null)
				{
				}
				this._lblUserid = value;
				if (this._lblUserid != null)
				{
				}
			}
		}

		private System.Windows.Forms.TextBox _txtPassword;

		internal virtual System.Windows.Forms.TextBox txtPassword
		{
			get
			{
				return this._txtPassword;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (this._txtPassword != null)
				{
				}
				this._txtPassword = value;
				if (this._txtPassword != null)
				{
				}
			}
		}

		private System.Windows.Forms.Label _lblPassword;

		internal virtual System.Windows.Forms.Label lblPassword
		{
			get
			{
				return this._lblPassword;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (this._lblPassword != null)
				{
				}
				this._lblPassword = value;
				if (this._lblPassword != null)
				{
				}
			}
		}

		private System.Windows.Forms.TextBox _txtUserid;

		internal virtual System.Windows.Forms.TextBox txtUserid
		{
			get
			{
				return this._txtUserid;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (this._txtUserid != null)
				{
				}
				this._txtUserid = value;
				if (this._txtUserid != null)
				{
				}
			}
		}

		private System.Windows.Forms.Button _btnCancel;

		internal virtual System.Windows.Forms.Button btnCancel
		{
			get
			{
				return this._btnCancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (this._btnCancel != null)
				{
				}
				this._btnCancel = value;
				if (this._btnCancel != null)
				{
				}
			}
		}

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components;

		public LogonDialog()
		{
			// InitializeComponent assigns btnOK through its property, so this call is also where
			// btnOK_Click gets attached.
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			btnOK = new System.Windows.Forms.Button();
			btnCancel = new System.Windows.Forms.Button();
			txtUserid = new System.Windows.Forms.TextBox();
			txtPassword = new System.Windows.Forms.TextBox();
			lblUserid = new System.Windows.Forms.Label();
			lblPassword = new System.Windows.Forms.Label();
			SuspendLayout();

			btnOK.Location = new System.Drawing.Point(128, 64);
			btnOK.Name = "btnOK";
			btnOK.TabIndex = 0;
			btnOK.Text = "OK";

			btnCancel.DialogResult = DialogResult.Cancel;
			btnCancel.Location = new System.Drawing.Point(205, 64);
			btnCancel.Name = "btnCancel";
			btnCancel.TabIndex = 1;
			btnCancel.Text = "Cancel";

			txtUserid.Location = new System.Drawing.Point(72, 8);
			txtUserid.Name = "txtUserid";
			txtUserid.Size = new System.Drawing.Size(208, 20);
			txtUserid.TabIndex = 2;
			txtUserid.Text = "txtUserid";

			txtPassword.Location = new System.Drawing.Point(72, 32);
			txtPassword.Name = "txtPassword";
			txtPassword.PasswordChar = '*';
			txtPassword.Size = new System.Drawing.Size(208, 20);
			txtPassword.TabIndex = 3;
			txtPassword.Text = "txtPassword";

			lblUserid.AutoSize = true;
			lblUserid.Location = new System.Drawing.Point(8, 12);
			lblUserid.Name = "lblUserid";
			lblUserid.Size = new System.Drawing.Size(43, 13);
			lblUserid.TabIndex = 4;
			lblUserid.Text = "UserID:";

			lblPassword.AutoSize = true;
			lblPassword.Location = new System.Drawing.Point(8, 36);
			lblPassword.Name = "lblPassword";
			lblPassword.Size = new System.Drawing.Size(57, 13);
			lblPassword.TabIndex = 5;
			lblPassword.Text = "Password:";

			AcceptButton = btnOK;
			AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			CancelButton = btnCancel;
			ClientSize = new System.Drawing.Size(290, 95);
			Controls.AddRange(new System.Windows.Forms.Control[] { lblPassword,  lblUserid,  txtPassword,  txtUserid,  btnCancel,  btnOK});
			FormBorderStyle = FormBorderStyle.FixedDialog;
			MaximizeBox = false;
			MinimizeBox = false;
			Name = "LogonDialog";
			Text = "Logon";

			ResumeLayout(false);
		}

		/// <summary>
		/// btnOK has no DialogResult of its own, so the dialog stays open unless this method
		/// reaches the final assignment; each early return keeps it open for correction.
		/// </summary>
		private void btnOK_Click(Object sender, System.EventArgs e)
		{
			string strLogonUserid;
			string strLogonPassword;

			strLogonUserid = txtUserid.Text;
			strLogonPassword = txtPassword.Text;

			// Trim makes whitespace-only input count as blank; for example, "   " trims to "" and
			// the comparison returns 0.
			if (StringType.StrCmp(strLogonUserid.Trim(),"",false) == 0)
			{
				MessageBox.Show("UserID cannot be blank, please enter a proper UserID.", "Error",MessageBoxButtons.OK,MessageBoxIcon.Error);
				// Puts focus back in the offending box after the message box closes, so the user
				// can retype immediately.
				txtUserid.Select();
				return;
			}

			if (StringType.StrCmp(strLogonPassword.Trim(),"",false) == 0)
			{
				MessageBox.Show("Password cannot be blank, please enter a proper Password.", "Error",MessageBoxButtons.OK,MessageBoxIcon.Error);
				txtPassword.Select();
				return;
			}

			// Setting DialogResult on a form shown modally closes it, and ShowDialog returns OK to
			// the caller.
			this.DialogResult = DialogResult.OK;
		}
	}
}
