' Drives a serial-port file transfer from a WinForms window. ScanPorts fills up to nine radio
' buttons with the system's port names and restores saved selections. Send_PIC or Send_232 then
' builds the port name from the checked button, opens the file chosen in the window's open-file
' dialog, performs a handshake and streams the file to the port line by line. Both senders share
' module fields: Message1 and Message2 are dialog texts, ModelMsg is written just before the file,
' SerialInput holds the last received character, and XferAbort stops streaming. The window is
' locked during a transfer and unlocked at labels that every exit reaches through GoTo, while wait
' and DoEvents keep UI events flowing so XferAbort can change mid-transfer.
Option Explicit On
Imports System.IO
Imports System.IO.Ports
Module modGlobal
    ''' <summary>
    ''' Number of handshake attempts Send_PIC allows in both its connect loop and its erase loop;
    ''' with the 25 ms read timeout the connect loop gives up after roughly 200 × 25 ms = 5 s
    ''' without a matching reply.
    ''' </summary>
    Const AutoBaudRetries As Integer = 200
    Const RD_FLASH As Integer = &H1
    Const WT_FLASH As Integer = &H2
    Const ER_FLASH As Integer = &H3
    Const RD_EEDATA As Integer = &H4
    Const WT_EEDATA As Integer = &H5
    Const RD_CONFIG As Integer = &H6
    Const WT_CONFIG As Integer = &H7
    Const VERIFY_OK As Integer = &H8
    Const RD_VER As Integer = &H9
    Const WT_FLASH_FF As Integer = &H22
    Const ERR_FLASH_NOT_ERASE As Integer = &H45
    Const ERR_FLASH_PROG As Integer = &H47

    ' PIC 16F688 Protocol Parameters
    Const STX As Integer = &H55
    Const ETX As Integer = &H4
    Const DLE As Integer = &H5

    ' General Parameters
    Const MAX_PACKET_SIZE As Integer = 1000 ' in msec
    Friend Copyright As String = "Copyright Contoso Labs 2011-2016"
    ''' <summary>
    ''' Message1 is the text of the first confirmation dialog in both senders, Message2 that of the
    ''' second dialog in Send_232, and ModelMsg the string written to the port right before the
    ''' file's first line.
    ''' </summary>
    Friend Message1 As String, Message2 As String, ModelMsg As String
    ''' <summary>
    ''' SerialInput holds ReadChar's Integer result turned into decimal text, so a received
    ''' character with code &amp;H55 is stored as "85"; the comparisons against a Byte below rely on
    ''' VB converting that text back to a number.
    ''' </summary>
    Friend CodeFileName As String, SerialInput As String
    ''' <summary>
    ''' Set True by failed handshakes and polled by every streaming loop; both senders reset it to
    ''' False on entry so an earlier abort does not carry over.
    ''' </summary>
    Friend XferAbort As Boolean
    ''' <summary>
    ''' Choose the prolog Send_232 sends: Prolog_47G takes precedence, FastProlog is used only when
    ''' Prolog_47G is False, and with both False no bytes are sent before the second dialog.
    ''' </summary>
    Friend Prolog_47G As Boolean, FastProlog As Boolean

    ''' <summary>
    ''' Sends the file with an echo-based connect, a remote erase step and CR LF-terminated lines;
    ''' every path, including Cancel at the first dialog, ends at x1, which re-enables the window.
    ''' </summary>
    Sub Send_PIC()
        Dim Response As DialogResult
        ' Menu and close box are disabled so another transfer cannot be started and the window
        ' cannot be closed while DoEvents runs inside the loops below.
        NorreVio.galteVo.MenuStrip1.Enabled = False
        NorreVio.galteVo.ControlBox = False
        XferAbort = False
        Response = MessageBox.Show(Message1, "Programming Instructions... ", MessageBoxButtons.OKCancel)
        If Response = System.Windows.Forms.DialogResult.OK Then
            If galteVo.rb1.Checked = True Then
                ' Button text has the layout set by ScanPorts: three characters, a space, then the
                ' port suffix. Substring(4) keeps only the suffix, so a label "ABC 7" yields the
                ' fixed character-code prefix plus "7". The first checked button in rb1..rb9 order
                ' wins.
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb1.Text.Substring(4)
            ElseIf galteVo.rb2.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb2.Text.Substring(4)
            ElseIf galteVo.rb3.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb3.Text.Substring(4)
            ElseIf galteVo.rb4.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb4.Text.Substring(4)
            ElseIf galteVo.rb5.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb5.Text.Substring(4)
            ElseIf galteVo.rb6.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb6.Text.Substring(4)
            ElseIf galteVo.rb7.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb7.Text.Substring(4)
            ElseIf galteVo.rb8.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb8.Text.Substring(4)
            ElseIf galteVo.rb9.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb9.Text.Substring(4)
            Else
                MsgBox("No Comm Port Selected")
                ' Jumps straight to the window restore because neither the file nor the port has
                ' been opened yet.
                GoTo x1
            End If
            Dim objReader As StreamReader
            Try
                ' The file is opened before the port, so a file failure never leaves the port
                ' open.
                objReader = File.OpenText(galteVo.OpenFileDialog1.FileName)    'Load File
            Catch ex As Exception
                MsgBox(" Could not open " + galteVo.OpenFileDialog1.FileName)
                GoTo x1
            End Try
            ' Short timeout makes each ReadChar in the connect loop fail fast with a
            ' TimeoutException, which the empty Catch swallows so the loop simply retries.
            galteVo.SerialPort1.ReadTimeout = 25
            Try
                galteVo.SerialPort1.Open()            ' Open Serial Port 
            Catch ex As Exception
                MsgBox(galteVo.SerialPort1.PortName + " not available")
                ' Closed here because x1 does not close the reader.
                objReader.Close()
                GoTo x1
            End Try
            galteVo.txtOut.Text = "Initiating Transfer"
            For i = 1 To AutoBaudRetries                    '  Connect 
                ' Each attempt writes "U" and reads one character; the loop ends as soon as the
                ' reply's numeric value equals that of Chr(&H55).
                galteVo.SerialPort1.Write("U")
                Try
                    SerialInput = galteVo.SerialPort1.ReadChar().ToString
                    If SerialInput = Convert.ToByte(Chr(&H55)) Then
                        XferAbort = False
                        Exit For
                    End If
                Catch
                End Try
                ' On the last failed attempt control goes to x0 rather than x1, so the reader and
                ' the open port are still closed.
                If i = AutoBaudRetries Then
                    MsgBox("Unit not responding")
                    XferAbort = True
                    GoTo x0
                End If
            Next
            galteVo.txtOut.Text = "Erasing... "
            Application.DoEvents()
            wait(10)
            galteVo.SerialPort1.Write("X")
            ' Each pass waits 100 ms before reading and the read may block another 25 ms, so the
            ' echo matching Chr(&H58) has up to about 200 × 125 ms = 25 s to arrive.
            For i = 1 To AutoBaudRetries
                wait(100)
                Try
                    SerialInput = galteVo.SerialPort1.ReadChar().ToString
                    If SerialInput = Convert.ToByte(Chr(&H58)) Then
                        XferAbort = False
                        Exit For
                    End If
                Catch
                End Try
                If i = AutoBaudRetries Then
                    MsgBox("Erase Failed")
                    XferAbort = True
                    GoTo x0
                End If
            Next
            galteVo.txtOut.Text = "Programming... "
            galteVo.btnCancelXFER.Visible = True
            Application.DoEvents()
            ' ModelMsg precedes the file; ReadLine strips each line's ending, so a carriage return
            ' and line feed are appended to every line written.
            galteVo.SerialPort1.Write(ModelMsg)
            While objReader.EndOfStream = False
                Application.DoEvents()
                ' The DoEvents call just before lets queued UI events run, so a change to
                ' XferAbort is seen before the next line is written; lines already sent stay sent.
                If XferAbort = True Then
                    Exit While
                End If

                galteVo.SerialPort1.Write(objReader.ReadLine() + Chr(&HD) + Chr(&HA))
            End While
' Common exit for success, abort and handshake failure: the reader is closed, the status reflects
' XferAbort, and the port stays open one more second before Close.
x0:
            objReader.Close()
            If XferAbort = False Then
                galteVo.txtOut.Text = "Program Complete!"
            Else
                galteVo.txtOut.Text = "Transfer Aborted!"

            End If
            wait(1000)
            galteVo.SerialPort1.Close()                   ' Close Serial Port 
            galteVo.txtOut.Text = "Ready"
        End If
' Reached from every path, including Cancel at the first dialog, so the window is always unlocked
' again.
x1:
            galteVo.ControlBox = True
            galteVo.MenuStrip1.Enabled = True
        galteVo.btnCancelXFER.Visible = False
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Busy-waits for interval milliseconds while pumping the message loop so the window keeps
    ''' repainting; zero or negative intervals return at once. Because DoEvents runs other handlers,
    ''' code triggered by them can run in the middle of a wait.
    ''' </summary>
    Sub wait(ByVal interval As Integer)
        Dim sw As New Stopwatch
        sw.Start()
        Do While sw.ElapsedMilliseconds < interval
            Application.DoEvents()
        Loop
        sw.Stop()
    End Sub
    ''' <summary>
    ''' Same port, file and cleanup pattern as Send_PIC, with one of three prologs chosen by
    ''' Prolog_47G and FastProlog and lines written with no terminator. x0 closes the reader and
    ''' reports, x1 closes the port, and x2 restores the window.
    ''' </summary>
    Sub Send_232()
        Dim Response As DialogResult
        NorreVio.galteVo.MenuStrip1.Enabled = False
        NorreVio.galteVo.ControlBox = False
        XferAbort = False
        Response = MessageBox.Show(Message1, "Programming Instructions... ", MessageBoxButtons.OKCancel)
        If Response = System.Windows.Forms.DialogResult.OK Then
            ' A 100 ms timeout, longer than Send_PIC's 25 ms; it bounds each echo read in the fast
            ' prolog and paces the 600-pass wait below.
            galteVo.SerialPort1.ReadTimeout = 100
            If galteVo.rb1.Checked = True Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb1.Text.Substring(4)
            ElseIf galteVo.rb2.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb2.Text.Substring(4)
            ElseIf galteVo.rb3.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb3.Text.Substring(4)
            ElseIf galteVo.rb4.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb4.Text.Substring(4)
            ElseIf galteVo.rb5.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb5.Text.Substring(4)
            ElseIf galteVo.rb6.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb6.Text.Substring(4)
            ElseIf galteVo.rb7.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb7.Text.Substring(4)
            ElseIf galteVo.rb8.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb8.Text.Substring(4)
            ElseIf galteVo.rb9.Checked Then
                galteVo.SerialPort1.PortName = Chr(67) + Chr(111) + Chr(109) + galteVo.rb9.Text.Substring(4)
            Else
                MsgBox("No Comm Port Selected")
                GoTo x2
            End If
            Dim objReader As StreamReader
            Try
                objReader = File.OpenText(galteVo.OpenFileDialog1.FileName)    'Load File
            Catch ex As Exception
                MsgBox(" Could not open " + galteVo.OpenFileDialog1.FileName)
                GoTo x2
            End Try
            Try
                galteVo.SerialPort1.Open()            ' Open Serial Port 
            Catch ex As Exception
                MsgBox(galteVo.SerialPort1.PortName + " not available")
                objReader.Close()
                GoTo x2
            End Try
            wait(10)
            ' Timed prolog: three bytes are written with fixed 2 s, 1 s and 100 ms gaps and no
            ' reply is read, then control falls through to the second dialog.
            If Prolog_47G = True Then                  ' Platform specific prolog
                galteVo.SerialPort1.Write(Chr(&H34))
                galteVo.txtOut.Text = "Initiating Transfer"
                wait(2000)
                galteVo.SerialPort1.Write(Chr(&H37))
                wait(1000)
                galteVo.SerialPort1.Write(Chr(&H47))
                wait(100)
            Else                       ' Platform specific prolog
                ' Fast prolog expects each of three bytes echoed back within the wait plus the
                ' read timeout; a wrong echo or a timeout aborts through x0, skipping the second
                ' dialog.
                If FastProlog = True Then
                    galteVo.SerialPort1.Write(Chr(&H34))
                    galteVo.txtOut.Text = "Initiating Transfer"
                    wait(100)
                    Try
                        SerialInput = galteVo.SerialPort1.ReadChar().ToString
                        If SerialInput <> Convert.ToByte(Chr(&H34)) Then
                            MsgBox("Unit not responding")
                            XferAbort = True
                            GoTo x0
                        End If
                    Catch
                        MsgBox("Unit not Responding")
                        XferAbort = True
                        GoTo x0
                    End Try
                    galteVo.SerialPort1.Write(Chr(&H37))
                    wait(100)
                    Try
                        SerialInput = galteVo.SerialPort1.ReadChar().ToString
                        If SerialInput <> Convert.ToByte(Chr(&H37)) Then
                            MsgBox("Unit not responding")
                            XferAbort = True
                            GoTo x0
                        End If
                    Catch
                        MsgBox("Unit not responding")
                        XferAbort = True
                        GoTo x0
                    End Try
                    galteVo.SerialPort1.Write(Chr(&H47))
                    wait(100)
                    Try
                        SerialInput = galteVo.SerialPort1.ReadChar().ToString
                        If SerialInput <> Convert.ToByte(Chr(&H47)) Then
                            MsgBox("Unit not responding")
                            XferAbort = True
                            GoTo x0
                        End If
                    Catch
                        MsgBox("Unit not responding")
                        XferAbort = True
                        GoTo x0
                    End Try
                    galteVo.btnCancelXFER.Visible = True
                    ' Up to 600 reads, each blocking at most 100 ms, so the unit has roughly 60 s
                    ' to answer; XferAbort is checked on every pass. Timeouts are swallowed and
                    ' retried, while any character other than Chr(&H67) aborts at once.
                    For i = 1 To 600                    '  Connect 
                        Application.DoEvents()
                        If XferAbort = True Then GoTo x0
                        Try
                            SerialInput = galteVo.SerialPort1.ReadChar().ToString
                            If SerialInput.Length > 0 Then
                                If SerialInput <> Convert.ToByte(Chr(&H67)) Then
                                    MsgBox("Unit not responding")
                                    XferAbort = True
                                    GoTo x0
                                End If
                                Exit For
                            End If
                        Catch
                        End Try
                        If i = 600 Then
                            MsgBox("Unit not responding")
                            XferAbort = True
                            GoTo x0
                        End If
                    Next
                    galteVo.txtOut.Text = "Programming... "
                    galteVo.btnCancelXFER.Visible = True
                    Application.DoEvents()
                    galteVo.SerialPort1.Write(ModelMsg)
                    While objReader.EndOfStream = False
                        Application.DoEvents()
                        If XferAbort = True Then
                            GoTo x0
                        End If
                        ' Unlike Send_PIC, ReadLine's result is written without a line ending, so
                        ' consecutive lines reach the port joined together.
                        galteVo.SerialPort1.Write(objReader.ReadLine)
                    End While
                    ' Success also jumps to x0, bypassing the second dialog and the streaming loop
                    ' below that the other prologs use.
                    GoTo x0
                End If
            End If
            ' Reached after the timed prolog or with no prolog. Cancel here closes the reader and
            ' jumps to x1, which closes the port without the status message or the 1 s delay.
            Response = MessageBox.Show(Message2, "Programming Instructions... ", MessageBoxButtons.OKCancel)
            If Response <> DialogResult.OK Then
                objReader.Close()
                GoTo x1
            End If
            galteVo.txtOut.Text = "Programming... "
            galteVo.btnCancelXFER.Visible = True

            Application.DoEvents()

            galteVo.SerialPort1.Write(ModelMsg)
            While objReader.EndOfStream = False
                Application.DoEvents()
                If XferAbort = True Then
                    Exit While
                End If

                galteVo.SerialPort1.Write(objReader.ReadLine)
            End While
x0:
            objReader.Close()
            If XferAbort = False Then
                galteVo.txtOut.Text = "Program Complete!"
            Else
                galteVo.txtOut.Text = "Transfer Aborted!"

            End If
            wait(1000)
' Inside the OK branch, so the port is closed only when the first dialog was accepted.
x1:
            galteVo.SerialPort1.Close()                   ' Close Serial Port 
            galteVo.txtOut.Text = "Ready"
        End If
' Reached from every path in Send_232, so the window is always unlocked again.
x2:
        galteVo.ControlBox = True
        galteVo.MenuStrip1.Enabled = True
        galteVo.btnCancelXFER.Visible = False
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Lists the system's serial ports on up to nine radio buttons and restores each one's saved
    ''' checked state; ports past the ninth in sorted order get no button.
    ''' </summary>
    Sub ScanPorts()
        ' Hiding and unchecking every button first keeps a button from an earlier scan whose port
        ' has disappeared from staying visible or selected.
        galteVo.rb1.Visible = False
        galteVo.rb2.Visible = False
        galteVo.rb3.Visible = False
        galteVo.rb4.Visible = False
        galteVo.rb5.Visible = False
        galteVo.rb6.Visible = False
        galteVo.rb7.Visible = False
        galteVo.rb8.Visible = False
        galteVo.rb9.Visible = False
        galteVo.rb1.Checked = False
        galteVo.rb2.Checked = False
        galteVo.rb3.Checked = False
        galteVo.rb4.Checked = False
        galteVo.rb5.Checked = False
        galteVo.rb6.Checked = False
        galteVo.rb7.Checked = False
        galteVo.rb8.Checked = False
        galteVo.rb9.Checked = False
        Dim PortList As String() = SerialPort.GetPortNames()
        If PortList.Length > 0 Then
            ' Sorting compares text, so a name ending in 10 sorts before one ending in 2; button
            ' order follows text order, not port number.
            Array.Sort(PortList)
            galteVo.rb1.Visible = True
            ' Inserts a space after the first three characters, so "ABC12" becomes "ABC 12"; both
            ' senders depend on this layout when they take Substring(4).
            galteVo.rb1.Text = PortList(0).Substring(0, 3) + " " + PortList(0).Substring(3)
        End If
        If PortList.Length > 1 Then
            galteVo.rb2.Visible = True
            galteVo.rb2.Text = PortList(1).Substring(0, 3) + " " + PortList(1).Substring(3)
        End If
        If PortList.Length > 2 Then
            galteVo.rb3.Visible = True
            galteVo.rb3.Text = PortList(2).Substring(0, 3) + " " + PortList(2).Substring(3)
        End If
        If PortList.Length > 3 Then
            galteVo.rb4.Visible = True
            galteVo.rb4.Text = PortList(3).Substring(0, 3) + " " + PortList(3).Substring(3)
        End If
        If PortList.Length > 4 Then
            galteVo.rb5.Visible = True
            galteVo.rb5.Text = PortList(4).Substring(0, 3) + " " + PortList(4).Substring(3)
        End If
        If PortList.Length > 5 Then
            galteVo.rb6.Visible = True
            galteVo.rb6.Text = PortList(5).Substring(0, 3) + " " + PortList(5).Substring(3)
        End If
        If PortList.Length > 6 Then
            galteVo.rb7.Visible = True
            galteVo.rb7.Text = PortList(6).Substring(0, 3) + " " + PortList(6).Substring(3)
        End If
        If PortList.Length > 7 Then
            galteVo.rb8.Visible = True
            galteVo.rb8.Text = PortList(7).Substring(0, 3) + " " + PortList(7).Substring(3)
        End If
        If PortList.Length > 8 Then
            galteVo.rb9.Visible = True
            galteVo.rb9.Text = PortList(8).Substring(0, 3) + " " + PortList(8).Substring(3)
        End If
        ' Saved flags rb1set..rb9set are applied only to buttons that received a port in this
        ' scan, so a saved choice for a slot with no port is ignored.
        If galteVo.rb1.Visible Then
            galteVo.rb1.Checked = My.Settings.rb1set
        End If
        If galteVo.rb2.Visible Then
            galteVo.rb2.Checked = My.Settings.rb2set
        End If
        If galteVo.rb3.Visible Then
            galteVo.rb3.Checked = My.Settings.rb3set
        End If
        If galteVo.rb4.Visible Then
            galteVo.rb4.Checked = My.Settings.rb4set
        End If
        If galteVo.rb5.Visible Then
            galteVo.rb5.Checked = My.Settings.rb5set
        End If
        If galteVo.rb6.Visible Then
            galteVo.rb6.Checked = My.Settings.rb6set
        End If
        If galteVo.rb7.Visible Then
            galteVo.rb7.Checked = My.Settings.rb7set
        End If
        If galteVo.rb8.Visible Then
            galteVo.rb8.Checked = My.Settings.rb8set
        End If
        If galteVo.rb9.Visible Then
            galteVo.rb9.Checked = My.Settings.rb9set
        End If
        ' Pumps the message loop so the new button labels and visibility are painted before
        ' returning.
        Application.DoEvents()
    End Sub
End Module
