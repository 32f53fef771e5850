Imports System.Threading

''' <summary>
''' Transfer Code from the menu, against the instrument stand-in: the bytes it receives and the
''' status the program shows.
''' </summary>
Public Class TransferTests
    ''' <summary>
    ''' Three Intel HEX records: two data records and the end-of-file record. Each test writes these
    ''' into a code file for the program to send.
    ''' </summary>
    Private Shared ReadOnly Lines As String() = {":10000000214601360121470136007EFE09D2190140", ":100010002146017E17C20001FF5F16002148011928", ":00000001FF"}
    ''' <summary>
    ''' One random folder under the temp path, created once and shared by all the code files these
    ''' tests write.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly Statuses As New List(Of String)

    ''' <summary>Writes a code file of the given lines under the given name and returns its path.</summary>
    Private Shared Function CodeFile(name As String, lines As IEnumerable(Of String)) As String
        ' Each call overwrites any file of the same name, so tests can reuse a name with different
        ' lines.
        Dim file = Path.Combine(Folder, name)
        ' Every line, the last one too, ends with CRLF, so the assertions show whether the program
        ' keeps or drops line ends.
        IO.File.WriteAllText(file, String.Join(vbCrLf, lines) & vbCrLf)
        Return file
    End Function

    ''' <summary>Shows the main form with the first port checked, then clicks the entry, answering with replies.</summary>
    Private Sub Transfer(entry As Func(Of NorreVio.galteVo, ToolStripMenuItem), ParamArray replies As Object())
        Ui.Run(Sub()
                   ' The TextChanged handler is added after the form is shown and rb1 is checked,
                   ' so only this click's status texts are recorded.
                   Statuses.Clear()
                   Dim form = Ui.ShowMainForm()
                   form.rb1.Checked = True
                   AddHandler form.txtOut.TextChanged, Sub() Statuses.Add(form.txtOut.Text)
                   Ui.Prompts.Clear()
                   Ui.Replies.Clear()
                   ' The replies are queued in order, usually the code file's path for the file
                   ' dialog first and then one answer for each prompt. Ui's timer dequeues one
                   ' each time a dialog shows.
                   Array.ForEach(replies, AddressOf Ui.Replies.Enqueue)
                   ' The click runs the whole transfer on the form thread. While modal prompts are
                   ' open, Ui's timer keeps ticking and answers them.
                   entry(form).PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub Prolog47GSendsTheModelRecordsAndTheLinesAsTheyAre()
        Using unit As New StandIn()
            Transfer(Function(f) f.ATRT03ToolStripMenuItem, CodeFile("atrt03_m.hex", Lines), DialogResult.OK, DialogResult.OK)
            ' The echoed prolog comes first, then two model records that keep their CRLF. The data
            ' lines follow with no line ends between them.
            Assert.Equal("47G:01FFFE00FF03" & vbCrLf & ":01FFFF00FF02" & vbCrLf & String.Concat(Lines), unit.Received())
            Assert.Equal(2, Ui.Prompts.Count)
            Assert.Equal({"Initiating Transfer", "Programming... ", "Program Complete!", "Ready"}, Statuses)
        End Using
    End Sub

    <Fact>
    Public Sub IntelModelRecordsStartWithTheirColon()
        Dim body = String.Concat(Lines)
        Using unit As New StandIn()
            Transfer(Function(f) f.ToolStripMenuItem6, CodeFile("atrt01s2.hex", Lines), DialogResult.OK, DialogResult.OK)
            Transfer(Function(f) f.ToolStripMenuItem9, CodeFile("atrt01s2.hex", Lines), DialogResult.OK, DialogResult.OK)
            Transfer(Function(f) f.IRM5000WNewerIRProbeToolStripMenuItem, CodeFile("meg2.hex", Lines), DialogResult.OK, DialogResult.OK)
            Assert.Equal("47G:01FFFF00FF02" & vbCrLf & body & "47G:01FFFF0045BC" & vbCrLf & body & ":01FFFF00FF02" & vbCrLf & body, unit.Received())
        End Using
    End Sub

    <Fact>
    Public Sub FastPrologWaitsForTheEchoesThenSends()
        Using unit As New StandIn()
            Transfer(Function(f) f.ATRT01S3ToolStripMenuItem1, CodeFile("ATRT01S3.hex", Lines), DialogResult.OK)
            ' Only one prompt is answered. The prolog and its single record are followed straight
            ' away by the data lines.
            Assert.Equal("47GS104FFFFFFFE" & vbCrLf & String.Concat(Lines), unit.Received())
            Assert.Single(Ui.Prompts)
            Assert.Equal({"Initiating Transfer", "Programming... ", "Program Complete!", "Ready"}, Statuses)
        End Using
    End Sub

    <Fact>
    Public Sub NoPrologAsksTheSecondPromptThenSends()
        Using unit As New StandIn()
            ' With no prolog nothing comes before the lines, and "Initiating Transfer" never
            ' shows.
            Transfer(Function(f) f.DigiTimerToolStripMenuItem, CodeFile("digitime.aax", Lines), DialogResult.OK, DialogResult.OK)
            Assert.Equal(String.Concat(Lines), unit.Received())
            Assert.Equal(2, Ui.Prompts.Count)
            Assert.Equal({"Programming... ", "Program Complete!", "Ready"}, Statuses)
        End Using
    End Sub

    <Fact>
    Public Sub NoPrologAfterAnEchoedPrologModelStillAsksTheSecondPrompt()
        Using unit As New StandIn()
            Transfer(Function(f) f.TRM40ToolStripMenuItem, CodeFile("TRM_M.hex", Lines), DialogResult.OK)
            ' The first transfer's bytes are saved so the final assertion checks only what the
            ' second transfer added.
            Dim echoed = unit.Received()
            Transfer(Function(f) f.DigiTimerToolStripMenuItem, CodeFile("digitime.aax", Lines), DialogResult.OK, DialogResult.OK)
            Assert.Equal(2, Ui.Prompts.Count)
            Assert.Equal(echoed & String.Concat(Lines), unit.Received())
        End Using
    End Sub

    <Fact>
    Public Sub PicLoaderErasesThenSendsEachLineWithCrLf()
        Using unit As New StandIn()
            Transfer(Function(f) f.ToolStripMenuItem39, CodeFile("TRF100.hex", Lines), DialogResult.OK)
            ' One or more U bytes come first, because the number the loader sends before the echo
            ' varies. Then X, the two fixed records, and each line with its own CRLF, anchored to
            ' the end.
            Assert.Matches("^U+X:020000041d00dd" & vbCrLf & ":041ffc0042ffffffa2" & vbCrLf & String.Join(vbCrLf, Lines) & vbCrLf & "$", unit.Received())
            Assert.Equal({"Initiating Transfer", "Erasing... ", "Programming... ", "Program Complete!", "Ready"}, Statuses)
        End Using
    End Sub

    <Fact>
    Public Sub CancelXferStopsBetweenLines()
        ' Twenty thousand copies make the send long enough for the Cancel press to land part way
        ' through.
        Dim many = Enumerable.Repeat(Lines(0), 20000).ToArray()
        Dim whole = "X" & String.Join(vbCrLf, many) & vbCrLf
        Using unit As New StandIn()
            ' Ui's timer presses Cancel XFER once, as soon as it is visible, and then clears this
            ' flag.
            Ui.CancelTransfer = True
            Transfer(Function(f) f.CT3500S2ToolStripMenuItem, CodeFile("CT3500S2.hex", many), DialogResult.OK)
            ' The leading U bytes are trimmed because their count varies. The two checks then
            ' require what was sent to be a strict prefix of the complete send.
            Dim sent = unit.Received().TrimStart("U"c)
            Assert.StartsWith(sent, whole)
            Assert.True(sent.Length < whole.Length)
            Assert.Equal({"Transfer Aborted!", "Ready"}, Statuses.Skip(Statuses.Count - 2))
        End Using
    End Sub

    <Fact>
    Public Sub RefusalsSendNothing()
        Dim accutran As Func(Of NorreVio.galteVo, ToolStripMenuItem) = Function(f) f.mnuAccutran
        Dim code = CodeFile("Accu_m.hex", Lines)
        Using unit As New StandIn()
            ' A name ending in .txt is refused before any prompt is shown.
            Transfer(accutran, CodeFile("Accu_m.hex.txt", Lines))
            Assert.Empty(Ui.Prompts)

            Transfer(accutran, code, DialogResult.Cancel)
            Assert.Single(Ui.Prompts)

            ' Unchecking rb1 inside the entry, after Transfer has checked it, leaves no port
            ' selected when the click runs.
            Transfer(Function(f)
                         f.rb1.Checked = False
                         Return f.mnuAccutran
                     End Function, code, DialogResult.OK)
            Assert.Equal("No Comm Port Selected", Ui.Prompts.Last())

            ' This reply deletes the code file while the prompt is being answered, so opening it
            ' after OK fails.
            Transfer(accutran, code, New Func(Of DialogResult)(Function()
                                                                    File.Delete(code)
                                                                    Return DialogResult.OK
                                                                End Function))
            Assert.Equal(" Could not open " & code, Ui.Prompts.Last())
            ' The empty file shows that none of the four refusals above sent a single byte.
            Assert.Equal("", unit.Received())

            ' The 4-7-G prolog goes out before the second prompt; nothing follows its Cancel.
            Transfer(accutran, CodeFile("Accu_m.hex", Lines), DialogResult.OK, DialogResult.Cancel)
            ' The file is still empty from the refusals, so "47G" is everything the cancelled run
            ' sent.
            Assert.Equal("47G", unit.Received())
            Assert.Equal({"Initiating Transfer", "Ready"}, Statuses)
        End Using
        Transfer(accutran, code, DialogResult.OK)
        Assert.EndsWith(" not available", Ui.Prompts.Last())
    End Sub

    <Fact>
    Public Sub SilentUnitAndFailedEraseAreReported()
        Dim programEnd As String
        Using unit As New StandIn()
            programEnd = unit.ProgramEnd
        End Using
        ' In the stand-in's place, a unit that answers the loader's 'U' and nothing else.
        Dim start As New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & programEnd & " STDIO")
        start.UseShellExecute = False
        start.RedirectStandardInput = True
        start.RedirectStandardOutput = True
        ' The reader thread and the test both use this builder, so every access holds its lock.
        Dim heard As New Text.StringBuilder()
        Using line = Process.Start(start)
            Dim answering As New Thread(Sub()
                                            Do
                                                Dim b = line.StandardOutput.BaseStream.ReadByte()
                                                If b < 0 Then Exit Do
                                                SyncLock heard
                                                    heard.Append(ChrW(b))
                                                End SyncLock
                                                If b = AscW("U"c) Then
                                                    line.StandardInput.BaseStream.WriteByte(CByte(b))
                                                    line.StandardInput.BaseStream.Flush()
                                                End If
                                            Loop
                                        End Sub)
            ' As a background thread, the reader blocked in ReadByte cannot keep the test process
            ' alive.
            answering.IsBackground = True
            answering.Start()
            Do Until File.Exists(programEnd)
                Thread.Sleep(20)
            Loop

            Transfer(Function(f) f.ATRT01S3ToolStripMenuItem1, CodeFile("ATRT01S3.hex", Lines), DialogResult.OK)
            ' The fast prolog sends 4, gets no echo and reports this. ToLower keeps the message's
            ' case out of the check.
            Assert.Equal("unit not responding", Ui.Prompts.Last().ToLower())
            Assert.Equal({"Initiating Transfer", "Transfer Aborted!", "Ready"}, Statuses)
            ' The pause lets any late bytes reach the reader. "4" alone then shows nothing
            ' followed the unanswered byte.
            Thread.Sleep(300)
            SyncLock heard
                Assert.Equal("4", heard.ToString())
                ' Clearing leaves only the erase attempt's bytes for the next check.
                heard.Clear()
            End SyncLock

            Transfer(Function(f) f.ToolStripMenuItem39, CodeFile("TRF100.hex", Lines), DialogResult.OK)
            Assert.Equal("Erase Failed", Ui.Prompts.Last())
            Assert.Equal({"Initiating Transfer", "Erasing... ", "Transfer Aborted!", "Ready"}, Statuses)
            Thread.Sleep(300)
            SyncLock heard
                ' U is echoed but X is not, so the loader reports Erase Failed and sends nothing
                ' after X.
                Assert.Matches("^U+X$", heard.ToString())
            End SyncLock
            ' Killing socat ends the line, so it does not outlive this test.
            line.Kill()
        End Using
    End Sub
End Class
