<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class SimpleSortingTests

    ''' <summary>
    ''' The program reads "..\Employees.xml" and is started from src/bin, so the tests run there too.
    ''' </summary>
    Public Sub New()
        ' CurrentDirectory is process-wide, which is why the assembly turns off parallel test
        ' runs.
        Environment.CurrentDirectory = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "bin")
    End Sub

    Private Shared Function Items(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of String)().ToArray()
    End Function

    Private Shared Function OpenDialog() As SimpleSortDialog
        Dim dialog As New SimpleSortDialog
        ' Show, unlike ShowDialog, returns at once, after Load has run.
        dialog.Show()
        Return dialog
    End Function

    <Fact>
    Public Sub StartShowsMainWindowAndExitEndsIt()
        ' Main.Main blocks in the message loop until its window closes, so the checks run from
        ' WhenShown's timer and must end with Exit, or this call never returns.
        WhenShown(Of Global.SimpleSorting.Main)(AddressOf Global.SimpleSorting.Main.Main,
            Sub(main)
                Assert.Equal("Simple Sorting", main.btnSimpleSorting.Text)
                Assert.Equal("File", main.Menu.MenuItems(0).Text)
                main.mnuItemExit.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheAboutBoxAndOkClosesIt()
        Dim shown As AboutBox = Nothing
        Using main As New Global.SimpleSorting.Main
            WhenShown(Of AboutBox)(AddressOf main.mnuItemAbout.PerformClick,
                Sub(about)
                    shown = about
                    about.btnOK.PerformClick()
                End Sub)
        End Using
        ' By the time the modal call returns, OK has hidden the box.
        Assert.False(shown.Visible)
    End Sub

    <Fact>
    Public Sub SimpleSortingLoadsTheIdsAllSelectedAndCloses()
        Dim unsorted As String() = Nothing
        Dim selected As Integer
        Using main As New Global.SimpleSorting.Main
            main.Show()
            WhenShown(Of SimpleSortDialog)(AddressOf main.btnSimpleSorting.PerformClick,
                Sub(dialog)
                    unsorted = Items(dialog.lstEmployeesUnsorted)
                    selected = dialog.lstEmployeesUnsorted.SelectedItems.Count
                    dialog.btnClose.PerformClick()
                End Sub)
        End Using
        ' This is file order with mixed case, and every entry starts selected.
        Assert.Equal({"E310", "A220", "e105", "a017", "C042", "b131", "D408", "c276"}, unsorted)
        Assert.Equal(8, selected)
    End Sub

    <Fact>
    Public Sub SortShowsTheIdsInOrder()
        Using dialog As SimpleSortDialog = OpenDialog()
            dialog.btnSort.PerformClick()
            ' Letters compare without regard to case, so a017 precedes A220 and C042 precedes c276
            ' by their digits.
            Assert.Equal({"a017", "A220", "b131", "C042", "c276", "D408", "e105", "E310"},
                         Items(dialog.lstEmployeesSorted))
        End Using
    End Sub

    <Fact>
    Public Sub ReverseSortShowsTheIdsInReverseCaseInsensitiveOrder()
        Using dialog As SimpleSortDialog = OpenDialog()
            dialog.btnReverseSort.PerformClick()
            ' This is exactly the ascending order reversed, so entries that differ only in case
            ' stay apart by their digits.
            Assert.Equal({"E310", "e105", "D408", "c276", "C042", "b131", "A220", "a017"},
                         Items(dialog.lstEmployeesSorted))
        End Using
    End Sub

    <Fact>
    Public Sub PartialSelectionSortsTheFirstNEntriesInFileOrder()
        Using dialog As SimpleSortDialog = OpenDialog()
            dialog.lstEmployeesUnsorted.ClearSelected()
            ' Only the number of selected entries counts, not which ones: with three selected, the
            ' first three file entries E310, A220, e105 reverse-sort to E310, e105, A220, and the
            ' other five keep file order.
            dialog.lstEmployeesUnsorted.SetSelected(5, True)
            dialog.lstEmployeesUnsorted.SetSelected(6, True)
            dialog.lstEmployeesUnsorted.SetSelected(7, True)
            dialog.btnReverseSort.PerformClick()
            Assert.Equal({"E310", "e105", "A220", "a017", "C042", "b131", "D408", "c276"},
                         Items(dialog.lstEmployeesSorted))
        End Using
    End Sub

    <Fact>
    Public Sub ReverserIgnoresCase()
        Dim reverser As New SimpleSortDialog.mySortReverserClass
        ' In reverse order "b" comes before "A", so the result is negative; a difference in case
        ' alone gives 0.
        Assert.True(reverser.Compare("b", "A") < 0)
        Assert.Equal(0, reverser.Compare("abc", "ABC"))
    End Sub

End Class
