' Menu handlers that each prepare one instrument model's code download and pass it to Send_232.
' Every handler runs the same steps in order. It stores the expected code file name, two operator
' prompts and a model string in form fields. It then restricts and shows OpenFileDialog1. Only
' when the user clicks OK on a file whose name ends with the expected one does it set
' SerialPort1's baud rate and the prolog flags and call Send_232, which takes no arguments. The
' fields are written before the dialog opens, so a cancelled dialog still leaves them holding the
' chosen model's values.
Partial Public Class galteVo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DigiTimer download expects an .aax file rather than .hex. It is one of the handlers that
    ''' clear both Prolog_47G and FastProlog, so Send_232 runs with both flags False. Its Message1
    ''' asks for keys typed on the unit's front panel instead of a timed power-up.
    ''' </summary>
    Private Sub DigiTimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DigiTimerToolStripMenuItem.Click
        CodeFileName = "digitime.aax"
        Message1 = "From the DigiTimer front pannel, enter the following keys: 4,7,ENTER"
        Message2 = "When prompted to SEND DATA NOW by the DigiTimer, click OK"
        ModelMsg = ""
        ' Clearing FileName first keeps an earlier selection out of the name box, so each download
        ' begins with no file chosen.
        OpenFileDialog1.FileName = ""
        ' In a dialog filter the text after the bar is the pattern, and here the pattern is the
        ' exact file name. The dialog therefore lists only files named DIGITIME.AAX. The
        ' description before the bar ends in a space.
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper

        ' AndAlso short-circuits, so the name is tested only after OK. The test compares the last
        ' CodeFileName.Length characters of the full path, upper-cased on both sides. For example,
        ' C:\fw\DigiTime.AAX is 18 characters, so Substring(18 - 12 = 6) gives DigiTime.AAX, which
        ' matches DIGITIME.AAX. This also catches a different name typed into the box, which the
        ' filter pattern alone does not block.
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            ' Every handler assigns BaudRate before sending, so a rate chosen for an earlier model
            ' never carries into this download.
            SerialPort1.BaudRate = 19200
            ' Both flags are form fields that keep whatever value was last written. Setting both
            ' here fixes the prolog choice for this model regardless of earlier handlers.
            Prolog_47G = False
            FastProlog = False
            Send_232()
        End If

    End Sub

    ''' <summary>
    ''' ATO250 download at 19200 baud with Prolog_47G set. FastProlog is not assigned here, so it
    ''' keeps whatever value an earlier handler or other code left in it. The same holds for every
    ''' handler below that sets only Prolog_47G.
    ''' </summary>
    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem19.Click
        CodeFileName = "ato250.hex"
        Message1 = "Power up the ATO250 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the ATO250, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        ' Only the tail of the path is compared. C:\ATO250.HEX is 13 characters, and Substring(13
        ' - 10 = 3) gives ATO250.HEX, which passes.
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200
            Prolog_47G = True
            Send_232()
        End If

    End Sub

    ''' <summary>
    ''' Same sequence as the ATO250 handler, using accuohm.hex. Any path ending in ACCUOHM.HEX
    ''' passes. For example, C:\fw\AccuOhm.HEX is 17 characters, so Substring(17 - 11 = 6) gives
    ''' AccuOhm.HEX, which upper-cases to a match.
    ''' </summary>
    Private Sub AccuOhmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccuOhmToolStripMenuItem.Click
        CodeFileName = "accuohm.hex"
        Message1 = "Power up the AccuOhm then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the AccuOhm, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200
            Prolog_47G = True
            Send_232()
        End If

    End Sub

    ''' <summary>
    ''' AccuOhm-OT download. It has the same port settings and flag as the AccuOhm handler and
    ''' differs only in file name and prompt wording.
    ''' </summary>
    Private Sub AccuOhmOTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccuOhmOTToolStripMenuItem.Click
        CodeFileName = "accuot.hex"
        Message1 = "Power up the AccuOhm-OT then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the AccuOhm-OT, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200
            Prolog_47G = True
            Send_232()
        End If

    End Sub

    ''' <summary>
    ''' AccuOhm-200 download. Message1 here contains vbCrLf, so the power-up prompt shows on two
    ''' lines. The port and flag settings match the other 19200-baud handlers.
    ''' </summary>
    Private Sub AccuOhm200ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccuOhm200ToolStripMenuItem.Click
        CodeFileName = "accu200.hex"
        Message1 = "Power up the AccuOhm-200 then IMMEDIATELY hit Enter" & vbCrLf & " (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the AccuOhm-200, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200
            Prolog_47G = True
            Send_232()
        End If

    End Sub

    ''' <summary>
    ''' AutoOhm download, following the same select, verify, configure and send order as the
    ''' handlers above.
    ''' </summary>
    Private Sub AutoOhmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoOhmToolStripMenuItem.Click
        CodeFileName = "autoohm.hex"
        Message1 = "Power up the AutoOhm then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the AutoOhm, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200
            Prolog_47G = True
            Send_232()
        End If

    End Sub

    ''' <summary>
    ''' AutoOhm-100 S2 download. CodeFileName is mixed case, but the filter uses its upper-case form
    ''' and the check upper-cases both sides. The stored case therefore never affects which files
    ''' are accepted.
    ''' </summary>
    Private Sub AutoOhm100S2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoOhm100S2ToolStripMenuItem.Click
        CodeFileName = "AO_100S2.hex"
        Message1 = "Power up the AutoOhm-100 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the AutoOhm-100, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200
            Prolog_47G = True
            Send_232()
        End If

    End Sub

    ''' <summary>
    ''' AutoOhm-200 S2 download with the AutoOhm-100 S2 settings.
    ''' </summary>
    Private Sub AutoOhm200S2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoOhm200S2ToolStripMenuItem.Click
        CodeFileName = "AO_200S2.hex"
        Message1 = "Power up the AutoOhm-200 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the AutoOhm-200, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            ' The colon puts two statements on one line. Both run before Send_232, just as the
            ' separate lines do in the handlers above.
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If

    End Sub

    ''' <summary>
    ''' DMOM-100 download. The file name dmom_m.hex is the only thing besides the prompt text that
    ''' sets it apart from the DMOM-200 handler.
    ''' </summary>
    Private Sub DMOM100ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DMOM100ToolStripMenuItem.Click
        CodeFileName = "dmom_m.hex"
        Message1 = "Power up the DMOM-100 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the DMOM-100, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If

    End Sub

    ''' <summary>
    ''' DMOM-200 download. It has the same 19200 baud and Prolog_47G setting as DMOM-100, with its
    ''' own file.
    ''' </summary>
    Private Sub DMOM200ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DMOM200ToolStripMenuItem.Click
        CodeFileName = "dmom_2.hex"
        Message1 = "Power up the DMOM-200 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the DMOM-200, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If

    End Sub

    ''' <summary>
    ''' DMOM-100 S2 download. It uses a separate file from the original DMOM-100, so picking the
    ''' wrong DMOM menu entry is caught by the name check.
    ''' </summary>
    Private Sub DMOM100S2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DMOM100S2ToolStripMenuItem.Click
        CodeFileName = "dm100S2.hex"
        Message1 = "Power up the DMOM-100 S2 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the DMOM-100 S2, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If

    End Sub

    ''' <summary>
    ''' DMOM-200 S2 download with the same settings as the other DMOM handlers.
    ''' </summary>
    Private Sub DMOM200S2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DMOM200S2ToolStripMenuItem.Click
        CodeFileName = "dm200S2.hex"
        Message1 = "Power up the DMOM-200 S2 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the DMOM-200 S2, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If

    End Sub

    ''' <summary>
    ''' Herculito download. It uses herc.hex with the standard 19200-baud, Prolog_47G settings and
    ''' no model string.
    ''' </summary>
    Private Sub HerculitoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HerculitoToolStripMenuItem.Click
        CodeFileName = "herc.hex"
        Message1 = "Power up the Herculito then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the Herculito, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If
    End Sub

    ''' <summary>
    ''' EZCT-2000A download. The prompts describe a STOP-key power-up and handshake instead of
    ''' pressing Enter right after power-up. The port settings and the Send_232 call are the same as
    ''' the Enter-timed handlers, so the difference lies only in what the operator is told.
    ''' </summary>
    Private Sub EZCT2000AToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EZCT2000AToolStripMenuItem1.Click
        CodeFileName = "EZCT2A_M.hex"
        Message1 = "Power up the EZCT-2000A with the STOP key depressed" & vbCrLf & "When prompted to START HANDSHAKE, click OK."
        Message2 = "When prompted to TRANSFER MAIN CODE click OK."
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If

    End Sub

    ''' <summary>
    ''' EZCT-2000B download. Its file name has a lower-case b, but it is matched case-insensitively
    ''' like the rest.
    ''' </summary>
    Private Sub EZCT2000BToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EZCT2000BToolStripMenuItem1.Click
        CodeFileName = "EZCT2b_M.hex"
        Message1 = "Power up the EZCT-2000B with the STOP key depressed" & vbCrLf & "When prompted to START HANDSHAKE, click OK."
        Message2 = "When prompted to TRANSFER MAIN CODE click OK."
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If

    End Sub

    ''' <summary>
    ''' EZCT download. It shares ctct_m.hex with the EZCT-10 handler below, and the two differ only
    ''' in Message1 and ModelMsg. ModelMsg, which ends in vbCrLf, is therefore the value that tells
    ''' the two models apart when Send_232 runs.
    ''' </summary>
    Private Sub ToolStripMenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem21.Click
        CodeFileName = "ctct_m.hex"
        Message1 = "Power up the EZCT then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the EZCT, click OK"
        ' Unlike most handlers, ModelMsg is non-empty here, and the line break is part of the
        ' stored value.
        ModelMsg = ":01FFFF000001" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If
    End Sub

    ''' <summary>
    ''' EZCT-10 download. It has the same file, baud rate and flag as the EZCT handler, and only the
    ''' ModelMsg text differs.
    ''' </summary>
    Private Sub ToolStripMenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem22.Click
        CodeFileName = "ctct_m.hex"
        Message1 = "Power up the EZCT-10 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the EZCT, click OK"
        ModelMsg = ":01FFFF000AF7" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If
    End Sub

    ''' <summary>
    ''' EZCT-2000 download using the STOP-key handshake prompts.
    ''' </summary>
    Private Sub ToolStripMenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem23.Click
        CodeFileName = "ezct2k_m.hex"
        Message1 = "1) Power up the EZCT-2000 with the STOP key depressed" & vbCrLf & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "When Prompted to TRANSFER MAIN CODE, click OK"
        ' vbCrLf joined to an empty string leaves ModelMsg holding just the line break, not an
        ' empty string as in most other handlers.
        ModelMsg = vbCrLf & ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If
    End Sub

    ''' <summary>
    ''' EZCT Series 2 download with the STOP-key handshake prompts and an empty ModelMsg.
    ''' </summary>
    Private Sub ToolStripMenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem24.Click
        CodeFileName = "ezcts2_m.hex"
        Message1 = "1) Power up the EZCT Series 2 with the STOP key depressed" & vbCrLf & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "When Prompted to TRANSFER MAIN CODE, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If
    End Sub

    ''' <summary>
    ''' EZCT Series 2A download. It mirrors the Series 2 handler with its own file.
    ''' </summary>
    Private Sub ToolStripMenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem25.Click
        CodeFileName = "ezcts2Am.hex"
        Message1 = "1) Power up the EZCT Series 2A with the STOP key depressed" & vbCrLf & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "When Prompted to TRANSFER MAIN CODE, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If
    End Sub

    ''' <summary>
    ''' IRM-5000W umbilical probe download. It pairs with the next handler: both use meg2.hex, the
    ''' same prompts and the same port settings, and only ModelMsg differs. As in the DigiTimer
    ''' handler, both prolog flags are cleared.
    ''' </summary>
    Private Sub IRM5000WUmbilicalIRProbeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IRM5000WUmbilicalIRProbeToolStripMenuItem.Click
        CodeFileName = "meg2.hex"
        ' Message1 is built over several statements with &= and vbCr breaks, so the operator sees
        ' a numbered multi-line procedure.
        Message1 = "1) The Unit MUST be powered from AC SOURCE!" & vbCr & vbCr
        Message1 &= "2) Power up the IRM-5000 then immediately depress and hold" & vbCr
        Message1 &= "    the 4 key on the IRM-5000 keypad" & vbCr & vbCr
        Message1 &= "3) When the IRM-5000 beeps (recognizes the 4 key) then" & vbCr
        Message1 &= "    immediatly enter 7, then Enter on the IRM-5000 keypad" & vbCr
        Message2 = "When prompted to Transfer Code, click OK"
        ModelMsg = ":01FFFF0054AD" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = False : FastProlog = False
            Send_232()
        End If
    End Sub

    ''' <summary>
    ''' IRM-5000W newer probe download. It is identical to the umbilical handler except for the
    ''' ModelMsg text, so choosing the wrong probe entry still passes the file check.
    ''' </summary>
    Private Sub IRM5000WNewerIRProbeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IRM5000WNewerIRProbeToolStripMenuItem.Click
        CodeFileName = "meg2.hex"
        Message1 = "1) The Unit MUST be powered from AC SOURCE!" & vbCr & vbCr
        Message1 &= "2) Power up the IRM-5000 then immediately depress and hold" & vbCr
        Message1 &= "    the 4 key on the IRM-5000 keypad" & vbCr & vbCr
        Message1 &= "3) When the IRM-5000 beeps (recognizes the 4 key) then" & vbCr
        Message1 &= "    immediatly enter 7, then Enter on the IRM-5000 keypad" & vbCr
        Message2 = "When prompted to Transfer Code, click OK"
        ModelMsg = ":01FFFF00FF02" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = False : FastProlog = False
            Send_232()
        End If
    End Sub

    ''' <summary>
    ''' IRM-5000S download. It is one of the two handlers that use 9600 baud instead of 19200, and
    ''' it sets Prolog_47G only.
    ''' </summary>
    Private Sub IRM5000SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IRM5000SToolStripMenuItem.Click
        CodeFileName = "irm5ks_m.hex"
        Message1 = "NOTE: The IRM-5000S MUST be powered from the AC SOURCE!!" & vbCr & vbCr
        ' The two literals are joined with &, which yields one line of prompt text after the blank
        ' line from the double vbCr above.
        Message1 &= "Power up the IRM-5000S then IMMEDIATELY hit Enter " & "(or click OK) on this computer"
        Message2 = "When prompted to transfer code by the IRM-5000S, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 9600 : Prolog_47G = True
            Send_232()
        End If
    End Sub

    ''' <summary>
    ''' IRM-5000L download, also at 9600 baud. It follows the same AC-power warning and Enter-timed
    ''' prompt as the IRM-5000S handler.
    ''' </summary>
    Private Sub IRM5000LToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IRM5000LToolStripMenuItem.Click
        CodeFileName = "5000L_m.hex"
        Message1 = "NOTE: The IRM-5000L MUST be powered from the AC SOURCE!!" & vbCr & vbCr
        Message1 &= "Power up the IRM-5000L then IMMEDIATELY hit Enter " & "(or click OK) on this computer"
        Message2 = "When prompted to transfer code by the IRM-5000L, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 9600 : Prolog_47G = True
            Send_232()
        End If
    End Sub

    ''' <summary>
    ''' IRM-5000P download. It shares the IRM-5000S prompt style but runs at 19200 baud, so the rate
    ''' follows the model, not the family name.
    ''' </summary>
    Private Sub IRM5000PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IRM5000PToolStripMenuItem.Click
        CodeFileName = "5000P_m.hex"
        Message1 = "NOTE: The IRM-5000P MUST be powered from the AC SOURCE!!" & vbCr & vbCr
        Message1 &= "Power up the IRM-5000P then IMMEDIATELY hit Enter " & "(or click OK) on this computer"
        Message2 = "When prompted to transfer code by the IRM-5000P, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If
    End Sub

    ''' <summary>
    ''' LTCA-10 download. It shares LTCA_m.hex with the LTCA-40 handler, and the two differ only in
    ''' the model number in Message1 and in ModelMsg. This ModelMsg begins with S instead of the
    ''' colon used by the EZCT and IRM entries.
    ''' </summary>
    Private Sub LTCA10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTCA10ToolStripMenuItem.Click
        CodeFileName = "LTCA_m.hex"
        Message1 = "1) Power up the LTCA-10 with the STOP key depressed" & vbCrLf & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "When Prompted to TRANSFER MAIN CODE, click OK"
        ModelMsg = "S104FFFF0AF3" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If
    End Sub

    ''' <summary>
    ''' LTCA-40 download. Its file, prompts and port settings match LTCA-10, so ModelMsg is the
    ''' value that tells the two apart for Send_232.
    ''' </summary>
    Private Sub LTCA40ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTCA40ToolStripMenuItem.Click
        CodeFileName = "LTCA_m.hex"
        Message1 = "1) Power up the LTCA-40 with the STOP key depressed" & vbCrLf & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "When Prompted to TRANSFER MAIN CODE, click OK"
        ModelMsg = "S104FFFF28D5" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If
    End Sub

    ''' <summary>
    ''' PCI-600 download. It uses the standard Enter-timed prompts, 19200 baud, Prolog_47G and an
    ''' empty ModelMsg.
    ''' </summary>
    Private Sub PCI600ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCI600ToolStripMenuItem.Click
        CodeFileName = "PCI600_m.hex"
        Message1 = "Power up the PCI-600 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the PCI-600, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) AndAlso (OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper) Then
            SerialPort1.BaudRate = 19200 : Prolog_47G = True
            Send_232()
        End If
    End Sub

End Class
