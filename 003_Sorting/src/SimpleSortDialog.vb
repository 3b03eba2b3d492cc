Imports System.Collections
Public Class SimpleSortDialog

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	Private UnsortedEmployeeArray As ArrayList = New ArrayList()
	Private SortedEmployeeArray As ArrayList = New ArrayList()
	''' <summary>
	''' Set while this code changes the selection itself, so the handler below ignores those events.
	''' </summary>
	Private boolLoading As Boolean = False
	Private Sub SimpleSort_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		boolLoading = True
		LoadEmployees(UnsortedEmployeeArray)
		LoadListBox(UnsortedEmployeeArray, lstUnsortedEmployees)
		Dim iCount As Integer
		' Every name starts selected, so Sort orders the whole list by default.
		For iCount = 0 To lstUnsortedEmployees.Items.Count - 1
			lstUnsortedEmployees.SetSelected(iCount, True)
		Next
		boolLoading = False
	End Sub

	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.Close()
	End Sub

	Private Sub btnSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSort.Click
		LoadEmployees(SortedEmployeeArray)
		' With a partial selection, only the first N entries in load order are sorted, N being the
		' selection count, whichever names were picked.
		If lstUnsortedEmployees.SelectedItems.Count = lstUnsortedEmployees.Items.Count Then
			SortedEmployeeArray.Sort()
		Else
			' Nothing makes the range sort use each element's own IComparable order.
			SortedEmployeeArray.Sort(0, lstUnsortedEmployees.SelectedItems.Count, Nothing)
		End If
		LoadListBox(SortedEmployeeArray, lstSortedEmployees)
	End Sub

	Public Class mySortReverserClass
		Implements IComparer
		''' <summary>
		''' Swapping x and y inverts the case-insensitive order: "adams" against "Baker" gives a
		''' positive result, so Baker comes first.
		''' </summary>
		Public Function Compare(ByVal x As Object, ByVal y As Object) As System.Int32 Implements System.Collections.IComparer.Compare
			Dim myFunc As CaseInsensitiveComparer = New CaseInsensitiveComparer
			Return myFunc.Compare(y, x)
		End Function
	End Class

	Private Sub btnReverseSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReverseSort.Click
		Dim myReverseClass As mySortReverserClass = New mySortReverserClass
		LoadEmployees(SortedEmployeeArray)
		If lstUnsortedEmployees.SelectedItems.Count = lstUnsortedEmployees.Items.Count Then
			SortedEmployeeArray.Sort(myReverseClass)
		Else
			SortedEmployeeArray.Sort(0, lstUnsortedEmployees.SelectedItems.Count, myReverseClass)
		End If
		LoadListBox(SortedEmployeeArray, lstSortedEmployees)
	End Sub

	Private Sub lstUnsortedEmployees_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstUnsortedEmployees.SelectedIndexChanged
		'Ya know, this does not work the way I intended as you can still unselect any item
		'in any order, but I beleive the onus is on the developer to deal with the selectedItems Keyword
		If boolLoading Then
			Return
		End If
		boolLoading = True
		Dim iCount As Integer
		' Selecting everything up to SelectedIndex keeps the selection a prefix from index 0; with
		' nothing selected SelectedIndex is -1 and nothing runs.
		For iCount = 0 To lstUnsortedEmployees.SelectedIndex
			lstUnsortedEmployees.SetSelected(iCount, True)
		Next
		boolLoading = False
	End Sub

End Class
