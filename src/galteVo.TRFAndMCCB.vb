' These handlers prepare a firmware upload to an instrument over the serial port, one handler per
' model. Each handler first stores the expected code-file name, the operator prompts (Message1 and
' Message2) and a model string (ModelMsg) in fields shared across the form. It then opens a file
' dialog and checks that the chosen file name ends with the expected name. Only when that check
' passes does it set SerialPort1's baud rate and call Send_232 or Send_PIC. If the dialog is
' cancelled or the name does not match, nothing is sent, but the fields keep the new values.
Imports System.IO.Ports

Partial Public Class galteVo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The TRF-250 path runs at 115200 baud through Send_232 with FastProlog on and Prolog_47G off.
    ''' ModelMsg is cleared so no model string from an earlier choice carries over.
    ''' </summary>
    Private Sub TRF250ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TRF250ToolStripMenuItem.Click
        ' CodeFileName drives both the dialog filter and the name check below, so changing it here
        ' changes both together.
        CodeFileName = "TRF250.hex"
        Message1 = "1) Power up the TRF-250 with the STOP key depressed" & vbCrLf & _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ModelMsg = ""
        ' Clearing FileName stops the dialog from preselecting the file picked in an earlier
        ' upload.
        OpenFileDialog1.FileName = ""
        ' The filter text before the pipe is the label and the text after it is the pattern.
        ' Because the pattern is the exact file name, with no wildcard, the dialog offers only
        ' files with that name.
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The check compares only the last CodeFileName.Length characters, ignoring case. For
            ' "C:\fw\trf250.HEX" (16 characters) and "TRF250.hex" (10 characters), Substring(6)
            ' gives "trf250.HEX", which matches. A name that only ends with the expected text,
            ' such as "OldTRF250.hex", also passes.
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                ' The baud rate is set on every upload, so the rate left by a previously chosen
                ' model never applies here.
                SerialPort1.BaudRate = 115200
                ' Send_232 handlers set Prolog_47G every time because it is a shared field that
                ' another handler may have left True.
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same code file, rate and flags as the TRF-250. The only difference is the non-empty ModelMsg
    ''' assigned below.
    ''' </summary>
    Private Sub TRF250AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TRF250AToolStripMenuItem.Click
        CodeFileName = "TRF250.hex"
        Message1 = "1) Power up the TRF-250A with the STOP key depressed" & vbCrLf & _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ModelMsg = "S104FFFF41BC"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as the TRF-250A path except for the ModelMsg value.
    ''' </summary>
    Private Sub TRF250BToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TRF250BToolStripMenuItem.Click
        CodeFileName = "TRF250.hex"
        Message1 = "1) Power up the TRF-250B with the STOP key depressed" & vbCrLf & _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ModelMsg = "S104FFFF42BB"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The MCCB-250 path uses Send_232 at 19200 baud with Prolog_47G on. It does not assign
    ''' FastProlog, so FastProlog keeps whatever value the last handler that set it left behind.
    ''' </summary>
    Private Sub MCCB250ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MCCB250ToolStripMenuItem1.Click
        CodeFileName = "MCCB_m.hex"
        Message1 = "Power up the MCCB-250 then IMMEDIATELY hit Enter (or click OK) on this computer"
        ' This is a two-prompt flow: Message2 carries the second instruction, while the STOP-key
        ' flows leave it empty.
        Message2 = "When prompted to transfer code by the MCCB-250, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The MCCB-500 path goes through Send_PIC at 115200 baud. It sets neither Prolog_47G nor
    ''' FastProlog, so both keep their previous values.
    ''' </summary>
    Private Sub MCCB500ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MCCB500ToolStripMenuItem.Click
        CodeFileName = "MCCB-500.hex"
        Message1 = "1) Cycle the MCCB-500 Power OFF/ON with the TIMER STOP key depressed" & vbCrLf & _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Send_PIC()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the TRF-250 path (Send_232, 115200 baud, FastProlog on), but with the
    ''' SGT600_M.hex file and SGT-600 prompts.
    ''' </summary>
    Private Sub ToolStripMenuItem35_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem35.Click
        CodeFileName = "SGT600_M.hex"
        Message1 = "Power up the SGT-600 with the Stop Key held down." & vbCrLf & _
                   "When prompted to START HANDSHAKE, click OK."
        Message2 = ""
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the MCCB-250 path (Send_232, 19200 baud, Prolog_47G on), plus a ModelMsg
    ''' line.
    ''' </summary>
    Private Sub ToolStripMenuItem36_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem36.Click
        CodeFileName = "VacBtl_m.hex"
        Message1 = "Power up the VBT-75 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the VBT-75, click OK"
        ' The ModelMsg here ends with vbCrLf, unlike the TRF-250A and TRF-250B strings, which have
        ' no line ending.
        ModelMsg = ":01FFFF0044BD" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The VBT-75P prompts are paired with the file VBT80P_m.hex. The name check requires exactly
    ''' that suffix, so a file named after the prompt text would be rejected.
    ''' </summary>
    Private Sub ToolStripMenuItem37_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem37.Click
        CodeFileName = "VBT80P_m.hex"
        Message1 = "Power up the VBT-75P then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the VBT-75P, click OK"
        ' This differs from the VBT-75 ModelMsg string only in its last characters. Both end with
        ' vbCrLf.
        ModelMsg = ":01FFFF0045BC" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The RFD-200F path uses Send_PIC at 115200 baud with an empty ModelMsg.
    ''' </summary>
    Private Sub RFD200FToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RFD200FToolStripMenuItem.Click
        CodeFileName = "RFD200F.hex"
        Message1 = "1) Starting with power OFF, power ON the RFD-200F with the STOP key depressed" & vbCrLf & _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Send_PIC()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The EZCT-2KA path follows the same Send_PIC sequence as the RFD-200F path, with its own file
    ''' name and prompt.
    ''' </summary>
    Private Sub EZCT2KAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EZCT2KAToolStripMenuItem.Click
        CodeFileName = "EZCT2KA.hex"
        Message1 = "1) Cycle the EZCT-2KA  Power OFF/ON with the STOP key depressed" & vbCrLf & _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Send_PIC()
            End If
        End If
    End Sub

    Private Sub EZCTxxxxS2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EZCTxxxxS2ToolStripMenuItem.Click
    End Sub

    ''' <summary>
    ''' The TRF-100 path uses Send_PIC at 115200 baud with ModelMsg cleared.
    ''' </summary>
    Private Sub ToolStripMenuItem38_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem38.Click
        CodeFileName = "TRF100.hex"
        Message1 = "1) Cycle the TRF-100  Power OFF/ON with the STOP key depressed" & vbCrLf & _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Send_PIC()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The TRF-100B uses the same TRF100.hex file as the TRF-100. It differs only in ModelMsg,
    ''' which is set below.
    ''' </summary>
    Private Sub ToolStripMenuItem39_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem39.Click
        CodeFileName = "TRF100.hex"
        Message1 = "1) Cycle the TRF-100B  Power OFF/ON with the STOP key depressed" & vbCrLf & _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ' ModelMsg here is two lines, each ending with vbCrLf, so it holds two separate records
        ' rather than one.
        ModelMsg = ":020000041d00dd" & vbCrLf & ":041ffc0042ffffffa2" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Send_PIC()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The MCCB-500D path follows the MCCB-500 Send_PIC sequence, but expects the file
    ''' MCCB-500d.hex.
    ''' </summary>
    Private Sub MCCB500DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MCCB500DToolStripMenuItem.Click
        ' The check ignores case, so "MCCB-500D.HEX" is also accepted.
        CodeFileName = "MCCB-500d.hex"
        Message1 = "1) Cycle the MCCB-500D Power OFF/ON with the TIMER STOP key depressed" & vbCrLf & _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Send_PIC()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The VBT-75 S2 path uses Send_PIC at 115200 baud with an empty ModelMsg.
    ''' </summary>
    Private Sub VBT75S2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VBT75S2ToolStripMenuItem.Click
        CodeFileName = "VBT75S2.hex"
        Message1 = "1) Cycle the VBT-75 S2  Power OFF/ON with the STOP key depressed" & vbCrLf & _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Send_PIC()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The VBT-75P S2 shares VBT75S2.hex with the VBT-75 S2 handler above. The only difference is
    ''' the two-line ModelMsg set below.
    ''' </summary>
    Private Sub VBT75PS2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VBT75PS2ToolStripMenuItem.Click
        CodeFileName = "VBT75S2.hex"
        Message1 = "1) Cycle the VBT-75P S2 Power OFF/ON with the STOP key depressed" & vbCrLf & _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ' The first of the two lines is the same as the first line of the TRF-100B string. Only
        ' the second line differs between the two models.
        ModelMsg = ":020000041d00dd" & vbCrLf & ":041ffc0050ffffff94" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Send_PIC()
            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
    End Sub

    ''' <summary>
    ''' The AutoOhm-10 path uses Send_PIC at 115200 baud with ModelMsg cleared. Its prompt names the
    ''' Select switch rather than a STOP key.
    ''' </summary>
    Private Sub AutoOhm10ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutoOhm10ToolStripMenuItem.Click
        ' The expected name is lowercase, but the check uppercases both sides and the filter uses
        ' CodeFileName.ToUpper, so "AOHM10.HEX" is also accepted.
        CodeFileName = "aohm10.hex"
        Message1 = "1) Cycle the AutoOhm-10 Power OFF/ON with the Select Switchdepressed" & vbCrLf & _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Send_PIC()
            End If
        End If
    End Sub

End Class
