Partial Class KeyValueSortDialog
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
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents btnSort As System.Windows.Forms.Button
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents btnClose As System.Windows.Forms.Button
	Friend WithEvents lstUnsortedEmployees As System.Windows.Forms.ListBox
	Friend WithEvents lstSortedEmployees As System.Windows.Forms.ListBox
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lstUnsortedEmployees = New System.Windows.Forms.ListBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.btnSort = New System.Windows.Forms.Button()
		Me.lstSortedEmployees = New System.Windows.Forms.ListBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.btnClose = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'lstUnsortedEmployees
		'
		Me.lstUnsortedEmployees.ItemHeight = 16
		Me.lstUnsortedEmployees.Location = New System.Drawing.Point(13, 32)
		Me.lstUnsortedEmployees.Name = "lstUnsortedEmployees"
		Me.lstUnsortedEmployees.Size = New System.Drawing.Size(176, 260)
		Me.lstUnsortedEmployees.TabIndex = 0
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(32, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(139, 16)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "Unsorted Employees"
		'
		'btnSort
		'
		Me.btnSort.Location = New System.Drawing.Point(64, 296)
		Me.btnSort.Name = "btnSort"
		Me.btnSort.TabIndex = 2
		Me.btnSort.Text = "Sort"
		'
		'lstSortedEmployees
		'
		Me.lstSortedEmployees.ItemHeight = 16
		Me.lstSortedEmployees.Location = New System.Drawing.Point(229, 32)
		Me.lstSortedEmployees.Name = "lstSortedEmployees"
		Me.lstSortedEmployees.Size = New System.Drawing.Size(176, 260)
		Me.lstSortedEmployees.TabIndex = 3
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(240, 8)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(155, 16)
		Me.Label2.TabIndex = 4
		Me.Label2.Text = "Sorted by Last Name"
		'
		'btnClose
		'
		Me.btnClose.Location = New System.Drawing.Point(280, 296)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.TabIndex = 5
		Me.btnClose.Text = "Close"
		'
		'KeyValueSortDialog
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
		Me.ClientSize = New System.Drawing.Size(424, 333)
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.lstSortedEmployees)
		Me.Controls.Add(Me.btnSort)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.lstUnsortedEmployees)
		Me.Name = "KeyValueSortDialog"
		Me.Text = "Key-Value Pair Sorting Example"
		Me.ResumeLayout(False)

	End Sub

End Class
