Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports

Partial Public Class galteVo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These menu item fields are declared WithEvents, as in the controls file, so a Handles clause
    ''' in any part of this partial class can name them. A field declared without WithEvents could
    ''' not appear in a Handles clause.
    ''' </summary>
    Friend WithEvents MCCB500ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RFD200FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EZCT2KAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MCCB500DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VBT75S2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VBT75PS2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoOhm10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Form.Load runs once, before the form is first shown, so the port list is refreshed before
    ''' the user can open any menu.
    ''' </summary>
    Private Sub galteVo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Ports are scanned on load and again each time the port settings are opened.
        ScanPorts()
    End Sub

    ''' <summary>
    ''' Close raises the form's FormClosing and FormClosed events, and a FormClosing handler that
    ''' sets e.Cancel would keep the form open.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' FileOk is raised when the user accepts a file, before ShowDialog returns, and setting
    ''' e.Cancel here would keep the dialog open. With the body empty, every accepted file goes on
    ''' to the name test in the menu handlers.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub

    ''' <summary>
    ''' Each model handler follows the same path. It loads the shared fields CodeFileName, Message1,
    ''' Message2 and ModelMsg, lets the user pick the code file and checks its name. It then sets
    ''' the port rate and the prolog flags and calls Send_232. The nested Ifs here do the same job
    ''' as the AndAlso used elsewhere, because the name test runs only after OK.
    ''' </summary>
    Private Sub ATRT01S3ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ATRT01S3ToolStripMenuItem1.Click
        CodeFileName = "ATRT01S3.hex"
        ' Chr(13) & Chr(10) is a carriage return and line feed, the same pair as vbCrLf, so the
        ' prompt shows as two lines.
        Message1 = "Power up the ATRT-01 S3 with the Stop Key held down." & Chr(13) & Chr(10) & "When prompted to START HANDSHAKE, click OK."
        ' Message2 is set to empty rather than left alone, so a second prompt stored by a
        ' previously chosen model is not carried into this transfer.
        Message2 = ""
        ' This is a Motorola S1 record, and its last byte is the one's-complement checksum of
        ' count, address and data. Worked: 04+FF+FF+FF = 301 hex, low byte 01, inverted FE.
        ModelMsg = "S104FFFFFFFE" & vbCrLf
        ' Clearing FileName keeps the previous selection from being offered as the default.
        OpenFileDialog1.FileName = ""
        ' The filter pattern is the exact file name, so the dialog lists only files with that
        ' name.
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        ' ShowDialog blocks until the dialog closes. On Cancel the handler ends, but the shared
        ' fields above already hold this model's values, so they stay set until another model is
        ' chosen.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only the end of the chosen path is compared, ignoring case, so any path that ends in
            ' the expected file name passes. If it does not match, the handler returns with no
            ' message and nothing is sent.
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                ' The baud rate and the prolog flags are all set before Send_232 is called. The S3
                ' models use 115200 baud and every other model uses 19200.
                SerialPort1.BaudRate = 115200
                ' Among the handlers in this file, only the two S3 entries assign FastProlog.
                ' Every other handler here sets Prolog_47G alone and leaves FastProlog at whatever
                ' value it already holds.
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub ATRT01BS3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ATRT01BS3ToolStripMenuItem.Click
        ' Uses the same code file as the ATRT-01 S3; only the S1 record's data byte and checksum
        ' differ.
        CodeFileName = "ATRT01S3.hex"
        ' The prompt has the same two steps as the ATRT-01 S3 entry, and only the model name
        ' changes.
        Message1 = "Power up the ATRT-01B S3 with the Stop Key held down." & Chr(13) & Chr(10) & "When prompted to START HANDSHAKE, click OK."
        Message2 = ""
        ' Same S1 checksum rule with data byte 42: 04+FF+FF+42 = 244 hex, low byte 44, inverted
        ' BB.
        ModelMsg = "S104FFFF42BB" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                ' This is the same 115200 rate as the ATRT-01 S3 entry, which sends the same code
                ' file.
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the revision text from the assembly version, fills the About form's labels and shows
    ''' it.
    ''' </summary>
    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAbout.Click
        ' The $ type character declares ver as a String.
        Dim ver$
        ' Version.ToString gives the four parts major.minor.build.revision, separated by dots.
        ver = My.Application.Info.Version.ToString
        frmAbout.lblRevision.Text = "Revision "
        frmAbout.lblRevision.Text &= ver.Substring(0, 3) & ver.Substring(4, 1) & ver.Substring(6, 1)
        frmAbout.lblCopyright.Text = Copyright
        ' frmAbout is used through its default instance, and Show is modeless. The handler returns
        ' at once, and the main form stays usable while the About form is open.
        frmAbout.Show()
    End Sub

    ''' <summary>
    ''' Shows the port selection group box and refreshes the port list each time the settings are
    ''' opened.
    ''' </summary>
    Private Sub mnuPortSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPortSettings.Click
        ' DoEvents lets pending messages run, so the group box is drawn before ScanPorts starts.
        Application.DoEvents()
        gbComSelect.Visible = True
        Application.DoEvents()
        ' ScanPorts runs after the group box is made visible, so the list is refreshed while the
        ' box is already on screen.
        ScanPorts()
        ' This last DoEvents lets the changes made by ScanPorts paint before the handler returns.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The group box is hidden first, whatever the selection, so pressing OK always closes the port
    ''' settings.
    ''' </summary>
    Private Sub btnPortOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPortOK.Click
        gbComSelect.Visible = False
        ' Or evaluates all nine terms rather than short-circuiting, and each term is only a
        ' property read. The test passes when any one button is checked.
        If rb1.Checked Or rb2.Checked Or rb3.Checked Or rb4.Checked Or rb5.Checked Or rb6.Checked Or rb7.Checked Or rb8.Checked Or rb9.Checked Then
            ' "Ready" in txtOut confirms that a port was chosen and its setting saved.
            txtOut.Text = "Ready"
            ' All nine settings are written, not only the checked one, so a port saved earlier is
            ' cleared.
            My.Settings.rb1set = rb1.Checked
            My.Settings.rb2set = rb2.Checked
            My.Settings.rb3set = rb3.Checked
            My.Settings.rb4set = rb4.Checked
            My.Settings.rb5set = rb5.Checked
            My.Settings.rb6set = rb6.Checked
            My.Settings.rb7set = rb7.Checked
            My.Settings.rb8set = rb8.Checked
            My.Settings.rb9set = rb9.Checked
            ' Save writes the user-scoped settings at once, so the nine values carry over to the
            ' next session.
            My.Settings.Save()

        Else
            ' Nothing is saved on this path, so the port saved earlier stays in My.Settings.
            txtOut.Text = "No Com Port Selected"
        End If

    End Sub

    ''' <summary>
    ''' Sets the abort flag and hides the cancel button.
    ''' </summary>
    Private Sub btnCancelXFER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelXFER.Click
        ' The transfer is stopped only through the XferAbort flag; this handler does not touch the
        ' serial port.
        XferAbort = True
        ' Hiding the button keeps it from being clicked again after the flag is already set.
        btnCancelXFER.Visible = False
    End Sub

    Private Sub mnuAccutran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAccutran.Click
        CodeFileName = "Accu_m.hex"
        ' Message1 carries the power-up step and Message2 the later transfer prompt, so this model
        ' has two prompts where the S3 entries have one.
        Message1 = "Power up the Accutran then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the AccuTran, click OK"
        ' Empty, so no model record is set for the Accutran.
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                ' Every handler in this file except the two S3 entries sets this pairing,
                ' Prolog_47G True at 19200 baud.
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub ATO400ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ATO400ToolStripMenuItem.Click
        ' The ATO-400, 400P, 600 and 600P all load ato_600.hex; only the prompt and the model
        ' record differ.
        CodeFileName = "ato_600.hex"
        ' The steps are numbered and split by a CR LF pair. The four ATO handlers share this text
        ' apart from the model name, and they share the same Message2.
        Message1 = "1) Power up the ATO-400 with the STOP key depressed" & Chr(13) & Chr(10) & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "When Prompted to TRANSFER MAIN CODE, click OK"
        ' This is an Intel HEX data record, and its last byte is the checksum, so changing the
        ' data byte means recomputing it. Worked: 01+FF+FF+00+41 = 240 hex, low byte 40, two's
        ' complement C0. The ATO handlers differ only in this data byte and its checksum.
        ModelMsg = ":01FFFF0041C0" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub ATO400PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ATO400PToolStripMenuItem.Click
        CodeFileName = "ato_600.hex"
        Message1 = "1) Power up the ATO-400P with the STOP key depressed" & Chr(13) & Chr(10) & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "When Prompted to TRANSFER MAIN CODE, click OK"
        ' Worked: 01+FF+FF+00+42 = 241 hex, low byte 41, 100-41 = BF, so the ATO-400P record ends
        ' in BF.
        ModelMsg = ":01FFFF0042BF" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub ATO600ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ATO600ToolStripMenuItem1.Click
        CodeFileName = "ato_600.hex"
        Message1 = "1) Power up the ATO-600 with the STOP key depressed" & Chr(13) & Chr(10) & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "When Prompted to TRANSFER MAIN CODE, click OK"
        ' Data byte 43: 01+FF+FF+00+43 = 242 hex, low byte 42, 100-42 = BE.
        ModelMsg = ":01FFFF0043BE" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub ATO600PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ATO600PToolStripMenuItem.Click
        CodeFileName = "ato_600.hex"
        Message1 = "1) Power up the ATO-600P with the STOP key depressed" & Chr(13) & Chr(10) & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "When Prompted to TRANSFER MAIN CODE, click OK"
        ' Data byte 44: 01+FF+FF+00+44 = 243 hex, low byte 43, 100-43 = BD. The four ATO records
        ' use data bytes 41 through 44 in the order of these handlers.
        ModelMsg = ":01FFFF0044BD" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' This follows the same path as the ATO handlers, but the prompt asks for Enter right after
    ''' power-up instead of a STOP-key handshake.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' The ATRT-01, 01B, 01D, 01D-SCE and 01 10V all share atrt_01c.hex and differ only in the
        ' model record's data byte and checksum.
        CodeFileName = "atrt_01c.hex"
        Message1 = "Power up the ATRT-01 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to TRANSFER CODE click OK."
        ' Data byte FF: 01+FF+FF+00+FF = 2FE hex, low byte FE, 100-FE = 02.
        ModelMsg = ":01FFFF00FF02" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        CodeFileName = "atrt_01c.hex"
        Message1 = "Power up the ATRT-01B then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to TRANSFER CODE click OK."
        ' Data byte 42 gives the same record as the ATO-400P entry, with sum 241 hex and checksum
        ' BF.
        ModelMsg = ":01FFFF0042BF" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        CodeFileName = "atrt_01c.hex"
        Message1 = "Power up the ATRT-01D then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to TRANSFER CODE click OK."
        ' Data byte 44 gives sum 243 hex, low byte 43 and checksum BD, the same record as the
        ' ATO-600P entry.
        ModelMsg = ":01FFFF0044BD" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        CodeFileName = "atrt_01c.hex"
        Message1 = "Power up the ATRT-01D-SCE then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to TRANSFER CODE click OK."
        ' Data byte 45: 01+FF+FF+00+45 = 244 hex, low byte 44, 100-44 = BC.
        ModelMsg = ":01FFFF0045BC" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        CodeFileName = "atrt_01c.hex"
        Message1 = "Power up the ATRT-01 10V then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to TRANSFER CODE click OK."
        ' Data byte 53: 01+FF+FF+00+53 = 252 hex, low byte 52, 100-52 = AE.
        ModelMsg = ":01FFFF0053AE" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Series 2 entries load atrt01s2.hex and reuse the ATRT-01 records byte for byte, with
    ''' data FF, 42, 44 and 45 and the same checksums. Only their Message2 differs, asking for the
    ''' main-code prompt.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        CodeFileName = "atrt01s2.hex"
        Message1 = "Power up the ATRT-01 Series 2 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to TRANSFER MAIN CODE click OK."
        ' This is the same record as the ATRT-01 entry, with data FF and checksum 02.
        ModelMsg = ":01FFFF00FF02" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        CodeFileName = "atrt01s2.hex"
        Message1 = "Power up the ATRT-01B Series 2 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to TRANSFER MAIN CODE click OK."
        ModelMsg = ":01FFFF0042BF" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub


    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        CodeFileName = "atrt01s2.hex"
        Message1 = "Power up the ATRT-01D Series 2 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to TRANSFER MAIN CODE click OK."
        ModelMsg = ":01FFFF0044BD" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        CodeFileName = "atrt01s2.hex"
        Message1 = "Power up the ATRT-01D-SCE Series 2 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to TRANSFER MAIN CODE click OK."
        ModelMsg = ":01FFFF0045BC" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub CCI03RatioFinderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CCI03RatioFinderToolStripMenuItem.Click
        ' Both CCI models load atrt03_m.hex and differ only in the second record.
        CodeFileName = "atrt03_m.hex"
        ' Both CCI entries show identical prompts, so the operator sees nothing on screen that
        ' tells the two apart.
        Message1 = "Power up the CCI Ratio Finder then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to TRANSFER CODE click OK."
        ' Two records are sent, at FFFE and FFFF, and each has its own checksum. Worked:
        ' 01+FF+FE+00+43 = 241 hex, low byte 41, two's complement BF. Each line ends in vbCrLf so
        ' the two stay separate records.
        ModelMsg = ":01FFFE0043BF" & vbCrLf
        ' Worked: 01+FF+FF+00+62 = 261 hex, low byte 61, 100-61 = 9F. The plain assignment on the
        ' line above resets ModelMsg, so running this handler again never stacks extra records.
        ModelMsg &= ":01FFFF00629F" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub CCI03ACRatioFinderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CCI03ACRatioFinderToolStripMenuItem.Click
        CodeFileName = "atrt03_m.hex"
        Message1 = "Power up the CCI Ratio Finder then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to TRANSFER CODE click OK."
        ModelMsg = ":01FFFE0043BF" & vbCrLf
        ' The FFFF record here is the same as the ATO-600 one, data 43 and checksum BE. Only this
        ' second record separates the AC model from the first CCI entry.
        ModelMsg &= ":01FFFF0043BE" & vbCrLf
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - Len(CodeFileName)).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

End Class
