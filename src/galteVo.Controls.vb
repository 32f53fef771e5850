' Holds the Windows Forms controls and the serial port of the galteVo form as Friend WithEvents
' fields. Code anywhere in the same assembly can reach them, and methods with a Handles clause for
' a field receive that field's events. The controls are a menu strip of menu items and separators,
' an output text box, a label, a file-open dialog, a cancel button, and a group box with eight
' radio buttons and an OK button. None of the fields is assigned here, so each stays Nothing until
' an instance is set, and no events are raised or handled before that.
Partial Public Class galteVo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SerialPort raises DataReceived, ErrorReceived and PinChanged on a thread other than the UI
    ''' thread, so a handler that writes to txtOut or any other control must marshal the call
    ''' through Invoke or BeginInvoke.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPortSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransferCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Assigning a new instance to a WithEvents field detaches the Handles-bound methods from the
    ''' old instance and attaches them to the new one; this holds for every field here, not only the
    ''' dialog.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EZCTxxxxS2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbComSelect As System.Windows.Forms.GroupBox
    Friend WithEvents btnPortOK As System.Windows.Forms.Button
    ''' <summary>
    ''' Radio buttons with AutoCheck on uncheck their siblings in the same parent container, so if
    ''' rb1 to rb8 share gbComSelect, at most one of them is checked at a time.
    ''' </summary>
    Friend WithEvents rb8 As System.Windows.Forms.RadioButton
    Friend WithEvents rb7 As System.Windows.Forms.RadioButton
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancelXFER As System.Windows.Forms.Button
    Friend WithEvents ATRT01ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATRT01S3ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATRT01BS3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAccutran As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuATO600 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATO400ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATO400PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATO600ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATO600PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripMenuItem1 to ToolStripMenuItem10 carry only numbered names, so their captions and
    ''' handlers, not these declarations, show which command each one runs.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CCIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CCI03RatioFinderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CCI03ACRatioFinderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhoenixToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhoenixATRT03ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhoenixATRT03AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Phoenix03ACToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhoenixATRT03AC8ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhoenixATRT03BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhoenixATRT03BACToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhoenixATRT03BATToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VanguardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ATRT03ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
