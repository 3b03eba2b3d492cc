''' <summary>
''' Opens a modal form through the program's own call and acts on it once its message loop runs.
''' </summary>
Friend Module WhenShownModule

    ''' <summary>
    ''' Calls open, which shows a form of type T and blocks until it closes, and runs act on the
    ''' newest visible form of that type from inside its message loop. A failure in act closes the
    ''' form and is thrown here.
    ''' </summary>
    Friend Sub WhenShown(Of T As Form)(ByVal open As Action, ByVal act As Action(Of T))
        Dim failure As Exception = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    Dim shown As T = Application.OpenForms.OfType(Of T)().LastOrDefault(Function(f) f.Visible)
                    If shown Is Nothing Then Return
                    timer.Stop()
                    Try
                        act(shown)
                    Catch ex As Exception
                        failure = ex
                        shown.Close()
                    End Try
                End Sub
            timer.Start()
            open()
        End Using
        If failure IsNot Nothing Then Throw failure
    End Sub

End Module
