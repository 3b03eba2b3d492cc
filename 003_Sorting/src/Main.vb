' Main form acting as a launcher: three buttons each open a separate sorting dialog modally, while
' two buttons run demos inline. One demo fills an ArrayList with random Guids and times a single
' default Sort. The other builds objects that cannot be compared and shows the exception that the
' sort raises. Each handler works only on its own local objects, so no state passes between
' clicks.
Option Strict On
Imports System.Collections
Public Class Main

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

	End Sub

	Private Sub mnuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemExit.Click
		Me.Close()
	End Sub

	Private Sub mnuItemAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItemAbout.Click
		' Each click creates a new dialog, and ShowDialog blocks until it closes, so nothing from
		' an earlier dialog is reused.
		Dim oAbout As AboutBox = New AboutBox()
		oAbout.ShowDialog()
	End Sub

	Private Sub btnSimpleSorting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSimpleSorting.Click
		Dim oSimpleSort As SimpleSortDialog = New SimpleSortDialog()
		oSimpleSort.ShowDialog()
	End Sub

	Private Sub btnAdvancedSorting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdvancedSorting.Click
		Dim oAdvancedSortDialog As AdvancedSortDialog = New AdvancedSortDialog
		oAdvancedSortDialog.ShowDialog()
	End Sub

	Private Sub btnKeyValueSorting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyValueSorting.Click
		Dim myKeyValueDialog As KeyValueSortDialog = New KeyValueSortDialog
		myKeyValueDialog.ShowDialog()
	End Sub

	Private Sub btnQuicksortTiming_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuicksortTiming.Click
		' Guid implements IComparable, so the default Sort can order these values without a custom
		' comparer.
		Dim myList As ArrayList = New ArrayList()
		Dim numPnts As Integer
		Dim StartTime As DateTime
		Dim Duration As Double
		Dim myGuid As Guid
		'first lets add a lot of stuff
		For numPnts = 0 To 500000
			myGuid = Guid.NewGuid()
			myList.Add(myGuid)
		Next
		' The start time is taken after the list is filled, so only the Sort call is timed.
		StartTime = Now
		myList.Sort()
		' A tick is 100 nanoseconds, so dividing by TicksPerSecond (10,000,000) gives seconds;
		' 25,000,000 ticks is 2.5 seconds.
		Duration = (Now.Ticks - StartTime.Ticks) / TimeSpan.TicksPerSecond
		MessageBox.Show("Sort Time for (500,000 guids) = " & Duration.ToString() & " seconds", "QuickSort Performance")
	End Sub

	Private Sub btnBadSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBadSort.Click
		Dim myList As ArrayList = New ArrayList()
		Dim numPnts As Integer
		Dim myGuid As Guid
		Dim myUnsortable As Unsortable
		Try
			' Unsortable implements no IComparable, so the default comparer cannot compare two of
			' these and Sort throws, which sends control to the Catch.
			For numPnts = 0 To 10
				myUnsortable = New Unsortable()
				myUnsortable.myVar1 = myGuid.ToString
				myUnsortable.myVar2 = myGuid.ToString
				myList.Add(myUnsortable)
			Next
			myList.Sort()
		Catch ex As Exception
			MessageBox.Show(ex.Message & ": " & ex.Source & ": " & ex.InnerException.ToString())
		End Try
	End Sub
End Class
