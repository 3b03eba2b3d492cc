Partial Class Main
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents btnSimpleSorting As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuItemAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuItemExit As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnSimpleSorting = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuItemExit = New System.Windows.Forms.MenuItem
        Me.mnuItemAbout = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'btnSimpleSorting
        '
        Me.btnSimpleSorting.Location = New System.Drawing.Point(48, 24)
        Me.btnSimpleSorting.Name = "btnSimpleSorting"
        Me.btnSimpleSorting.Size = New System.Drawing.Size(112, 23)
        Me.btnSimpleSorting.TabIndex = 0
        Me.btnSimpleSorting.Text = "Simple Sorting"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuItemExit, Me.mnuItemAbout})
        Me.MenuItem1.Text = "File"
        '
        'mnuItemExit
        '
        Me.mnuItemExit.Index = 0
        Me.mnuItemExit.Text = "Exit"
        '
        'mnuItemAbout
        '
        Me.mnuItemAbout.Index = 1
        Me.mnuItemAbout.Text = "About"
        '
        'Main
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(216, 325)
        Me.Controls.Add(Me.btnSimpleSorting)
        Me.Menu = Me.MainMenu1
        Me.Name = "Main"
        Me.Text = "Main"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
