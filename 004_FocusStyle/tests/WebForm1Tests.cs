namespace FocusStyle.Tests
{
	using System;
	using System.Web.UI.WebControls;
	using Xunit;

	public class WebForm1Tests
	{
		// The page as ASP.NET builds it from WebForm1.aspx: a subclass whose Controls hold the
		// fields, here a TextBox and a Label at the top and a ListBox and a DropDownList in a Panel.
		private class TestPage : WebForm1
		{
			public readonly TextBox Box = new TextBox();
			public readonly Label Caption = new Label();
			public readonly ListBox List = new ListBox();
			public readonly DropDownList DropDown = new DropDownList();
			public readonly Panel Container = new Panel();

			public TestPage()
			{
				Controls.Add(Box);
				Controls.Add(Caption);
				Container.Controls.Add(List);
				Container.Controls.Add(DropDown);
				Controls.Add(Container);
			}

			public void RaiseInitAndLoad()
			{
				OnInit(EventArgs.Empty);
				OnLoad(EventArgs.Empty);
			}
		}

		[Fact]
		public void LoadEndsWithTheClassScriptsOnEveryInputField()
		{
			var page = new TestPage();
			page.RaiseInitAndLoad();
			foreach (WebControl field in new WebControl[] { page.Box, page.List, page.DropDown })
			{
				Assert.Equal("this.className = 'ActiveTextBox';", field.Attributes["onfocus"]);
				Assert.Equal("this.className = '';", field.Attributes["onblur"]);
			}
			Assert.Null(page.Caption.Attributes["onfocus"]);
			Assert.Null(page.Container.Attributes["onfocus"]);
		}
	}
}
