' Stand-in for the instrument at the far end of the serial line; the real units are devices and are
' not rebuilt here. It answers only while a handshake is under way: it echoes '4', '7' and 'G' and
' then answers 'g' (the echoed prolog), and it answers 'U' to 'U' and then 'X' to 'X' (the PIC
' loader's autobaud and erase). Every byte it receives is appended to a file (first argument,
' default received.bin), so a run shows what was transferred.
'
' Its line is a pseudo-terminal from socat, linked where NorreVio opens the port for the first
' port it lists. That place is worked out by NorreVio's own code, run here: Send_232 names the
' port from the checked button before it fails to open the (empty) file name.
Module Instrument
    ''' <summary>A quiet spell this long after a transfer ends it; the next byte may start a handshake.</summary>
    Const QuietMs As Integer = 500

    <STAThread>
    Sub Main(args As String())
        Dim received = If(args.Length > 0, args(0), "received.bin")
        Dim programEnd = FindProgramEnd()
        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(programEnd)))
        Dim start As New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & programEnd & " STDIO")
        start.UseShellExecute = False
        start.RedirectStandardInput = True
        start.RedirectStandardOutput = True
        Dim line = Process.Start(start)
        Do Until File.Exists(programEnd)
            Threading.Thread.Sleep(20)
        Loop
        Console.WriteLine(programEnd)
        Using log As New FileStream(received, FileMode.Append)
            Serve(line.StandardOutput.BaseStream, line.StandardInput.BaseStream, log)
        End Using
    End Sub

    Private Function FindProgramEnd() As String
        Dim form = NorreVio.My.MyProject.Forms.galteVo
        Dim answer As New Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub()
                                    For Each prompt As Form In Application.OpenForms
                                        If prompt.Visible AndAlso prompt.GetType().Name = "MessageBoxForm" Then
                                            prompt.DialogResult = DialogResult.OK
                                            Exit For
                                        End If
                                    Next
                                End Sub
        answer.Start()
        NorreVio.modGlobal.ScanPorts()
        form.rb1.Checked = True
        NorreVio.modGlobal.Send_232()
        answer.Stop()
        Return form.SerialPort1.PortName
    End Function

    Private Sub Serve(fromProgram As Stream, toProgram As Stream, log As Stream)
        ' The handshake bytes heard so far; "-" while a transfer streams, when nothing is answered.
        Dim heard = ""
        Dim quiet = Stopwatch.StartNew()
        Do
            Dim b = fromProgram.ReadByte()
            If b < 0 Then Exit Do
            log.WriteByte(CByte(b))
            log.Flush()
            If heard = "-" AndAlso quiet.ElapsedMilliseconds >= QuietMs Then heard = ""
            quiet.Restart()
            Dim c = ChrW(b)
            Dim reply = ""
            If heard = "-" Then
                ' A transfer is streaming: nothing is answered.
            ElseIf c = "4" OrElse c = "U" Then
                reply = c
                heard = c
            ElseIf heard = "4" AndAlso c = "7" Then
                reply = c
                heard = "47"
            ElseIf heard = "47" AndAlso c = "G" Then
                reply = "Gg"
                heard = "-"
            ElseIf heard = "U" AndAlso c = "X" Then
                reply = c
                heard = "-"
            Else
                heard = "-"
            End If
            If reply <> "" Then
                Dim bytes = Text.Encoding.ASCII.GetBytes(reply)
                toProgram.Write(bytes, 0, bytes.Length)
                toProgram.Flush()
            End If
        Loop
    End Sub
End Module
