' Gives text boxes, list boxes and drop-down lists client-side focus highlighting by adding
' onfocus and onblur script attributes that the browser runs. Page_Load starts
' SetAllInputControlsColors at the page. That method walks the control tree and hands each matched
' control to SetInputControlColors, which builds the two scripts. SetAllInputControlsClassName and
' SetInputControlClassName do the same walk but swap CSS class names instead of inline colours.
Imports System.Drawing
Imports System.Web.UI.WebControls

Public Class WebForm1
    Inherits System.Web.UI.Page

#Region " Web Form Designer Generated Code "

    'This call is required by the Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    'NOTE: The following placeholder declaration is required by the Web Form Designer.
    'Do not delete or move it.
    Private designerPlaceholderDeclaration As System.Object

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Runs on each request, postbacks included, and starts at the page itself so inputs anywhere
    ''' on it are reached; an unfocused field returns to the system Window and WindowText colours,
    ''' while a focused one shows blue text on yellow.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put user code to initialize the page here
        SetAllInputControlsColors(Me, SystemColors.Window, SystemColors.WindowText, _
                                  Color.Yellow, Color.Blue)
    End Sub

    Public Sub SetInputControlColors(ByVal ctl As System.Web.UI.WebControls.WebControl, _
                                     ByVal backColor As Color, _
                                     ByVal foreColor As Color, _
                                     ByVal focusBackColor As Color, _
                                     ByVal focusForeColor As Color)
        Dim strFocus, strBlur As String

        ' Colours enter the script through Color.Name, so Color.Yellow and Color.Blue yield
        ' this.style.backgroundColor = 'Yellow'; this.style.color = 'Blue';.
        strFocus = String.Format("this.style.backgroundColor = '{0}'; this.style.color = '{1}';", _
                                 focusBackColor.Name, _
                                 focusForeColor.Name)
        strBlur = String.Format("this.style.backgroundColor = '{0}'; this.style.color = '{1}';", _
                                backColor.Name, _
                                foreColor.Name)

        ctl.Attributes.Add("onfocus", strFocus)
        ctl.Attributes.Add("onblur", strBlur)


    End Sub

    Public Sub SetAllInputControlsColors(ByVal parent As System.Web.UI.Control, _
                                                ByVal backColor As Color, _
                                                ByVal foreColor As Color, _
                                                ByVal focusBackColor As Color, _
                                                ByVal focusForeColor As Color)
        Dim ctl As System.Web.UI.Control
        For Each ctl In parent.Controls
            ' Matching controls are styled; any other control is searched for children instead,
            ' so children of a matched control are never visited.
            If TypeOf ctl Is TextBox OrElse TypeOf ctl Is ListBox OrElse TypeOf ctl Is DropDownList Then
                ' The cast holds because all three matched types derive from WebControl.
                Me.SetInputControlColors(CType(ctl, WebControl), _
                                       backColor, foreColor, focusBackColor, _
                                       focusForeColor)
            Else
                SetAllInputControlsColors(ctl, backColor, foreColor, _
                                          focusBackColor, focusForeColor)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Assigns the whole class attribute rather than adding to it, so with className "in" and
    ''' focusClassName "inFocus", focus sets class "inFocus" and blur sets "in", replacing any other
    ''' class the control had.
    ''' </summary>
    Public Sub SetInputControlClassName(ByVal ctl As System.Web.UI.WebControls.WebControl, _
                                         ByVal className As String, _
                                         ByVal focusClassName As String)
        Dim strFocus, strBlur As String

        strFocus = String.Format("this.className = '{0}';", focusClassName)

        strBlur = String.Format("this.className = '{0}';", className)

        ctl.Attributes.Add("onfocus", strFocus)
        ctl.Attributes.Add("onblur", strBlur)


    End Sub

    Public Sub SetAllInputControlsClassName(ByVal parent As System.Web.UI.Control, _
                                            ByVal className As String, _
                                            ByVal focusClassName As String)

        Dim ctl As System.Web.UI.Control
        For Each ctl In parent.Controls
            If TypeOf ctl Is TextBox OrElse TypeOf ctl Is ListBox OrElse TypeOf ctl Is DropDownList Then
                Me.SetInputControlClassName(CType(ctl, WebControl), className, focusClassName)
            End If
            ' Unlike the colour walk, recursion runs for every child, matched or not, so inputs
            ' nested inside a matched control are also reached.
            SetAllInputControlsClassName(ctl, className, focusClassName)
        Next
    End Sub

End Class
