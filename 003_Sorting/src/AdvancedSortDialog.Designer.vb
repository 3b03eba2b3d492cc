<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class AdvancedSortDialog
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
    Friend WithEvents lstUnsortedEmployees As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lstSortedEmployees As System.Windows.Forms.ListBox
    Friend WithEvents chkSimpleSort As System.Windows.Forms.CheckBox
    Friend WithEvents btnSortByID As System.Windows.Forms.RadioButton
    Friend WithEvents GroupAdvancedSort As System.Windows.Forms.GroupBox
    Friend WithEvents btnSort As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSortAscending As System.Windows.Forms.RadioButton
    Friend WithEvents btnSortDescending As System.Windows.Forms.RadioButton
    Friend WithEvents btnSortByLastName As System.Windows.Forms.RadioButton
    Friend WithEvents btnSortByFirstName As System.Windows.Forms.RadioButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lstUnsortedEmployees = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.lstSortedEmployees = New System.Windows.Forms.ListBox
        Me.chkSimpleSort = New System.Windows.Forms.CheckBox
        Me.GroupAdvancedSort = New System.Windows.Forms.GroupBox
        Me.btnSortByID = New System.Windows.Forms.RadioButton
        Me.btnSortByLastName = New System.Windows.Forms.RadioButton
        Me.btnSortByFirstName = New System.Windows.Forms.RadioButton
        Me.btnSort = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnSortAscending = New System.Windows.Forms.RadioButton
        Me.btnSortDescending = New System.Windows.Forms.RadioButton
        Me.GroupAdvancedSort.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstUnsortedEmployees
        '
        Me.lstUnsortedEmployees.ItemHeight = 16
        Me.lstUnsortedEmployees.Location = New System.Drawing.Point(16, 40)
        Me.lstUnsortedEmployees.Name = "lstUnsortedEmployees"
        Me.lstUnsortedEmployees.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstUnsortedEmployees.Size = New System.Drawing.Size(184, 244)
        Me.lstUnsortedEmployees.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(40, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Unsorted Employees"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(296, 296)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        '
        'lstSortedEmployees
        '
        Me.lstSortedEmployees.ItemHeight = 16
        Me.lstSortedEmployees.Location = New System.Drawing.Point(240, 40)
        Me.lstSortedEmployees.Name = "lstSortedEmployees"
        Me.lstSortedEmployees.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstSortedEmployees.Size = New System.Drawing.Size(184, 244)
        Me.lstSortedEmployees.TabIndex = 3
        '
        'chkSimpleSort
        '
        Me.chkSimpleSort.Checked = True
        Me.chkSimpleSort.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSimpleSort.Location = New System.Drawing.Point(16, 336)
        Me.chkSimpleSort.Name = "chkSimpleSort"
        Me.chkSimpleSort.TabIndex = 4
        Me.chkSimpleSort.Text = "Default Sort"
        '
        'GroupAdvancedSort
        '
        Me.GroupAdvancedSort.Controls.Add(Me.GroupBox1)
        Me.GroupAdvancedSort.Controls.Add(Me.btnSortByFirstName)
        Me.GroupAdvancedSort.Controls.Add(Me.btnSortByLastName)
        Me.GroupAdvancedSort.Controls.Add(Me.btnSortByID)
        Me.GroupAdvancedSort.Enabled = False
        Me.GroupAdvancedSort.Location = New System.Drawing.Point(16, 360)
        Me.GroupAdvancedSort.Name = "GroupAdvancedSort"
        Me.GroupAdvancedSort.Size = New System.Drawing.Size(264, 100)
        Me.GroupAdvancedSort.TabIndex = 5
        Me.GroupAdvancedSort.TabStop = False
        Me.GroupAdvancedSort.Text = "Advanced Sort"
        '
        'btnSortByID
        '
        Me.btnSortByID.Checked = True
        Me.btnSortByID.Location = New System.Drawing.Point(8, 16)
        Me.btnSortByID.Name = "btnSortByID"
        Me.btnSortByID.Size = New System.Drawing.Size(144, 24)
        Me.btnSortByID.TabIndex = 0
        Me.btnSortByID.TabStop = True
        Me.btnSortByID.Text = "Sort by ID"
        '
        'btnSortByLastName
        '
        Me.btnSortByLastName.Location = New System.Drawing.Point(8, 40)
        Me.btnSortByLastName.Name = "btnSortByLastName"
        Me.btnSortByLastName.Size = New System.Drawing.Size(144, 24)
        Me.btnSortByLastName.TabIndex = 1
        Me.btnSortByLastName.Text = "Sort by Last Name"
        '
        'btnSortByFirstName
        '
        Me.btnSortByFirstName.Location = New System.Drawing.Point(8, 64)
        Me.btnSortByFirstName.Name = "btnSortByFirstName"
        Me.btnSortByFirstName.Size = New System.Drawing.Size(144, 24)
        Me.btnSortByFirstName.TabIndex = 2
        Me.btnSortByFirstName.Text = "Sort by First Name"
        '
        'btnSort
        '
        Me.btnSort.Location = New System.Drawing.Point(72, 296)
        Me.btnSort.Name = "btnSort"
        Me.btnSort.TabIndex = 6
        Me.btnSort.Text = "Sort"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(272, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Sorted Employees"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnSortDescending)
        Me.GroupBox1.Controls.Add(Me.btnSortAscending)
        Me.GroupBox1.Location = New System.Drawing.Point(136, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(120, 64)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'btnSortAscending
        '
        Me.btnSortAscending.Checked = True
        Me.btnSortAscending.Location = New System.Drawing.Point(8, 8)
        Me.btnSortAscending.Name = "btnSortAscending"
        Me.btnSortAscending.TabIndex = 0
        Me.btnSortAscending.Text = "Ascending"
        '
        'btnSortDescending
        '
        Me.btnSortDescending.Location = New System.Drawing.Point(8, 32)
        Me.btnSortDescending.Name = "btnSortDescending"
        Me.btnSortDescending.TabIndex = 1
        Me.btnSortDescending.Text = "Descending"
        '
        'AdvancedSortDialog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(440, 469)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnSort)
        Me.Controls.Add(Me.GroupAdvancedSort)
        Me.Controls.Add(Me.chkSimpleSort)
        Me.Controls.Add(Me.lstSortedEmployees)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstUnsortedEmployees)
        Me.Name = "AdvancedSortDialog"
        Me.Text = "Advanced Sorting Example"
        Me.GroupAdvancedSort.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
