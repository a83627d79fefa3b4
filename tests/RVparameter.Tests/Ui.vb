Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's body on a thread of its own in a single-threaded apartment, as the program's
''' Sub Main does, and fails the test when it does not end within a minute.
''' </summary>
Module Ui

    Sub RunUi(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Assert.True(t.Join(TimeSpan.FromMinutes(1)), "the test did not end within a minute")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

End Module
