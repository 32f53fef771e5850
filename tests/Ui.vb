Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' The program's default form instances are one per thread, so every test runs its form work
''' on this one thread. My.Settings is saved under a throwaway XDG_DATA_HOME. A timer on that thread
''' answers the program's prompts and its file dialog, from Replies in order.
''' </summary>
Friend Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()
    ''' <summary>
    ''' Each a DialogResult for a prompt (OK when none is left), a Func giving one, or the path to
    ''' choose in the file dialog.
    ''' </summary>
    Friend ReadOnly Replies As New Queue(Of Object)
    ''' <summary>The text of every prompt answered.</summary>
    Friend ReadOnly Prompts As New List(Of String)
    ''' <summary>Set to press Cancel XFER as soon as it shows.</summary>
    Friend CancelTransfer As Boolean

    Private Function StartWorker() As Thread
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
        Dim t As New Thread(Sub()
                                Dim answering As New Windows.Forms.Timer With {.Interval = 50}
                                AddHandler answering.Tick, AddressOf Answer
                                answering.Start()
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

    Private Sub Answer(sender As Object, e As EventArgs)
        For Each open As Form In Application.OpenForms
            If Not open.Visible Then Continue For
            If open.GetType().Name = "MessageBoxForm" Then
                Prompts.Add(CStr(Hidden(open, "msgbox_text")))
                Dim reply = If(Replies.Count > 0, Replies.Dequeue(), DialogResult.OK)
                If TypeOf reply Is Func(Of DialogResult) Then reply = CType(reply, Func(Of DialogResult))()
                open.DialogResult = CType(reply, DialogResult)
                Exit For
            ElseIf open.GetType().Name = "DialogForm" Then
                Dim dialog = NorreVio.My.MyProject.Forms.galteVo.OpenFileDialog1
                CType(Hidden(dialog, "fileNameComboBox"), ComboBox).Text = CStr(Replies.Dequeue())
                CType(Hidden(dialog, "openSaveButton"), Button).PerformClick()
                Exit For
            ElseIf CancelTransfer AndAlso TypeOf open Is NorreVio.galteVo AndAlso CType(open, NorreVio.galteVo).btnCancelXFER.Visible Then
                CancelTransfer = False
                CType(open, NorreVio.galteVo).btnCancelXFER.PerformClick()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>A private field of Mono's dialogs, read from the class that declares it.</summary>
    Private Function Hidden(owner As Object, name As String) As Object
        Dim type = owner.GetType()
        Do While type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing
            type = type.BaseType
        Loop
        Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
    End Function
End Module
