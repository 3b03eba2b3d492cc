Partial Class Main
	Inherits System.Windows.Forms.Form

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
	Friend WithEvents btnAdvancedSorting As System.Windows.Forms.Button
	Friend WithEvents btnKeyValueSorting As System.Windows.Forms.Button
	Friend WithEvents btnQuicksortTiming As System.Windows.Forms.Button
	Friend WithEvents btnBadSort As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.btnSimpleSorting = New System.Windows.Forms.Button()
		Me.MainMenu1 = New System.Windows.Forms.MainMenu()
		Me.MenuItem1 = New System.Windows.Forms.MenuItem()
		Me.mnuItemExit = New System.Windows.Forms.MenuItem()
		Me.mnuItemAbout = New System.Windows.Forms.MenuItem()
		Me.btnAdvancedSorting = New System.Windows.Forms.Button()
		Me.btnKeyValueSorting = New System.Windows.Forms.Button()
		Me.btnQuicksortTiming = New System.Windows.Forms.Button()
		Me.btnBadSort = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'btnSimpleSorting
		'
		Me.btnSimpleSorting.Location = New System.Drawing.Point(24, 24)
		Me.btnSimpleSorting.Name = "btnSimpleSorting"
		Me.btnSimpleSorting.Size = New System.Drawing.Size(152, 23)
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
		'btnAdvancedSorting
		'
		Me.btnAdvancedSorting.Location = New System.Drawing.Point(24, 104)
		Me.btnAdvancedSorting.Name = "btnAdvancedSorting"
		Me.btnAdvancedSorting.Size = New System.Drawing.Size(152, 23)
		Me.btnAdvancedSorting.TabIndex = 1
		Me.btnAdvancedSorting.Text = "Advanced Sorting"
		'
		'btnKeyValueSorting
		'
		Me.btnKeyValueSorting.Location = New System.Drawing.Point(24, 64)
		Me.btnKeyValueSorting.Name = "btnKeyValueSorting"
		Me.btnKeyValueSorting.Size = New System.Drawing.Size(152, 23)
		Me.btnKeyValueSorting.TabIndex = 2
		Me.btnKeyValueSorting.Text = "Key-Value Pair Sorting"
		'
		'btnQuicksortTiming
		'
		Me.btnQuicksortTiming.Location = New System.Drawing.Point(24, 184)
		Me.btnQuicksortTiming.Name = "btnQuicksortTiming"
		Me.btnQuicksortTiming.Size = New System.Drawing.Size(152, 23)
		Me.btnQuicksortTiming.TabIndex = 3
		Me.btnQuicksortTiming.Text = "QuickSort Timing"
		'
		'btnBadSort
		'
		Me.btnBadSort.Location = New System.Drawing.Point(24, 144)
		Me.btnBadSort.Name = "btnBadSort"
		Me.btnBadSort.Size = New System.Drawing.Size(152, 23)
		Me.btnBadSort.TabIndex = 4
		Me.btnBadSort.Text = "Sorting Invalid Types"
		'
		'Main
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
		Me.ClientSize = New System.Drawing.Size(200, 228)
		Me.Controls.Add(Me.btnBadSort)
		Me.Controls.Add(Me.btnQuicksortTiming)
		Me.Controls.Add(Me.btnKeyValueSorting)
		Me.Controls.Add(Me.btnAdvancedSorting)
		Me.Controls.Add(Me.btnSimpleSorting)
		Me.Menu = Me.MainMenu1
		Me.Name = "Main"
		Me.Text = "Main"
		Me.ResumeLayout(False)

	End Sub

End Class
