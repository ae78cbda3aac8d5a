<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test works in a new empty folder, where "C:\Cn.txt" and the like are plain file names,
''' and acts on a dialog from inside its message loop, as a user would.
''' </summary>
Module TestFolder
    Public Sub Enter()
        Dim sFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(sFolder)
        Environment.CurrentDirectory = sFolder
    End Sub

    ''' <summary>
    ''' Runs Show, which opens a dialog, and Act once the dialog's loop runs. When Act throws, the
    ''' dialogs are hidden so that Show returns, and the error is thrown again.
    ''' </summary>
    Public Sub WhileModal(ByVal Act As Action, ByVal Show As Action)
        Dim oError As Exception
        Dim oTimer As New Timer With {.Interval = 200}
        AddHandler oTimer.Tick, Sub()
                                    oTimer.Stop()
                                    Try
                                        Act()
                                    Catch ex As Exception
                                        oError = ex
                                        For Each oForm As Form In Application.OpenForms
                                            If oForm.Modal Then oForm.Hide()
                                        Next
                                    End Try
                                End Sub
        oTimer.Start()
        Show()
        If Not IsNothing(oError) Then Throw oError
    End Sub

    ''' <summary>
    ''' Gives Result to the next message box once it shows.
    ''' </summary>
    Public Sub AnswerMsgBox(ByVal Result As DialogResult)
        Dim oTimer As New Timer With {.Interval = 200}
        AddHandler oTimer.Tick, Sub()
                                    For Each oForm As Form In Application.OpenForms
                                        If oForm.Modal And oForm.GetType().Name = "MessageBoxForm" Then
                                            oTimer.Stop()
                                            oForm.DialogResult = Result
                                            Exit For
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
    End Sub
End Module
