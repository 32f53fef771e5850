Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' The program's default form instances are one per thread, so every test runs its form work
''' on this one thread. My.Settings is saved under a throwaway XDG_DATA_HOME.
''' </summary>
Friend Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
        Dim t As New Thread(Sub()
                                For Each item In Work.GetConsumingEnumerable()
                                    item()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs body on the form thread and rethrows what it throws.</summary>
    Friend Sub Run(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        failure?.Throw()
    End Sub

    ''' <summary>Drops the main form left by an earlier test and shows a new one, as the start does.</summary>
    Friend Function ShowMainForm() As NorreVio.galteVo
        NorreVio.My.MyProject.Forms.galteVo = Nothing
        Dim form = NorreVio.My.MyProject.Forms.galteVo
        form.Show()
        Application.DoEvents()
        Return form
    End Function
End Module
