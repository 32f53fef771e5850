' Menu handlers that each prepare a code transfer for one instrument model, then hand off to
' Send_232. Each handler follows one sequence: it stores the expected code file name, two operator
' prompts and a model record string in shared fields, and asks the user to pick the file. It then
' checks that the chosen path ends with the expected name, sets the serial port to 19200 baud and
' the prolog flags, and calls Send_232. Send_232 takes no arguments, so the handlers differ only
' in the values they leave in those fields. Cancelling the dialog, or picking a file with another
' name, stops before any serial setup.
Imports System.IO
Imports NorreVio.modGlobal

Partial Public Class galteVo
    Inherits System.Windows.Forms.Form

#Region "PHX-ATRT-03 Hi-Security Codes"
    ''' <summary>
    ''' The remaining handlers in this region repeat these steps and change only the model named in
    ''' the prompts and the second line of ModelMsg.
    ''' </summary>
    Private Sub PhoenixATRT03ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhoenixATRT03ToolStripMenuItem.Click
        ' The shared fields are assigned before the dialog opens, so they keep this item's values
        ' even if the user cancels. Code that reads them later sees the last menu item clicked,
        ' not the last transfer sent.
        CodeFileName = "atrt03_m.hex"
        ' Message1 and Message2 are only stored here and never shown in this file. Their wording
        ' gives the operator the order of steps on the instrument, so editing the text changes
        ' instructions, not program flow.
        Message1 = "Power up the Dratavio ATRT-03 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the Dratavio ATRT-03, click OK"

        ' ModelMsg holds two record lines, each ended with vbCrLf so they stay separate lines. The
        ' first line is the same for every handler in this region and differs from the first line
        ' used throughout the standard region.
        ModelMsg = ":01FFFE0050B2" & vbCrLf
        ' Each variant's second line equals the second line of the same variant in the standard
        ' region, so the first line alone separates the two regions for a given model.
        ModelMsg = ModelMsg & ":01FFFF00FF02" & vbCrLf
        ' Clearing FileName keeps the dialog from opening on a path chosen through an earlier menu
        ' item, which could name a different code file.
        OpenFileDialog1.FileName = ""
        ' The filter is a description, a pipe and then the upper-cased file name as the only
        ' pattern, so the dialog lists just files with that exact name. The user can still type
        ' another name, which is why the test below checks it again.
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        ' Any result other than OK, such as Cancel, ends the handler with the port's baud rate and
        ' the prolog flags untouched.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Compares the tail of the full path with the expected name, upper-casing both so
            ' letter case does not matter. A name that does not match returns without any message
            ' to the user.
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                ' Every path that reaches Send_232 sets 19200 first, so a rate left on the port by
                ' other code does not carry into the transfer.
                SerialPort1.BaudRate = 19200
                ' Prolog_47G is set True, while FastProlog keeps whatever value it already holds.
                ' Only the two handlers that pick the .aax file assign FastProlog.
                Prolog_47G = True
                ' Send_232 comes last because it reads everything assigned above; moving it
                ' earlier would send with the previous item's values.
                Send_232()
            End If
        End If

    End Sub

    ''' <summary>
    ''' This handler follows the same sequence as the one above, with its own prompt wording and
    ''' second record line.
    ''' </summary>
    Private Sub PhoenixATRT03AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhoenixATRT03AToolStripMenuItem.Click
        CodeFileName = "atrt03_m.hex"
        Message1 = "Power up the Dratavio ATRT-03A then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the Dratavio ATRT-03A, click OK"
        ModelMsg = ":01FFFE0050B2" & vbCrLf
        ' This second line is shared with the A variant of the standard region.
        ModelMsg = ModelMsg & ":01FFFF0041C0" & vbCrLf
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
    ''' This handler differs from its neighbours only in the prompts and the second record line.
    ''' </summary>
    Private Sub Phoenix03ACToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Phoenix03ACToolStripMenuItem.Click
        CodeFileName = "atrt03_m.hex"
        Message1 = "Power up the Dratavio ATRT-03AC then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the Dratavio ATRT-03AC, click OK"
        ModelMsg = ":01FFFE0050B2" & vbCrLf
        ' This line is also used by the AC variant of the standard region.
        ModelMsg = ModelMsg & ":01FFFF0043BE" & vbCrLf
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
    ''' This handler sets the same file name, baud rate and flag as the others in this region.
    ''' </summary>
    Private Sub PhoenixATRT03AC8ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhoenixATRT03AC8ToolStripMenuItem.Click
        CodeFileName = "atrt03_m.hex"
        Message1 = "Power up the Dratavio ATRT-03AC8 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the Dratavio ATRT-03AC8, click OK"
        ModelMsg = ":01FFFE0050B2" & vbCrLf
        ' This second line is shared with the AC8 variant of the standard region.
        ModelMsg = ModelMsg & ":01FFFF0038C9" & vbCrLf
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
    ''' This handler repeats the region's sequence; only the text and the second record change.
    ''' </summary>
    Private Sub PhoenixATRT03BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhoenixATRT03BToolStripMenuItem.Click
        CodeFileName = "atrt03_m.hex"
        Message1 = "Power up the Dratavio ATRT-03B then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the Dratavio ATRT-03B, click OK"
        ModelMsg = ":01FFFE0050B2" & vbCrLf
        ' This line is the same as the B variant's second line in the standard region.
        ModelMsg = ModelMsg & ":01FFFF0042BF" & vbCrLf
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
    ''' The BAC and BAT variants close this region. In the standard region BAT comes first, and BAC
    ''' is handled by a generically named item.
    ''' </summary>
    Private Sub PhoenixATRT03BACToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhoenixATRT03BACToolStripMenuItem.Click
        CodeFileName = "atrt03_m.hex"
        Message1 = "Power up the Dratavio ATRT-03BAC then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the Dratavio ATRT-03BAC, click OK"
        ModelMsg = ":01FFFE0050B2" & vbCrLf
        ' The same second line is used by the generically named BAC handler at the end of the
        ' standard region.
        ModelMsg = ModelMsg & ":01FFFF00629F" & vbCrLf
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
    ''' This is the last handler of the first region; it has the same structure as all the others
    ''' here.
    ''' </summary>
    Private Sub PhoenixATRT03BATToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhoenixATRT03BATToolStripMenuItem.Click
        CodeFileName = "atrt03_m.hex"
        Message1 = "Power up the Dratavio ATRT-03BAT then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the Dratavio ATRT-03BAT, click OK"
        ModelMsg = ":01FFFE0050B2" & vbCrLf
        ' This line is shared with the BAT variant of the standard region.
        ModelMsg = ModelMsg & ":01FFFF0054AD" & vbCrLf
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


#End Region
#Region "ATRT-03 Standard Codes"
    ''' <summary>
    ''' Handlers in this region repeat the first region's steps exactly. Their only difference from
    ''' it is the first ModelMsg line, which every handler here shares.
    ''' </summary>
    Private Sub ATRT03ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATRT03ToolStripMenuItem.Click
        CodeFileName = "atrt03_m.hex"
        Message1 = "Power up the ATRT-03 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the ATRT-03, click OK"
        ' This first line replaces the one used throughout the first region, and the second line
        ' below names the variant. For this base model, the second line matches the first region's
        ' base model.
        ModelMsg = ":01FFFE00FF03" & vbCrLf
        ModelMsg = ModelMsg & ":01FFFF00FF02" & vbCrLf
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
    ''' Prompts in this region name the model without the prefix the first region uses, but the
    ''' transfer setup is otherwise identical.
    ''' </summary>
    Private Sub ATRT03AToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATRT03AToolStripMenuItem.Click
        CodeFileName = "atrt03_m.hex"
        Message1 = "Power up the ATRT-03A then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the ATRT-03A, click OK"
        ModelMsg = ":01FFFE00FF03" & vbCrLf
        ' The second line is shared with the first region's A variant; only the line above
        ' differs.
        ModelMsg = ModelMsg & ":01FFFF0041C0" & vbCrLf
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
    ''' This handler has the same sequence, flag and baud rate as the rest of this region.
    ''' </summary>
    Private Sub ATRT03ACToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATRT03ACToolStripMenuItem.Click
        CodeFileName = "atrt03_m.hex"
        Message1 = "Power up the ATRT-03AC then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the ATRT-03AC, click OK"
        ModelMsg = ":01FFFE00FF03" & vbCrLf
        ' This second line equals the one set for the AC variant in the first region.
        ModelMsg = ModelMsg & ":01FFFF0043BE" & vbCrLf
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
    ''' This handler prepares the AC8 variant using this region's shared first line.
    ''' </summary>
    Private Sub ATRT03AC8vToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATRT03AC8vToolStripMenuItem.Click
        CodeFileName = "atrt03_m.hex"
        Message1 = "Power up the ATRT-03AC8 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the ATRT-03AC8, click OK"
        ModelMsg = ":01FFFE00FF03" & vbCrLf
        ' This line is also set by the first region's AC8 handler.
        ModelMsg = ModelMsg & ":01FFFF0038C9" & vbCrLf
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
    ''' This handler differs from the region's others only in its prompts and second record line.
    ''' </summary>
    Private Sub ATRT03BToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATRT03BToolStripMenuItem.Click
        CodeFileName = "atrt03_m.hex"
        Message1 = "Power up the ATRT-03B then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the ATRT-03B, click OK"
        ModelMsg = ":01FFFE00FF03" & vbCrLf
        ' This second line is shared with the first region's B variant.
        ModelMsg = ModelMsg & ":01FFFF0042BF" & vbCrLf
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
    ''' BAT appears before BAC in this region, the reverse of the first region's order.
    ''' </summary>
    Private Sub ATRT03BATToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATRT03BATToolStripMenuItem.Click
        CodeFileName = "atrt03_m.hex"
        Message1 = "Power up the ATRT-03BAT then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the ATRT-03BAT, click OK"
        ModelMsg = ":01FFFE00FF03" & vbCrLf
        ' The same second line is set by the first region's BAT handler.
        ModelMsg = ModelMsg & ":01FFFF0054AD" & vbCrLf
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
    ''' Despite its generic name, this item handles the BAC variant of this region.
    ''' </summary>
    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        CodeFileName = "atrt03_m.hex"
        Message1 = "Power up the ATRT-03BAC then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the ATRT-03BAC, click OK"
        ModelMsg = ":01FFFE00FF03" & vbCrLf
        ' This second line matches the first region's BAC handler.
        ModelMsg = ModelMsg & ":01FFFF00629F" & vbCrLf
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
#End Region
#Region "ATRT-03 Series 2 codes"
    ''' <summary>
    ''' Series 2 handlers use their own code file and a two-step prompt: the operator holds STOP at
    ''' power-up, then starts a handshake.
    ''' </summary>
    Private Sub ATRT03Series2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATRT03Series2ToolStripMenuItem.Click
        ' This name is mixed case, but the filter and the suffix test both upper-case it. The
        ' match therefore does not depend on how the file's name is cased on disk.
        CodeFileName = "ATRT03S2.hex"
        Message1 = "1) Power up the ATRT-03 S2 with the STOP key depressed" & vbCrLf & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "When Prompted to TRANSFER MAIN CODE, click OK"
        ' The base model leaves ModelMsg empty. The A and B variants set a single record with no
        ' trailing vbCrLf, unlike the two-line strings of the earlier regions.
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
    ''' This handler shares the file name and prompts with the Series 2 base handler; only the
    ''' prompt's model letter and ModelMsg differ.
    ''' </summary>
    Private Sub ATRT03ASeries2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATRT03ASeries2ToolStripMenuItem.Click
        CodeFileName = "ATRT03S2.hex"
        Message1 = "1) Power up the ATRT-03A S2 with the STOP key depressed" & vbCrLf & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "When Prompted to TRANSFER MAIN CODE, click OK"
        ' This is one record line without a line ending. The B variant below differs only in the
        ' last four characters.
        ModelMsg = "S104FFFF41BC"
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
    ''' This is the last Series 2 handler in this region and follows the same steps as the A
    ''' variant.
    ''' </summary>
    Private Sub ATRT03BSeries2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ATRT03BSeries2ToolStripMenuItem.Click
        CodeFileName = "ATRT03S2.hex"
        Message1 = "1) Power up the ATRT-03B S2 with the STOP key depressed" & vbCrLf & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "When Prompted to TRANSFER MAIN CODE, click OK"
        ' Apart from its last four characters, this string is the same as the A variant's.
        ModelMsg = "S104FFFF42BB"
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

#End Region
#Region "Breaker Simulator Code"
    ''' <summary>
    ''' This handler uses the shared sequence with an empty ModelMsg, as do the single-model
    ''' handlers after it. No model record string is stored alongside this file.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        CodeFileName = "brksim_m.hex"
        Message1 = "Power up the Breaker Simulator then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the Breaker Simulator, click OK"
        ' The empty string also replaces any record left by an earlier menu item, so a previous
        ' model's ModelMsg cannot reach Send_232 with this file.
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

#End Region
#Region "CBCT Code"

    ''' <summary>
    ''' This handler has the same steps and flag as the previous one; only the file name and the
    ''' model named in the prompts change.
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        CodeFileName = "cbct_m.hex"
        Message1 = "Power up the CBCT then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the CBCT, click OK"
        ' ModelMsg is cleared for the same reason as in the handler above.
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

#End Region
#Region "CBPS Code"

    ''' <summary>
    ''' This handler uses the shortest expected name in the file, which makes the suffix arithmetic
    ''' easy to trace.
    ''' </summary>
    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        CodeFileName = "bps_m.hex"
        Message1 = "Power up the CBPS then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the CBPS, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Worked example: the path C:\fw\bps_m.hex has 15 characters and the expected name has
            ' 9. Substring(6) yields bps_m.hex, the upper-cased forms match, and the transfer
            ' proceeds.
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()

            End If
        End If
    End Sub

#End Region
#Region "CT-3500 Code"

    ''' <summary>
    ''' This handler sets a single-model file with an empty ModelMsg and otherwise the standard
    ''' setup.
    ''' </summary>
    Private Sub CT3500ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CT3500ToolStripMenuItem.Click
        CodeFileName = "ct3500_m.hex"
        Message1 = "Power up the CT-3500 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the CT-3500, click OK"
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

#End Region
#Region "CT-7000 Code"

    ''' <summary>
    ''' This handler differs from the rest in three ways. The prompt asks for front-panel keys
    ''' instead of a power-up, the file has an .aax extension rather than .hex, and both prolog
    ''' flags are cleared.
    ''' </summary>
    Private Sub CT7000ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CT7000ToolStripMenuItem.Click
        ' The suffix test still holds for this extension because it compares the whole expected
        ' name, extension included.
        CodeFileName = "ct7000.aax"
        Message1 = "From the CT-7000 front pannel, enter the following keys: 4,7,ENTER"
        Message2 = "When prompted to SEND DATA NOW by the CT-7000, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                ' Both flags are assigned False here, so neither Prolog_47G nor a FastProlog value
                ' left by earlier code carries into Send_232 for this file.
                Prolog_47G = False
                FastProlog = False
                Send_232()

            End If
        End If
    End Sub

#End Region
#Region "CT-6500 S2 Code"


    ''' <summary>
    ''' The three Series 2 handlers in this region share CT7KS2_M.hex. They differ only in the
    ''' prompts and the single ModelMsg record, which has no line ending.
    ''' </summary>
    Private Sub CT6500S2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CT6500S2ToolStripMenuItem.Click
        CodeFileName = "CT7KS2_M.hex"
        Message1 = "1) Power up the CT-6500 Series 2 with the STOP key depressed" & vbCrLf & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "3) When Prompted to TRANSFER MAIN CODE, click OK"
        ' Each handler in this region sets its own record here, so the shared code file is sent
        ' with a model-specific string.
        ModelMsg = "S104FFFF6598"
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
    ''' This handler has the same structure as the one above, with a different model in the prompts
    ''' and a different record.
    ''' </summary>
    Private Sub CT7000S2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CT7000S2ToolStripMenuItem.Click
        CodeFileName = "CT7KS2_M.hex"
        Message1 = "1) Power up the CT-7000 Series 2 with the STOP key depressed" & vbCrLf & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "3) When Prompted to TRANSFER MAIN CODE, click OK"
        ModelMsg = "S104FFFF708D"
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
    ''' This handler assigns exactly the same file name, prompts and ModelMsg as the handler above.
    ''' Choosing either menu item therefore produces an identical transfer setup.
    ''' </summary>
    Private Sub CT7500S2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CT7500S2ToolStripMenuItem.Click
        CodeFileName = "CT7KS2_M.hex"
        Message1 = "1) Power up the CT-7000 Series 2 with the STOP key depressed" & vbCrLf & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "3) When Prompted to TRANSFER MAIN CODE, click OK"
        ModelMsg = "S104FFFF708D"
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
#End Region
#Region "CT-8000 Code"

    ''' <summary>
    ''' This handler uses the Series 2 style prompts with a hold-STOP power-up, but it sends an
    ''' empty ModelMsg and its own code file.
    ''' </summary>
    Private Sub CT8000ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CT8000ToolStripMenuItem.Click
        CodeFileName = "ct8000_m.hex"
        Message1 = "1) Power up the CT-8000 with the STOP key depressed" & vbCrLf & "2) When prompted to START HANDSHAKE click OK"
        Message2 = "3) When Prompted to TRANSFER MAIN CODE, click OK"
        ' Unlike the Series 2 handlers above, no record string is set, so ModelMsg is cleared for
        ' this file.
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
#End Region
#Region "CT-7500 Code"

    ''' <summary>
    ''' This handler mirrors the earlier .aax handler: the same file and the same cleared flags,
    ''' with only the prompt text naming a different model.
    ''' </summary>
    Private Sub CT7500ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CT7500ToolStripMenuItem.Click
        CodeFileName = "ct7000.aax"
        Message1 = "From the CT-7500 front pannel, enter the following keys: 4,7,ENTER"
        Message2 = "When prompted to SEND DATA NOW by the CT-7500, click OK"
        ModelMsg = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" & CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring(OpenFileDialog1.FileName.Length - CodeFileName.Length).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = False
                ' FastProlog is cleared here as well, making this one of only two places in the
                ' file that assign it.
                FastProlog = False
                Send_232()

            End If
        End If
    End Sub

#End Region

End Class
