<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class SortingTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own Main, which Dispose
    ''' releases.
    ''' </summary>
    Private ReadOnly main As New Global.Sorting.Main

    ''' <summary>
    ''' The program reads "..\Employees.xml" and is started from src/bin, so the tests run there too.
    ''' </summary>
    Public Sub New()
        ' The directory is set before any form loads employees from the relative path.
        Environment.CurrentDirectory = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "bin")
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
    End Sub

    Private Shared Function Items(ByVal list As ListBox) As String()
        ' ToString turns any item type into its display text.
        Return list.Items.Cast(Of Object)().Select(Function(item) item.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub StartShowsMainWindowAndExitEndsIt()
        ' This starts a second Main through the program's entry point, and Exit must close it for
        ' WhenShown to return.
        WhenShown(Of Global.Sorting.Main)(AddressOf Global.Sorting.Main.Main,
            Sub(started)
                Assert.Equal(5, started.Controls.OfType(Of Button)().Count())
                Assert.Equal("File", started.Menu.MenuItems(0).Text)
                started.mnuItemExit.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheAboutBoxAndOkClosesIt()
        Dim shown As AboutBox = Nothing
        WhenShown(Of AboutBox)(AddressOf main.mnuItemAbout.PerformClick,
            Sub(about)
                shown = about
                about.btnOK.PerformClick()
            End Sub)
        Assert.False(shown.Visible)
    End Sub

    <Fact>
    Public Sub SimpleSortingLoadsAllSelectedSortsAndCloses()
        Dim selected As Integer
        Dim sorted As String() = Nothing
        WhenShown(Of SimpleSortDialog)(AddressOf main.btnSimpleSorting.PerformClick,
            Sub(dialog)
                ' This is read before sorting, while all eight entries are still selected.
                selected = dialog.lstUnsortedEmployees.SelectedItems.Count
                dialog.btnSort.PerformClick()
                sorted = Items(dialog.lstSortedEmployees)
                dialog.btnClose.PerformClick()
            End Sub)
        Assert.Equal(8, selected)
        Assert.Equal({"a017", "A220", "b131", "C042", "c276", "D408", "e105", "E310"}, sorted)
    End Sub

    <Fact>
    Public Sub SimpleSortingKeepsThePrefixAndReverseSortsTheFirstN()
        Using dialog As New SimpleSortDialog
            dialog.Show()
            dialog.lstUnsortedEmployees.ClearSelected()
            ' Selecting only index 2 is expected to leave three entries selected: the ones up to
            ' and including it.
            dialog.lstUnsortedEmployees.SetSelected(2, True)
            Assert.Equal(3, dialog.lstUnsortedEmployees.SelectedItems.Count)
            ' Reverse-sorting the first three file entries E310, A220, e105 gives E310, e105,
            ' A220, and the rest keep file order.
            dialog.btnReverseSort.PerformClick()
            Assert.Equal({"E310", "e105", "A220", "a017", "C042", "b131", "D408", "c276"},
                         Items(dialog.lstSortedEmployees))
        End Using
    End Sub

    <Fact>
    Public Sub KeyValueSortingOrdersEmployeesByLastName()
        Dim sorted As String() = Nothing
        WhenShown(Of KeyValueSortDialog)(AddressOf main.btnKeyValueSorting.PerformClick,
            Sub(dialog)
                dialog.btnSort.PerformClick()
                sorted = Items(dialog.lstSortedEmployees)
                dialog.btnClose.PerformClick()
            End Sub)
        ' Each line reads ID: last name, first name, in last-name order from Adams to Young; de
        ' Vries and van Dyke fall among the capitalised names by their letters.
        Assert.Equal({"D408: Adams, Hana", "A220: Baker, Chris", "e105: de Vries, Anna", "C042: Garcia, Eve",
                      "b131: Lee, Frank", "E310: Miller, Dana", "a017: van Dyke, Ben", "c276: Young, Gus"}, sorted)
    End Sub

    <Fact>
    Public Sub AdvancedSortingDefaultSortOrdersByTheEmployeesOwnComparison()
        Dim sorted As String() = Nothing
        WhenShown(Of AdvancedSortDialog)(AddressOf main.btnAdvancedSorting.PerformClick,
            Sub(dialog)
                dialog.btnSort.PerformClick()
                sorted = Items(dialog.lstSortedEmployees)
                dialog.btnClose.PerformClick()
            End Sub)
        ' This is Employee.CompareTo order, String.Compare on the ID: a017 comes before A220
        ' because the letters tie without case and 0 precedes 2.
        Assert.Equal({"a017: van Dyke, Ben", "A220: Baker, Chris", "b131: Lee, Frank", "C042: Garcia, Eve",
                      "c276: Young, Gus", "D408: Adams, Hana", "e105: de Vries, Anna", "E310: Miller, Dana"}, sorted)
    End Sub

    ''' <summary>
    ''' Unlike the default sort, these orders put every upper-case start before every lower-case
    ''' one: by ID, E310 comes before a017, and by last name, de Vries and van Dyke come after
    ''' Young. The descending rows are the ascending ones reversed.
    ''' </summary>
    <Theory>
    <InlineData("btnSortByID", True, "A220 C042 D408 E310 a017 b131 c276 e105")>
    <InlineData("btnSortByID", False, "e105 c276 b131 a017 E310 D408 C042 A220")>
    <InlineData("btnSortByLastName", True, "D408 A220 C042 b131 E310 c276 e105 a017")>
    <InlineData("btnSortByLastName", False, "a017 e105 c276 E310 b131 C042 A220 D408")>
    <InlineData("btnSortByFirstName", True, "e105 a017 A220 E310 C042 b131 c276 D408")>
    <InlineData("btnSortByFirstName", False, "D408 c276 b131 C042 E310 A220 a017 e105")>
    Public Sub AdvancedSortSortsByTheChosenFieldAndDirection(ByVal field As String, ByVal ascending As Boolean, ByVal ids As String)
        Using dialog As New AdvancedSortDialog
            dialog.Show()
            ' Unchecking simple sort is what enables the group of field and direction choices.
            dialog.chkSimpleSort.Checked = False
            Assert.True(dialog.GroupAdvancedSort.Enabled)
            ' Controls(field) finds the radio button by its Name.
            CType(dialog.GroupAdvancedSort.Controls(field), RadioButton).Checked = True
            dialog.btnSortDescending.Checked = Not ascending
            dialog.btnSort.PerformClick()
            ' Only the ID before the colon is compared.
            Assert.Equal(ids.Split(" "c), Items(dialog.lstSortedEmployees).Select(Function(line) line.Split(":"c)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub AdvancedSortSortsOnlyTheFirstNWhenPartlySelected()
        Using dialog As New AdvancedSortDialog
            dialog.Show()
            dialog.lstUnsortedEmployees.ClearSelected()
            dialog.lstUnsortedEmployees.SetSelected(1, True)
            dialog.lstUnsortedEmployees.SetSelected(2, True)
            dialog.lstUnsortedEmployees.SetSelected(3, True)
            dialog.chkSimpleSort.Checked = False
            ' With three entries selected, the first three file entries E310, A220, e105 sort by
            ' ID, upper case first, to A220, E310, e105, and the other five keep file order.
            dialog.btnSort.PerformClick()
            Assert.Equal({"A220", "E310", "e105", "a017", "C042", "b131", "D408", "c276"},
                         Items(dialog.lstSortedEmployees).Select(Function(line) line.Split(":"c)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub QuickSortTimingShowsTheTime()
        Dim caption As String = Nothing
        ' Of Form matches any form, but Main was opened earlier, so the newest visible form is the
        ' window this button opens.
        WhenShown(Of Form)(AddressOf main.btnQuicksortTiming.PerformClick,
            Sub(box)
                caption = box.Text
                box.Close()
            End Sub)
        Assert.Equal("QuickSort Performance", caption)
    End Sub

    <Fact>
    Public Sub SortingInvalidTypesFailsWithTheComparisonErrorInside()
        Dim list As New ArrayList From {New Unsortable(), New Unsortable()}
        ' This first pins the framework's behaviour: ArrayList.Sort reports a failed comparison as
        ' an InvalidOperationException with the ArgumentException inside.
        Dim failure As InvalidOperationException = Assert.Throws(Of InvalidOperationException)(Sub() list.Sort())
        Assert.IsType(Of ArgumentException)(failure.InnerException)
        Dim shown As Form = Nothing
        WhenShown(Of Form)(AddressOf main.btnBadSort.PerformClick,
            Sub(box)
                shown = box
                box.Close()
            End Sub)
        Assert.NotNull(shown)
        ' The form acted on must be a new one, not Main itself.
        Assert.NotSame(main, shown)
    End Sub

    <Fact>
    Public Sub CustomEmployeeSortRejectsWhatIsNotAnEmployee()
        Dim sorter As New CustomEmployeeSort(CustomEmployeeSort.SortPossibilities.IDAscending)
        ' Compare takes Object, so a String or Nothing in either place must raise
        ' ArgumentException.
        Assert.Throws(Of ArgumentException)(Function() sorter.Compare(New Employee(), "E310"))
        Assert.Throws(Of ArgumentException)(Function() sorter.Compare(Nothing, New Employee()))
    End Sub

    <Fact>
    Public Sub UtilityRejectsMissingArgumentsAndAMissingFile()
        Dim list As New ListBox
        ' Each cast picks a different overload, so the Nothing check of every overload is covered.
        Assert.Throws(Of ArgumentException)(Sub() Utility.LoadListBox(CType(Nothing, Array), list))
        Assert.Throws(Of ArgumentException)(Sub() Utility.LoadListBox(CType(Nothing, ArrayList), list))
        Assert.Throws(Of ArgumentException)(Sub() Utility.LoadListBox(CType(Nothing, EmployeeCollection), list))
        Assert.Throws(Of ArgumentException)(Sub() Utility.LoadEmployees(CType(Nothing, ArrayList)))
        Assert.Throws(Of ArgumentException)(Sub() Utility.LoadEmployees(CType(Nothing, EmployeeCollection)))
        ' From the temp folder, the relative path to Employees.xml is expected to reach no file;
        ' the next test's constructor sets the directory back.
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        Dim missing As Exception = Assert.Throws(Of Exception)(Sub() Utility.LoadEmployees(New ArrayList))
        ' The read failure surfaces as a plain Exception with this message.
        Assert.Equal("Error Reading XML File", missing.Message)
        Assert.Throws(Of Exception)(Sub() Utility.LoadEmployees(New EmployeeCollection))
    End Sub

End Class
