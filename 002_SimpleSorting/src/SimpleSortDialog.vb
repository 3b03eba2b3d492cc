' Reads employee IDs from an XML file, lists them in file order, and on demand shows a sorted copy
' in ascending or case-insensitive descending order. Loading fills the left list and selects every
' entry. Each sort button reloads the IDs from the file into a second list, sorts it and rebinds
' the right list to it.
Option Strict On
Option Explicit On 

Imports System.Collections.CaseInsensitiveComparer
Imports System.Xml

Public Class SimpleSortDialog

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Class Variables "

    Dim EmployeeIdListUnsorted As New ArrayList
    Dim EmployeeIdListSorted As New ArrayList
    Dim boolLoading As Boolean = False

#End Region

#Region " Form Framework Procedures "

    Private Sub SimpleSort_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intCtr As Integer

        boolLoading = True

        LoadEmployeeIds(EmployeeIdListUnsorted)
        lstEmployeesUnsorted.DataSource = EmployeeIdListUnsorted

        ' Selecting every entry makes the sort buttons sort the whole list until the user changes
        ' the selection.
        For intCtr = 0 To lstEmployeesUnsorted.Items.Count - 1
            lstEmployeesUnsorted.SetSelected(intCtr, True)
        Next

        boolLoading = False
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSort.Click
        ' LoadEmployeeIds appends, so the list is cleared first to avoid doubling the IDs on
        ' repeated clicks.
        EmployeeIdListSorted.Clear()
        LoadEmployeeIds(EmployeeIdListSorted)

        If lstEmployeesUnsorted.SelectedItems.Count = lstEmployeesUnsorted.Items.Count Then
            EmployeeIdListSorted.Sort()
        Else
            ' Only the count of selected entries is used: with 5 IDs and 2 selected, positions 0
            ' and 1 are sorted and the other 3 stay in file order. Nothing selects the default
            ' comparer.
            EmployeeIdListSorted.Sort(0, lstEmployeesUnsorted.SelectedItems.Count, Nothing)

        End If

        ' The list is the same ArrayList instance each time, so the binding is cleared first to
        ' force the list box to show the new order.
        lstEmployeesSorted.DataSource = Nothing
        lstEmployeesSorted.DataSource = EmployeeIdListSorted
        lstEmployeesSorted.DisplayMember = "ID"

    End Sub

    Private Sub btnReverseSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReverseSort.Click
        Dim myReverser As New mySortReverserClass

        EmployeeIdListSorted.Clear()
        LoadEmployeeIds(EmployeeIdListSorted)

        If lstEmployeesUnsorted.SelectedItems.Count = lstEmployeesUnsorted.Items.Count Then
            EmployeeIdListSorted.Sort(myReverser)
        Else
            EmployeeIdListSorted.Sort(0, lstEmployeesUnsorted.SelectedItems.Count, myReverser)
        End If

        lstEmployeesSorted.DataSource = Nothing
        lstEmployeesSorted.DataSource = EmployeeIdListSorted
        lstEmployeesSorted.DisplayMember = "ID"
    End Sub

    Private Sub lstEmployeesUnsorted_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstEmployeesUnsorted.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The path is relative to the working directory. InnerXml keeps markup, so an ID containing
    ''' &amp; is added as &amp;amp;.
    ''' </summary>
    Private Sub LoadEmployeeIds(ByRef IDList As ArrayList)
        Dim xdocEmployee As New XmlDocument
        Dim xlistIDs As XmlNodeList

        ' With no resolver, external DTDs and entities are not fetched while loading.
        xdocEmployee.XmlResolver = Nothing
        xdocEmployee.Load("..\Employees.xml")

        xlistIDs = xdocEmployee.GetElementsByTagName("ID")

        For Each xnodeID As XmlNode In xlistIDs
            IDList.Add(xnodeID.InnerXml)
        Next

    End Sub

#End Region

#Region " Support Classes " 

    Public Class mySortReverserClass
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

            Dim sortReverser As New CaseInsensitiveComparer

            ' Swapping the arguments gives descending order, still ignoring case.
            Return sortReverser.Compare(y, x)

        End Function
    End Class

#End Region

End Class
