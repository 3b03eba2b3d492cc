Imports System
Imports System.Data
Imports System.Xml
Imports System.Collections
Imports System.Windows.Forms
Public Class Utility

#Region "Methods"

	'Loads an Array into a ListBox
	'Requires an Instantiated Array as ary
	'Requires an Instantiated Listbox as lstBox
	Overloads Public Shared Sub LoadListBox(ByRef ary As Array, ByRef lstBox As ListBox)
		If ary Is Nothing Or lstBox Is Nothing Then _
			Throw New ArgumentException("Must Instantiate ary AND lstBox Before Loading")

		'Clear lstBox items to Keep from Duplicating on Consecutive Calls
		lstBox.Items.Clear()

		Dim i As Integer

		For i = 0 To ary.Length - 1
			lstBox.Items.Add(ary(i))
		Next
	End Sub 'LoadListBox


	'Loads an Arraylist into a ListBox
	'Requires an Instantiated Arraylist as aryList
	'Requires an Instantiated Listbox as lstBox
	Overloads Public Shared Sub LoadListBox(ByRef aryList As ArrayList, ByRef lstBox As ListBox)
		If lstBox Is Nothing Or aryList Is Nothing Then _
			Throw New ArgumentException("Must Instantiate aryList AND lstBox Before Loading")

		'Clear lstBox items to Keep from Duplicating on Consecutive Calls
		lstBox.Items.Clear()

		Dim i As Integer

		For i = 0 To aryList.Count - 1
			lstBox.Items.Add(aryList(i))
		Next
	End Sub 'LoadListBox


	'Loads an EmployeeCollection into ListBox
	'Requires an Instantiated EmployeeCollection as empCollection
	'Requires an Instantiated Listbox as lstBox
	Overloads Public Shared Sub LoadListBox(ByRef empCollection As EmployeeCollection, ByRef lstBox As ListBox)
		If empCollection Is Nothing Or lstBox Is Nothing Then _
			Throw New ArgumentException("Must Instantiate empCollection AND lstBox Before Loading")

		'Clear lstBox items to Keep from Duplicating on Consecutive Calls
		lstBox.Items.Clear()

		Dim emp As Employee
		For Each emp In empCollection
			' For example, ID 12, LastName Lee and FirstName Ann show as "12: Lee, Ann".
			lstBox.Items.Add(emp.ID & ": " & emp.LastName & ", " & emp.FirstName)
		Next
	End Sub 'LoadListBox


	'Loads the IDs Located in the 'ID' Nodes into an ArrayList
	'Requires an Instantiated ArrayList as IDList
	'Input XML File Must be Co-Located in the ..bin/Debug Directory
	'On Error Throws an Exception to Handling Control
	Overloads Public Shared Sub LoadEmployees(ByRef IDList As ArrayList)
		Dim objXml As New Xml.XmlDocument()

		' The null check sits outside the Try, so callers get the ArgumentException itself rather
		' than the general read error.
		If IDList Is Nothing Then _
			Throw New ArgumentException("IDList Must Be Instantiated")

		' Clear IDList to Avoid Duplication
		IDList.Clear()

		' The relative path resolves against the current working directory, so the file is looked
		' for one level above it.
		Try
			' Load XML File
			objXml.Load("..\Employees.xml")

			Dim objNodeList As XmlNodeList
			Dim objNode As XmlNode

			'Uses GetElementsByTagName to Locate ALL 'ID' Nodes
			objNodeList = objXml.GetElementsByTagName("ID")

			For Each objNode In objNodeList
				' GetElementsByTagName matches ID elements at any depth, in document order.
				' InnerXml keeps markup, so "A&B" arrives as "A&amp;B".
				IDList.Add(objNode.InnerXml)
			Next
		Catch ex As Exception
			Throw New Exception("Error Reading XML File")
		End Try
	End Sub 'LoadEmployees


	'Loads Employees from a XML into a EmployeeCollection
	'Requires an Instantiated EmployeeCollection as empCollection
	'Input XML File Must be Co-Located in the ..bin/Debug Directory
	'On Error Throws an Exception to Handling Control
	Overloads Public Shared Sub LoadEmployees(ByRef empCollection As EmployeeCollection)
		Dim ds As New DataSet()

		If empCollection Is Nothing Then _
			Throw New ArgumentException("empCollection Must Be Instantiated")

		' Clear empCollection to Avoid Duplication
		empCollection.Clear()

		' A failure partway leaves the earlier rows added.
		Try
			'Read the XMLDocument into the DataSet
			ds.ReadXml("..\Employees.xml")
			Dim dt As DataTable
			dt = ds.Tables("Employee")
			Dim dr As DataRow
			Dim emp As Employee

			For Each dr In dt.Rows
				' Create Each Employee from Rows of the DataTable
				emp = New Employee()
				With emp
					' ToString turns a null ID into "". A null LastName or FirstName fails the
					' String cast, as does a missing Employee table, and all become the general
					' error.
					.ID = dr("ID").ToString()
					.LastName = CType(dr("LastName"), String)
					.FirstName = CType(dr("FirstName"), String)
				End With

				'Add to EmployeeCollection
				empCollection.Add(emp)
			Next
		Catch ex As Exception
			Throw New Exception("Error Reading XML File")
		End Try
	End Sub 'LoadEmployees


#End Region


End Class
