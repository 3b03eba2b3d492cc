''' <summary>
''' Startup form: the Shared Main entry point runs it as the application's message loop on an STA
''' thread. Its menu closes the form or shows the about box, and its button opens the sorting
''' dialog. Each click builds a new dialog instance and shows it modally.
''' </summary>
Public Class Main

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region " Main Form "

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Main)
    End Sub

    Private Sub mnuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemExit.Click
        Me.Close()
    End Sub

    Private Sub mnuItemAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemAbout.Click
        Dim dlgAboutBox As New AboutBox
        dlgAboutBox.ShowDialog()
    End Sub

    Private Sub btnSimpleSorting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpleSorting.Click
        Dim dlgSimpleSort As New SimpleSortDialog
        dlgSimpleSort.ShowDialog()
    End Sub

#End Region

End Class
