Public Class KeyValueSortDialog

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	Private UnsortedEmployeeCollection As EmployeeCollection = New EmployeeCollection()

	Private Sub KeyValueSort_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		LoadEmployees(UnsortedEmployeeCollection)
		LoadListBox(UnsortedEmployeeCollection, lstUnsortedEmployees)
	End Sub

	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Each employee's last name is the key of its display line; Array.Sort(keys, values) sorts
	''' the keys and moves every value with its key.
	''' </summary>
	Private Sub btnSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSort.Click
		Dim keys(UnsortedEmployeeCollection.Count - 1) As String
		Dim values(UnsortedEmployeeCollection.Count - 1) As String
		Dim iCount As Integer
		For iCount = 0 To UnsortedEmployeeCollection.Count - 1
			keys(iCount) = CType(UnsortedEmployeeCollection(iCount), Employee).LastName
			values(iCount) = lstUnsortedEmployees.Items(iCount).ToString()
		Next
		Array.Sort(keys, values)
		LoadListBox(values, lstSortedEmployees)
	End Sub

End Class
