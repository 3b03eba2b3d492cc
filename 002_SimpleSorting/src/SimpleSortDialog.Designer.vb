Partial Class SimpleSortDialog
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
    Friend WithEvents lstEmployeesUnsorted As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSort As System.Windows.Forms.Button
    Friend WithEvents lstEmployeesSorted As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnReverseSort As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lstEmployeesUnsorted = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSort = New System.Windows.Forms.Button
        Me.lstEmployeesSorted = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnReverseSort = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lstEmployeesUnsorted
        '
        Me.lstEmployeesUnsorted.ItemHeight = 16
        Me.lstEmployeesUnsorted.Location = New System.Drawing.Point(13, 32)
        Me.lstEmployeesUnsorted.Name = "lstEmployeesUnsorted"
        Me.lstEmployeesUnsorted.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstEmployeesUnsorted.Size = New System.Drawing.Size(176, 260)
        Me.lstEmployeesUnsorted.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(61, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Employees"
        '
        'btnSort
        '
        Me.btnSort.Location = New System.Drawing.Point(64, 296)
        Me.btnSort.Name = "btnSort"
        Me.btnSort.TabIndex = 2
        Me.btnSort.Text = "Sort"
        '
        'lstEmployeesSorted
        '
        Me.lstEmployeesSorted.ItemHeight = 16
        Me.lstEmployeesSorted.Location = New System.Drawing.Point(229, 32)
        Me.lstEmployeesSorted.Name = "lstEmployeesSorted"
        Me.lstEmployeesSorted.Size = New System.Drawing.Size(176, 260)
        Me.lstEmployeesSorted.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(267, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Sorted Results"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(280, 296)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        '
        'btnReverseSort
        '
        Me.btnReverseSort.Location = New System.Drawing.Point(53, 336)
        Me.btnReverseSort.Name = "btnReverseSort"
        Me.btnReverseSort.Size = New System.Drawing.Size(96, 23)
        Me.btnReverseSort.TabIndex = 6
        Me.btnReverseSort.Text = "Reverse Sort"
        '
        'SimpleSortDialog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(424, 373)
        Me.Controls.Add(Me.btnReverseSort)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lstEmployeesSorted)
        Me.Controls.Add(Me.btnSort)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstEmployeesUnsorted)
        Me.Name = "SimpleSortDialog"
        Me.Text = "Simple Sorting Example"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
