' WinForms on one thread, one dialog at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Plays the user of a dialog: a WinForms timer, started before the library's call, finds the
''' dialog that the call opens and hands it to Act, which fills its boxes and clicks its button.
''' </summary>
Module User
    Sub Drive(ByVal Act As Action(Of Form), ByVal LibraryCall As Action)
        Dim Failure As Exception = Nothing
        Dim Ticker As New Timer With {.Interval = 50}
        AddHandler Ticker.Tick, Sub()
                                    If Application.OpenForms.Count = 0 Then Return
                                    Ticker.Stop()
                                    Dim Dialog As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                    Try
                                        Act(Dialog)
                                    Catch ex As Exception
                                        Failure = ex
                                        Dialog.Close()
                                    End Try
                                End Sub
        Ticker.Start()
        Try
            LibraryCall()
        Finally
            Ticker.Dispose()
        End Try
        If Failure IsNot Nothing Then Throw New Exception("In the dialog: " & Failure.Message, Failure)
    End Sub

    Function Drive(Of R)(ByVal Act As Action(Of Form), ByVal LibraryCall As Func(Of R)) As R
        Dim Result As R
        Drive(Act, Sub() Result = LibraryCall())
        Return Result
    End Function

    Function Find(Of T As Control)(ByVal Dialog As Form, ByVal Name As String) As T
        Return CType(Dialog.Controls.Find(Name, True)(0), T)
    End Function

    Sub Click(ByVal Dialog As Form, ByVal Name As String)
        Find(Of Button)(Dialog, Name).PerformClick()
    End Sub
End Module
