using System;
using System.ComponentModel;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace LoginDialog
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		public Form1()
		{
			this.Load += new System.EventHandler(this.Form1_Load);

			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Text = "Form1";
		}
		#endregion

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		public static void Main() 
		{
			Application.Run(new Form1());
		}

		private void Form1_Load(System.Object sender, System.EventArgs e)
		{
			bool blnLogonOK = false; 
			string strBadLogonMsg = "";

			LogonDialog frmLogon = new LogonDialog(); 
			if (frmLogon.ShowDialog() == System.Windows.Forms.DialogResult.OK)
			{ 				
				if (StringType.StrCmp(frmLogon.txtUserid.Text,"demouser",false) == 0) 
				{ 					
					if (StringType.StrCmp(frmLogon.txtPassword.Text,"password",false) == 0) 
					{ 						
						blnLogonOK = true; 
					} 
					else 
					{ 
						strBadLogonMsg = "Invalid Password!"; 
					} 				
				} 
				else 
				{ 
					strBadLogonMsg = "Invalid User ID!"; 
				} 
			} 
			else 
			{ 
				strBadLogonMsg = "Logon Attempt Cancelled"; 
			} 			

			if (!blnLogonOK) 
			{ 				
				MessageBox.Show(strBadLogonMsg, "Logon Failed", MessageBoxButtons.OK, MessageBoxIcon.Error); 
				this.Close(); 
			}			 
		}
	}
}
