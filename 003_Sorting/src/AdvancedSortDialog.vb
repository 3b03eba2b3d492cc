' Loads employees into the left list box, selects every entry, and on each Sort click re-sorts a
' freshly loaded copy into the right list box. The simple option calls the collection's own Sort.
' Otherwise a CustomEmployeeSort is built from the ID, last-name or first-name choice and the
' ascending or descending choice, and passed to Sort. That comparer casts both arguments to
' Employee and compares one string field ordinally. Utility.LoadListBox then copies the result
' into lstSortedEmployees.
Option Strict On
Option Explicit On 
Public Class AdvancedSortDialog
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Filled once at load to feed the left list box; nothing here reorders it.
    ''' </summary>
    Private UnsortedEmployeeCollection As New EmployeeCollection
    ''' <summary>
    ''' Cleared and reloaded on every Sort click, so each sort starts from the loaded order and not
    ''' from the previous result.
    ''' </summary>
    Private SortedEmployeeCollection As New EmployeeCollection
    Private boolLoading As Boolean = False

    Private Sub AdvancedSortDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        boolLoading = True
        Utility.LoadEmployees(UnsortedEmployeeCollection)
        Utility.LoadListBox(UnsortedEmployeeCollection, Me.lstUnsortedEmployees)
        Dim intCount As Integer
        ' Selecting every item makes the selected count equal the item count, so the Sort button
        ' sorts the whole collection until the user deselects something.
        For intCount = 0 To Me.lstUnsortedEmployees.Items.Count - 1
            Me.lstUnsortedEmployees.SetSelected(intCount, True)
        Next
        boolLoading = False
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub lstUnsortedEmployees_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstUnsortedEmployees.SelectedIndexChanged

    End Sub

    Private Sub chkSimpleSort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSimpleSort.CheckedChanged
        ' A simple sort ignores the field and direction choices, so their group is disabled while
        ' this box is checked.
        If Me.chkSimpleSort.Checked Then
            Me.GroupAdvancedSort.Enabled = False
        Else
            Me.GroupAdvancedSort.Enabled = True
        End If
    End Sub

    Private Sub btnSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSort.Click
        Me.SortedEmployeeCollection.Clear()
        Me.lstSortedEmployees.Items.Clear()
        Utility.LoadEmployees(SortedEmployeeCollection)
        Dim UseSort As CustomEmployeeSort
        If Me.chkSimpleSort.Checked Then
            ' With every item selected the whole collection is sorted. Otherwise only a range
            ' starting at index 0 is sorted, and its length is the number of selected items. For
            ' example, with 3 of 10 selected, positions 0 to 2 are sorted and 3 to 9 stay in
            ' loaded order, whichever 3 were picked.
            If Me.lstUnsortedEmployees.SelectedItems.Count = lstUnsortedEmployees.Items.Count Then
                Me.SortedEmployeeCollection.Sort()
            Else
                Me.SortedEmployeeCollection.Sort(0, Me.lstUnsortedEmployees.SelectedItems.Count, Nothing)
            End If
            Utility.LoadListBox(SortedEmployeeCollection, Me.lstSortedEmployees)
        Else
            ' ID takes priority if checked, then last name, and any other state falls to first
            ' name. If Ascending is unchecked, the order is descending.
            If Me.btnSortByID.Checked Then
                If Me.btnSortAscending.Checked Then
                    UseSort = New CustomEmployeeSort(CustomEmployeeSort.SortPossibilities.IDAscending)
                Else
                    UseSort = New CustomEmployeeSort(CustomEmployeeSort.SortPossibilities.IDDescending)
                End If
            ElseIf Me.btnSortByLastName.Checked Then
                If Me.btnSortAscending.Checked Then
                    UseSort = New CustomEmployeeSort(CustomEmployeeSort.SortPossibilities.LastNameAscending)
                Else
                    UseSort = New CustomEmployeeSort(CustomEmployeeSort.SortPossibilities.LastNameDescending)
                End If
            Else
                If Me.btnSortAscending.Checked Then
                    UseSort = New CustomEmployeeSort(CustomEmployeeSort.SortPossibilities.FirstNameAscending)
                Else
                    UseSort = New CustomEmployeeSort(CustomEmployeeSort.SortPossibilities.FirstNameDescending)
                End If
            End If
            ' Applies the same whole-or-leading-range rule as the simple branch, but orders by
            ' UseSort.
            If Me.lstUnsortedEmployees.SelectedItems.Count = lstUnsortedEmployees.Items.Count Then
                Me.SortedEmployeeCollection.Sort(UseSort)
            Else
                Me.SortedEmployeeCollection.Sort(0, Me.lstUnsortedEmployees.SelectedItems.Count, UseSort)
            End If
            Utility.LoadListBox(SortedEmployeeCollection, Me.lstSortedEmployees)
        End If
    End Sub
End Class

''' <summary>
''' Orders two Employee objects by one string field chosen by SortDirection; a negative result
''' places x before y.
''' </summary>
Public Class CustomEmployeeSort
    Implements System.Collections.IComparer
#Region " Sort Properties "

    Enum SortPossibilities
        IDAscending
        IDDescending
        LastNameAscending
        LastNameDescending
        FirstNameAscending
        FirstNameDescending
    End Enum

    Private _SortDirection As SortPossibilities

    ''' <summary>
    ''' Can be set after construction to reuse one comparer for a different ordering.
    ''' </summary>
    Public Property SortDirection() As SortPossibilities
        Get
            Return _SortDirection
        End Get
        Set(ByVal Value As SortPossibilities)
            _SortDirection = Value
        End Set
    End Property
    Public Sub New(ByVal UseSort As SortPossibilities)
        Me._SortDirection = UseSort
    End Sub

#End Region

#Region " Sort Implementation Members "

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        ' Both type tests are always evaluated. An argument that is Nothing or not an Employee
        ' fails its test and raises ArgumentException.
        If Not (TypeOf x Is Employee And TypeOf y Is Employee) Then
            Throw New ArgumentException("Both x & y Must Be of Type Employee")
        End If

        ' A SortDirection value outside the enum matches no case, so the function returns 0 and
        ' treats the pair as equal. Ordinal order puts "Zed" before "adam" because uppercase
        ' letters have lower code values.
        Select Case Me._SortDirection
            Case SortPossibilities.IDAscending
                ' Each case compares the two strings ordinally, as < does under Option Compare
                ' Binary; the descending cases swap them.
                Return String.CompareOrdinal(CType(x, Employee).ID, CType(y, Employee).ID)

            Case SortPossibilities.IDDescending
                Return String.CompareOrdinal(CType(y, Employee).ID, CType(x, Employee).ID)

            Case SortPossibilities.LastNameAscending
                Return String.CompareOrdinal(CType(x, Employee).LastName, CType(y, Employee).LastName)

            Case SortPossibilities.LastNameDescending
                Return String.CompareOrdinal(CType(y, Employee).LastName, CType(x, Employee).LastName)

            Case SortPossibilities.FirstNameAscending
                Return String.CompareOrdinal(CType(x, Employee).FirstName, CType(y, Employee).FirstName)

            Case SortPossibilities.FirstNameDescending
                Return String.CompareOrdinal(CType(y, Employee).FirstName, CType(x, Employee).FirstName)

        End Select
    End Function
#End Region
End Class
