namespace FocusStyle
{
	using System;
	using System.ComponentModel;
	using System.Drawing;
	using System.Web;
	using System.Web.UI.WebControls;
	using System.Web.UI.HtmlControls;
	
	public class WebForm1 : System.Web.UI.Page
	{
		protected System.Web.UI.WebControls.Label Label1;
		protected System.Web.UI.WebControls.Label Label2;
		protected System.Web.UI.WebControls.Label Label3;
		protected System.Web.UI.WebControls.Label Label6;
		protected System.Web.UI.WebControls.Label Label7;
		protected System.Web.UI.WebControls.Button Button1;
		protected System.Web.UI.WebControls.Button Button2;
		protected System.Web.UI.WebControls.TextBox TextBox2;
		protected System.Web.UI.WebControls.TextBox TextBox1;
		protected System.Web.UI.WebControls.DropDownList DropDownList1;
		protected System.Web.UI.WebControls.Label Label4;
		protected System.Web.UI.WebControls.ListBox ListBox1;
		protected System.Web.UI.WebControls.TextBox TextBox3;

		/// <summary>
		/// This runs on every request, including postbacks, so the handlers are set again each
		/// time.
		/// </summary>
		private void Page_Load(object sender, System.EventArgs e)
		{
			// Focus style in C# - JavaScript does that - to highlight the current active control 
			
			// Set all input controls colors
			// The focus colors can also be set with SetInputControlColors()
			SetAllInputControlsColors(this, 
							System.Drawing.SystemColors.Window, 
							System.Drawing.SystemColors.WindowText, 
							System.Drawing.Color.Yellow,
							System.Drawing.Color.Blue);
			
			// Set ClassName
			// This replaces the onfocus/onblur handlers set above
			// If you want to be able to change the class individually in each control - use SetInputControlClassName.
			SetAllInputControlsClassName(this, "", "ActiveTextBox");
		}

		// Option 1. Set control's Back and Fore colors individually at runtime		
		private void SetInputControlColors(System.Web.UI.WebControls.WebControl ctl, 
									Color backColor, Color foreColor, 
									Color focusBackColor, Color focusForeColor)
		{
			// Set the styles
			string focusStyle = String.Format("this.style.backgroundColor = '{0}'; this.style.color = '{1}';", 
											  focusBackColor.Name, focusForeColor.Name);

			// Color.Name gives a colour keyword such as Yellow only for named and system colours.
			// A colour built from ARGB values gives bare hex digits, which the browser does not
			// read as a colour.
			string style = string.Format("this.style.backgroundColor = '{0}'; this.style.color = '{1}';", 
										backColor.Name, foreColor.Name);

			ctl.Attributes.Add("onfocus", focusStyle);
			ctl.Attributes.Add("onblur", style);
		}
		
		// Set all input controls to the specified colors
		// Option 2. Apply the same color scheme to all input controls at once
		private void SetAllInputControlsColors(System.Web.UI.Control parent, 
											Color backColor, Color foreColor,
											Color focusBackColor, Color focusForeColor)
		{
			foreach (System.Web.UI.Control ctl in parent.Controls)
			{
				// Matching input controls are styled but their own children are not searched.
				// Every other control, including the page and its containers, is searched
				// recursively, so nested fields at any depth are reached.
				if ((ctl is System.Web.UI.WebControls.TextBox) || (ctl is System.Web.UI.WebControls.ListBox) || (ctl is System.Web.UI.WebControls.DropDownList))
				{
					SetInputControlColors(ctl as System.Web.UI.WebControls.WebControl, 
						backColor, foreColor, focusBackColor, focusForeColor);
				}
				else
				{
					SetAllInputControlsColors(ctl, 
								backColor, foreColor, focusBackColor, focusForeColor);
				}
			}
		}

		
		// Option 1. Set control's class name individually
		private void SetInputControlClassName(System.Web.UI.WebControls.WebControl ctl, 
												string className, string focusClassName)
		{
			// Set the styles
			string focusStyle = String.Format("this.className = '{0}';", focusClassName);
			// On blur the class is set to exactly this value, so an empty string leaves the
			// control with no class at all, including any CssClass it was given on the server.
			string style = string.Format("this.className = '{0}';", className);

			// Attributes.Add overwrites an existing key, so whichever of the colour or class
			// methods runs last decides the onfocus and onblur script.
			ctl.Attributes.Add("onfocus", focusStyle);
			ctl.Attributes.Add("onblur", style);
		}
		
		// Option 2: Set control's Class name all at once for all input controls
		private void SetAllInputControlsClassName(System.Web.UI.Control parent, string className, string focusClassName)
		{
			foreach (System.Web.UI.Control ctl in parent.Controls)
			{
				// This uses the same test and the same recursion rule as the colour walk, so both
				// methods reach the same set of controls.
				if ((ctl is System.Web.UI.WebControls.TextBox) || (ctl is System.Web.UI.WebControls.ListBox) || (ctl is System.Web.UI.WebControls.DropDownList))
				{
					SetInputControlClassName(ctl as System.Web.UI.WebControls.WebControl, className, focusClassName);
				}
				else
				{
					SetAllInputControlsClassName(ctl, className, focusClassName);
				}
			}
		}

		#region Web Form Designer generated code
		override protected void OnInit(EventArgs e)
		{
			//
			// CODEGEN: This call is required by the ASP.NET Web Form Designer.
			//
			InitializeComponent();
			// InitializeComponent runs before base.OnInit so that Page_Load is attached before the
			// Load event is raised.
			base.OnInit(e);
		}
		
		/// <summary>
		///		Required method for Designer support - do not modify
		///		the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.Load += new System.EventHandler(this.Page_Load);
		}
		#endregion
	}
}
