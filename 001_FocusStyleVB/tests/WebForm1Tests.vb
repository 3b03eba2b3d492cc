''' <summary>
''' Checks the page's focus styling on a control tree built by TestPage, in which two input fields
''' sit directly on the page and two more sit inside a Panel. One test raises Load and another calls
''' SetAllInputControlsClassName with the page as the root. Both then pass each control through
''' AssertScripts, which expects the given onfocus and onblur scripts on the input fields and none
''' on the Label or the Panel. A separate test reads Global.asax from the source tree and checks
''' that its Inherits class is an HttpApplication that can be created.
''' </summary>
Public Class WebForm1Tests

    ''' <summary>
    ''' The page as ASP.NET builds it from WebForm1.aspx: a subclass whose Controls hold the fields,
    ''' here a TextBox and a Label at the top and a ListBox and a DropDownList inside a Panel.
    ''' </summary>
    Private Class TestPage
        Inherits WebForm1

        Public ReadOnly Box As New TextBox
        Public ReadOnly Caption As New Label
        Public ReadOnly List As New ListBox
        Public ReadOnly DropDown As New DropDownList
        Public ReadOnly Container As New Panel

        Public Sub New()
            Controls.Add(Box)
            Controls.Add(Caption)
            ' List and DropDown are only children of Container, so a walk that stops at the page's
            ' own Controls would leave them without scripts.
            Container.Controls.Add(List)
            Container.Controls.Add(DropDown)
            Controls.Add(Container)
        End Sub

        ''' <summary>
        ''' OnLoad is protected, so this lets a test raise Load without a request.
        ''' </summary>
        Public Sub RaiseLoad()
            OnLoad(EventArgs.Empty)
        End Sub
    End Class

    Private Shared Sub AssertScripts(ByVal onFocus As String, ByVal onBlur As String, ByVal ParamArray controls As WebControl())
        For Each ctl As WebControl In controls
            Assert.Equal(onFocus, ctl.Attributes("onfocus"))
            Assert.Equal(onBlur, ctl.Attributes("onblur"))
        Next
    End Sub

    <Fact>
    Public Sub GlobalAsaxNamesTheApplicationClass()
        ' Four levels up from the test output folder is taken as the project root that holds src.
        Dim markup As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "Global.asax"))
        Dim name As String = Text.RegularExpressions.Regex.Match(markup, "Inherits=""([^""]+)""").Groups(1).Value
        Dim application As Type = GetType(WebForm1).Assembly.GetType(name)
        Assert.True(GetType(Web.HttpApplication).IsAssignableFrom(application))
        Assert.IsType(application, Activator.CreateInstance(application))
    End Sub

    <Fact>
    Public Sub LoadGivesEveryInputFieldTheColourScripts()
        Dim page As New TestPage
        page.RaiseLoad()
        AssertScripts("this.style.backgroundColor = 'Yellow'; this.style.color = 'Blue';",
                      "this.style.backgroundColor = 'Window'; this.style.color = 'WindowText';",
                      page.Box, page.List, page.DropDown)
        ' Passing Nothing asserts that these controls carry no onfocus or onblur attribute at all.
        AssertScripts(Nothing, Nothing, page.Caption, page.Container)
    End Sub

    <Fact>
    Public Sub ClassNameWalkGivesNestedInputFieldsTheClassScripts()
        Dim page As New TestPage
        page.SetAllInputControlsClassName(page, "Plain", "Focused")
        AssertScripts("this.className = 'Focused';", "this.className = 'Plain';", page.Box, page.List, page.DropDown)
        AssertScripts(Nothing, Nothing, page.Caption, page.Container)
    End Sub

End Class
