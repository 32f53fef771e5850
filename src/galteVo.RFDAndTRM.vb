' Menu handlers that each prepare the form to send one instrument's code file over the serial
' port. Each handler writes the same form-level fields (CodeFileName, Message1, Message2 and
' ModelMsg), then asks the user to pick a file whose name must match CodeFileName. Only on a match
' does it set SerialPort1's baud rate and the Prolog_47G/FastProlog flags, then call Send_232, or
' Send_PIC for two models. These values are fields rather than arguments, so whatever the send
' call reads from them is what the last handler wrote, and every assignment must come before the
' send. The handlers follow three patterns: 19200 baud with Prolog_47G set, 115200 baud with
' FastProlog set, and 115200 baud with Send_PIC, plus one 19200 case with both flags cleared.
Imports System.IO
Imports System.IO.Ports

Partial Public Class galteVo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resistor Encoder uses the 19200-baud path with Prolog_47G set. Like every handler below, it
    ''' does nothing more if the user cancels the dialog or picks a file with another name, and it
    ''' shows no message in either case.
    ''' </summary>
    Private Sub ResistorEncoderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResistorEncoderToolStripMenuItem.Click
        ' CodeFileName serves as both the dialog's filter pattern and the suffix the chosen path
        ' must end with. Both sides of the comparison are upper-cased, so the case written here
        ' does not matter.
        CodeFileName = "resenc_m.hex"
        ' Message1 spans two lines joined by vbCrLf. Message1 and Message2 hold per-model operator
        ' instructions and are set before the dialog opens, so they are in place when the send
        ' call runs.
        Message1 = "1) Power up the Resistor Encoder with all three keys depressed" + vbCrLf + _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = "When Prompted to TRANSFER MAIN CODE, click OK"
        ' The empty ModelMsg is assigned explicitly so that a value left by an earlier handler,
        ' such as the VBT-60's, does not carry over into this transfer.
        ModelMsg = ""
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        ' The pattern half of the filter is the upper-cased file name itself, giving "Code File
        ' |RESENC_M.HEX", so the dialog lists only files with exactly that name.
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' This is an upper-cased tail comparison. For the path C:\fw\resenc_m.hex (18
            ' characters) and the 12-character name, Substring(6) yields resenc_m.hex, which
            ' matches. Only the tail is checked, so old_resenc_m.hex also passes. The start index
            ' must not be negative, which holds for any full path at least as long as the name.
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                ' The baud rate is set on the port before Send_232 runs; in these handlers 19200
                ' goes with the Prolog_47G path.
                SerialPort1.BaudRate = 19200
                ' The Prolog_47G handlers never assign FastProlog, so it keeps whatever value the
                ' last 115200-baud or CT-6500 handler gave it.
                Prolog_47G = True
                ' Reached only after the name check passes, when all the fields above are already
                ' written.
                Send_232()
            End If
        End If
    End Sub
    ''' <summary>
    ''' RFD-200 follows the same 19200/Prolog_47G steps as the Resistor Encoder. Only the file name
    ''' and prompts differ, and this prompt asks the operator to respond right after power-up
    ''' instead of holding keys.
    ''' </summary>
    Private Sub RFD200ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RFD200ToolStripMenuItem1.Click
        CodeFileName = "RFD200_m.hex"
        Message1 = "Power up the RFD-200 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the RFD-200, click OK"
        ModelMsg = ""
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        ' The filter becomes Code File |RFD200_M.HEX; the mixed case in CodeFileName is
        ' upper-cased here and again in the check below.
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' RFD200_m.hex is 12 characters long, so the check compares the last 12 characters of
            ' the chosen path.
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' RFD-200 Series 2 runs the same flow as the RFD-200 handler but with its own code file,
    ''' RFD2S2_m.hex.
    ''' </summary>
    Private Sub RFD200S2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RFD200S2ToolStripMenuItem.Click
        CodeFileName = "RFD2S2_m.hex"
        Message1 = "Power up the RFD-200 Series 2 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the RFD-200 Series 2, click OK"
        ModelMsg = ""
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' RFD2S2_m.hex is also 12 characters long, so choosing RFD200_m.hex here fails because
            ' the two tails differ.
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' True Three Phase TTR uses the 19200-baud Prolog_47G flow. Its Message1 is a two-step
    ''' instruction like the Resistor Encoder's, and Message2 asks for a second confirmation.
    ''' </summary>
    Private Sub TriPhaseTTRToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TriPhaseTTRToolStripMenuItem.Click
        CodeFileName = "ttpttr_m.hex"
        Message1 = "1) Power up the True Three Phase TTR with the STOP key depressed" + vbCrLf + _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = "When Prompted to TRANSFER MAIN CODE, click OK"
        ModelMsg = ""
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' VBT-60 is the first handler with a non-empty ModelMsg. It loads the same code file as the
    ''' VBT-80, so ModelMsg is the only field that separates the two models when Send_232 is called.
    ''' </summary>
    Private Sub VBT60ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VBT60ToolStripMenuItem.Click
        CodeFileName = "VacBtl_m.hex"
        Message1 = "Power up the VBT-60 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the VBT-60, click OK"
        ' ModelMsg ends in vbCrLf, making it a complete line. The VBT-80 and VBT-80P values differ
        ' from this one only in their last four characters.
        ModelMsg = ":01FFFF0041C0" + vbCrLf
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' VBT-80 runs the same 19200/Prolog_47G steps as the VBT-60; the prompts and ModelMsg are its
    ''' only per-model values.
    ''' </summary>
    Private Sub VBT80ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VBT80ToolStripMenuItem.Click
        ' Note code file is shared with VBT-60
        CodeFileName = "VacBtl_m.hex"
        Message1 = "Power up the VBT-80 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the VBT-80, click OK"
        ' This differs from the VBT-60 ModelMsg, so choosing the right menu item matters even
        ' though the dialog accepts the same VacBtl_m.hex.
        ModelMsg = ":01FFFF0042BF" + vbCrLf
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' VBT-80P has its own code file, VBT80P_m.hex, and a third ModelMsg value, with the same
    ''' 19200-baud Prolog_47G send.
    ''' </summary>
    Private Sub VBT80PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VBT80PToolStripMenuItem.Click
        CodeFileName = "VBT80P_m.hex"
        Message1 = "Power up the VBT-80P then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the VBT-80P, click OK"
        ModelMsg = ":01FFFF0043BE" + vbCrLf
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' WRM-10 uses the 19200-baud Prolog_47G flow with an empty ModelMsg, like the RFD-200
    ''' handlers.
    ''' </summary>
    Private Sub WRM10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WRM10ToolStripMenuItem.Click
        CodeFileName = "WRM10_m.hex"
        Message1 = "Power up the WRM-10 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the WRM-10, click OK"
        ModelMsg = ""
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' WRM-10P runs the same flow as the WRM-10 with its own file. Choosing WRM10_m.hex here
    ''' compares the 12-character tail \WRM10_m.hex against WRM10P_m.hex and fails.
    ''' </summary>
    Private Sub WRM10PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WRM10PToolStripMenuItem.Click
        CodeFileName = "WRM10P_m.hex"
        Message1 = "Power up the WRM-10P then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the WRM-10P, click OK"
        ModelMsg = ""
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The handler named WRM40 loads the WRM-40P file, WRM40P_m.hex, using the same 19200-baud
    ''' Prolog_47G steps.
    ''' </summary>
    Private Sub WRM40ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WRM40ToolStripMenuItem.Click
        CodeFileName = "WRM40P_m.hex"
        Message1 = "Power up the WRM-40P then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the WRM-40P, click OK"
        ModelMsg = ""
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' TRM-40 is the first of the 115200-baud handlers. It clears Prolog_47G and sets FastProlog.
    ''' Message2 is empty, and both instructions sit in Message1.
    ''' </summary>
    Private Sub TRM40ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRM40ToolStripMenuItem.Click
        CodeFileName = "TRM_M.hex"
        Message1 = "Power up the TRM-40 with the Stop Key held down." + vbCrLf + "When prompted to START HANDSHAKE, click OK."
        Message2 = ""
        ' This ModelMsg starts with S1 instead of the colon used by the VBT handlers. The TRM-20
        ' shares TRM_M.hex and differs from this handler only in the model name and ModelMsg.
        ModelMsg = "S104FFFF28D5" + vbCrLf
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                ' Both flags are written explicitly below, so no value left by a previous
                ' 19200-baud handler affects this send.
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' TRM-20 matches the TRM-40 handler except for the prompt text and ModelMsg; both load
    ''' TRM_M.hex.
    ''' </summary>
    Private Sub TRM20ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRM20ToolStripMenuItem.Click
        CodeFileName = "TRM_M.hex"
        Message1 = "Power up the TRM-20 with the Stop Key held down." + vbCrLf + "When prompted to START HANDSHAKE, click OK."
        Message2 = ""
        ' The TRM-203 handler uses this same ModelMsg but loads TRM403_M.hex instead.
        ModelMsg = "S104FFFF14E9" + vbCrLf
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the only handler that sends at 19200 with both Prolog_47G and FastProlog cleared. It
    ''' loads ct7000.aax and prompts for the CT-6500 keypad sequence.
    ''' </summary>
    Private Sub ToolStripMenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem27.Click
        ' This is the only code file here without a .hex extension; the filter and suffix check
        ' work the same way on CT7000.AAX.
        CodeFileName = "ct7000.aax"
        Message1 = "From the CT-6500 front pannel, enter the following keys: 4,7,ENTER"
        Message2 = "When prompted to SEND DATA NOW by the CT-6500, click OK"
        ModelMsg = ""
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                ' Clearing both flags is what separates this path from the Prolog_47G and
                ' FastProlog paths that also call Send_232.
                Prolog_47G = False
                FastProlog = False
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' CVT-765 uses the 115200-baud FastProlog flow with its own file, CVT765_M.hex.
    ''' </summary>
    Private Sub ToolStripMenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem28.Click
        CodeFileName = "CVT765_M.hex"
        Message1 = "Power up the CVT-765 with the Stop Key held down." + vbCrLf + "When prompted to START HANDSHAKE, click OK."
        Message2 = ""
        ' The AutoOhm-200 S3, DigiTimer S2 and DigiTimer S2PC handlers use this same ModelMsg
        ' string.
        ModelMsg = "S104FFFFFFFE" + vbCrLf
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' AutoOhm-200 S3 follows the same steps and ModelMsg as the CVT-765, and shares AOhmS3_M.hex
    ''' with the DMOM-200 S3 handler.
    ''' </summary>
    Private Sub ToolStripMenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem29.Click
        CodeFileName = "AOhmS3_M.hex"
        Message1 = "Power up the AutoOhm-200 S3 with the Stop Key held down." + vbCrLf + "When prompted to START HANDSHAKE, click OK."
        Message2 = ""
        ModelMsg = "S104FFFFFFFE" + vbCrLf
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' DMOM-200 S3 uses the same file as the AutoOhm-200 S3 and is separated from it only by the
    ''' prompt and a different ModelMsg.
    ''' </summary>
    Private Sub ToolStripMenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem30.Click
        CodeFileName = "AOhmS3_M.hex"
        Message1 = "Power up the DMOM-200 S3 with the Stop Key held down." + vbCrLf + "When prompted to START HANDSHAKE, click OK."
        Message2 = ""
        ModelMsg = "S104FFFF44B9" + vbCrLf
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' DMOM-600 uses the 115200-baud FastProlog send with an empty ModelMsg, which clears any value
    ''' an earlier handler set.
    ''' </summary>
    Private Sub ToolStripMenuItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem31.Click
        CodeFileName = "DM600_M.hex"
        Message1 = "Power up the DMOM-600 with the Stop Key held down." + vbCrLf + "When prompted to START HANDSHAKE, click OK."
        Message2 = ""
        ModelMsg = ""
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' DigiTimer S2 uses the 115200 FastProlog flow. The S2+ handler below loads the same
    ''' DigiS2_m.hex and differs only in ModelMsg and prompt.
    ''' </summary>
    Private Sub DigiTimerS2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DigiTimerS2ToolStripMenuItem.Click
        CodeFileName = "DigiS2_m.hex"
        Message1 = "1) Cycle the DigiTimer S2  Power OFF/ON with the STOP key depressed" + vbCrLf + _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ModelMsg = "S104FFFFFFFE" + vbCrLf
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub TransferCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferCodeToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' DigiTimer S2+ matches the DigiTimer S2 handler except for the model name in Message1 and its
    ''' ModelMsg, which it shares with the DigiTimer S2PC+ handler.
    ''' </summary>
    Private Sub DigiTimerS2ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DigiTimerS2ToolStripMenuItem1.Click
        CodeFileName = "DigiS2_m.hex"
        Message1 = "1) Cycle the DigiTimer S2+  Power OFF/ON with the STOP key depressed" + vbCrLf + _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ModelMsg = "S104FFFF50AD" + vbCrLf
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' RFD-200 Series 3 is the last 19200-baud Prolog_47G handler, with its own RFD2S3_m.hex and an
    ''' empty ModelMsg.
    ''' </summary>
    Private Sub RFD200S3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RFD200S3ToolStripMenuItem.Click
        CodeFileName = "RFD2S3_m.hex"
        Message1 = "Power up the RFD-200 Series 3 then IMMEDIATELY hit Enter (or click OK) on this computer"
        Message2 = "When prompted to transfer code by the RFD-200 Series 3, click OK"
        ModelMsg = ""
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 19200
                Prolog_47G = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' CT-3500 S2 sends through Send_PIC instead of Send_232 and sets only the baud rate.
    ''' Prolog_47G and FastProlog are not touched, so they keep their earlier values.
    ''' </summary>
    Private Sub CT3500S2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CT3500S2ToolStripMenuItem.Click
        ' The check needs the exact 12-character tail CT3500S2.HEX after upper-casing.
        CodeFileName = "CT3500S2.hex"
        Message1 = "1) Cycle the CT-3500 S2  Power OFF/ON with the STOP key depressed" + vbCrLf + _
                   "2) When prompted to START HANDSHAKE click OK"
        Message2 = ""
        ModelMsg = ""
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                ' Send_PIC is reached only after the port rate has been set to 115200.
                Send_PIC()
            End If
        End If
    End Sub

    ''' <summary>
    ''' For the DigiTimer S2PC, Message1 tells the operator to wait for repeated beeping instead of
    ''' holding a key; the send itself is the 115200 FastProlog path.
    ''' </summary>
    Private Sub DigiTimerS2PCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DigiTimerS2PCToolStripMenuItem.Click
        CodeFileName = "DTS2PC_m.hex"
        Message1 = "1) Cycle the DigiTimer S2PC  Power OFF/ON" + vbCrLf + _
                   "2) When the DigiTmer S2PC starts to beep repeatedly, click OK"
        Message2 = ""
        ModelMsg = "S104FFFFFFFE" + vbCrLf
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' DigiTimer S2PC+ loads the same DTS2PC_m.hex as the S2PC handler and is distinguished by the
    ''' ModelMsg it shares with the DigiTimer S2+.
    ''' </summary>
    Private Sub DigiTimerS2PCToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DigiTimerS2PCToolStripMenuItem1.Click
        CodeFileName = "DTS2PC_m.hex"
        Message1 = "1) Cycle the DigiTimer S2PC+  Power OFF/ON" + vbCrLf + _
                   "2) When the DigiTmer S2PC+ starts to beep repeatedly, click OK"
        Message2 = ""
        ModelMsg = "S104FFFF50AD" + vbCrLf
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' TRM-203 loads TRM403_M.hex instead of TRM_M.hex, so the TRM-20 file is rejected here: a path
    ''' ending in TRM_M.hex has a 12-character tail that does not equal TRM403_M.HEX.
    ''' </summary>
    Private Sub TRM203ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRM203ToolStripMenuItem.Click
        CodeFileName = "TRM403_M.hex"
        Message1 = "Power up the TRM-203 with the Stop Key held down." + vbCrLf + "When prompted to START HANDSHAKE, click OK."
        Message2 = ""
        ModelMsg = "S104FFFF14E9" + vbCrLf
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' TRM-403 uses the same file as the TRM-203 but the same ModelMsg as the TRM-40, so the file
    ''' and ModelMsg are chosen independently of each other.
    ''' </summary>
    Private Sub TRM403ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRM403ToolStripMenuItem.Click
        CodeFileName = "TRM403_M.hex"
        Message1 = "Power up the TRM-403 with the Stop Key held down." + vbCrLf + "When prompted to START HANDSHAKE, click OK."
        Message2 = ""
        ModelMsg = "S104FFFF28D5" + vbCrLf
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' SSV is the second Send_PIC handler; like the CT-3500 S2, it sets only the baud rate before
    ''' sending.
    ''' </summary>
    Private Sub ToolStripMenuItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem32.Click
        ' SSV.hex is 7 characters long, so only the last 7 characters of the path are compared.
        ' For example, C:\fw\MySSV.hex passes because its tail is SSV.hex.
        CodeFileName = "SSV.hex"
        Message1 = "To load code, turn on the SSV and immediately click OK"
        Message2 = ""
        ModelMsg = ""
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Send_PIC()
            End If
        End If
    End Sub

    ''' <summary>
    ''' CT-7000 S3 uses the 115200 FastProlog send of CT7KS3_M.hex.
    ''' </summary>
    Private Sub CT7000S3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CT7000S3ToolStripMenuItem.Click
        CodeFileName = "CT7KS3_M.hex"
        Message1 = "Power up the CT-7000 S3 with the STOP key held down." + vbCrLf + "When prompted to START HANDSHAKE, click OK."
        Message2 = ""
        ModelMsg = "S104FFFF708D"
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' CT-8000 S3 shares CT7KS3_M.hex with the CT-7000 S3 handler but assigns an empty ModelMsg.
    ''' </summary>
    Private Sub CT8000S3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CT8000S3ToolStripMenuItem.Click
        CodeFileName = "CT7KS3_M.hex"
        Message1 = "Power up the CT-8000 S3 with the STOP key held down." + vbCrLf + "When prompted to START HANDSHAKE, click OK."
        Message2 = ""
        ModelMsg = ""
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    ''' <summary>
    ''' EZCT-2000C Plus uses the 115200 FastProlog send of its own EZCT2C_M.hex, with a ModelMsg
    ''' value that no other handler uses.
    ''' </summary>
    Private Sub EZCT2000CPlusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EZCT2000CPlusToolStripMenuItem.Click
        CodeFileName = "EZCT2C_M.hex"
        Message1 = "Power up the EZCT-2000C Plus with the STOP key held down." + vbCrLf + "When prompted to START HANDSHAKE, click OK."
        Message2 = ""
        ModelMsg = "S104FFFE50AE"
        ' --- Select the Code File
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Code File |" + CodeFileName.ToUpper
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName.Substring( _
                OpenFileDialog1.FileName.Length - CodeFileName.Length _
                          ).ToUpper = CodeFileName.ToUpper Then
                SerialPort1.BaudRate = 115200
                Prolog_47G = False
                FastProlog = True
                Send_232()
            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click

    End Sub


End Class
