Partial Public Class galteVo
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(galteVo))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.txtOut = New System.Windows.Forms.TextBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.TransferCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccutran = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuATO600 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO400ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO400PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO600ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATO600PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ATRT01ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ATRT01S3ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATRT01BS3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.CCIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CCI03RatioFinderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CCI03ACRatioFinderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhoenixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhoenixATRT03ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhoenixATRT03AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Phoenix03ACToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhoenixATRT03AC8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhoenixATRT03BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhoenixATRT03BACToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PhoenixATRT03BATToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VanguardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ATRT03ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ATRT03AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ATRT03ACToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ATRT03AC8vToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ATRT03BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ATRT03BATToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ATRT03Series2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ATRT03ASeries2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ATRT03BSeries2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem
        Me.AccuOhmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AccuOhmOTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AccuOhm200ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoOhmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoOhm100S2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoOhm200S2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem
        Me.DMOM100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DMOM200ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem
        Me.DMOM100S2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DMOM200S2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem
        Me.HerculitoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoOhm10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.CT3500ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CT3500S2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem
        Me.CT7000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CT7500ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DigiTimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CT6500S2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CT7000S2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CT7500S2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CT8000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DigiTimerS2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DigiTimerS2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DigiTimerS2PCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DigiTimerS2PCToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CT7000S3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CT8000S3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem
        Me.EZCTxxxxS2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem
        Me.EZCT2000AToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EZCT2000BToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EZCT2000CPlusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EZCT2KAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IRM5000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IRM5000WUmbilicalIRProbeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IRM5000WNewerIRProbeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IRM5000SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IRM5000LToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IRM5000PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LTCAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LTCA10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LTCA40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripMenuItem
        Me.MCCB250ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MCCB500ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MCCB500DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PCI600ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResistorEncoderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RFDxxxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RFD200ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.RFD200S2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RFD200S3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RFD200FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem
        Me.TriPhaseTTRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripMenuItem
        Me.TRF250ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TRF250AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TRF250BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem
        Me.TRM20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TRM40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TRM203ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TRM403ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VBTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VBT60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem
        Me.VBT80ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripMenuItem
        Me.VBT80PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VBT75S2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VBT75PS2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WRMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WRM10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WRM10PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WRM40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPortSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbComSelect = New System.Windows.Forms.GroupBox
        Me.rb9 = New System.Windows.Forms.RadioButton
        Me.btnPortOK = New System.Windows.Forms.Button
        Me.rb8 = New System.Windows.Forms.RadioButton
        Me.rb7 = New System.Windows.Forms.RadioButton
        Me.rb6 = New System.Windows.Forms.RadioButton
        Me.rb5 = New System.Windows.Forms.RadioButton
        Me.rb4 = New System.Windows.Forms.RadioButton
        Me.rb3 = New System.Windows.Forms.RadioButton
        Me.rb2 = New System.Windows.Forms.RadioButton
        Me.rb1 = New System.Windows.Forms.RadioButton
        Me.btnCancelXFER = New System.Windows.Forms.Button
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.gbComSelect.SuspendLayout()
        Me.SuspendLayout()
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 19200
        Me.SerialPort1.PortName = "COM2"
        Me.SerialPort1.ReadTimeout = 1000
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtOut.Location = New System.Drawing.Point(32, 284)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.ReadOnly = True
        Me.txtOut.Size = New System.Drawing.Size(335, 20)
        Me.txtOut.TabIndex = 10
        Me.txtOut.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuPortSettings, Me.mnuAbout})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(392, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TransferCodeToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'TransferCodeToolStripMenuItem
        '
        Me.TransferCodeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAccutran, Me.mnuATO600, Me.ATRT01ToolStripMenuItem, Me.ToolStripMenuItem10, Me.ToolStripMenuItem20, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripMenuItem16, Me.ToolStripMenuItem28, Me.EZCTxxxxS2ToolStripMenuItem, Me.IRM5000ToolStripMenuItem, Me.LTCAToolStripMenuItem, Me.ToolStripMenuItem34, Me.PCI600ToolStripMenuItem, Me.ResistorEncoderToolStripMenuItem, Me.RFDxxxToolStripMenuItem, Me.ToolStripMenuItem35, Me.ToolStripMenuItem32, Me.TriPhaseTTRToolStripMenuItem, Me.ToolStripMenuItem33, Me.ToolStripMenuItem26, Me.VBTToolStripMenuItem, Me.WRMToolStripMenuItem})
        Me.TransferCodeToolStripMenuItem.Name = "TransferCodeToolStripMenuItem"
        Me.TransferCodeToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.TransferCodeToolStripMenuItem.Text = "&Transfer Code"
        '
        'mnuAccutran
        '
        Me.mnuAccutran.Name = "mnuAccutran"
        Me.mnuAccutran.Size = New System.Drawing.Size(284, 22)
        Me.mnuAccutran.Text = "AccuTran"
        '
        'mnuATO600
        '
        Me.mnuATO600.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem19, Me.ATO400ToolStripMenuItem, Me.ATO400PToolStripMenuItem, Me.ATO600ToolStripMenuItem1, Me.ATO600PToolStripMenuItem})
        Me.mnuATO600.Name = "mnuATO600"
        Me.mnuATO600.Size = New System.Drawing.Size(284, 22)
        Me.mnuATO600.Text = "ATO-250/400/600"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripMenuItem19.Text = "ATO-250"
        '
        'ATO400ToolStripMenuItem
        '
        Me.ATO400ToolStripMenuItem.Name = "ATO400ToolStripMenuItem"
        Me.ATO400ToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ATO400ToolStripMenuItem.Text = "ATO-400"
        '
        'ATO400PToolStripMenuItem
        '
        Me.ATO400PToolStripMenuItem.Name = "ATO400PToolStripMenuItem"
        Me.ATO400PToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ATO400PToolStripMenuItem.Text = "AO-400P"
        '
        'ATO600ToolStripMenuItem1
        '
        Me.ATO600ToolStripMenuItem1.Name = "ATO600ToolStripMenuItem1"
        Me.ATO600ToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.ATO600ToolStripMenuItem1.Text = "ATO-600"
        '
        'ATO600PToolStripMenuItem
        '
        Me.ATO600PToolStripMenuItem.Name = "ATO600PToolStripMenuItem"
        Me.ATO600PToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ATO600PToolStripMenuItem.Text = "ATO-600P"
        '
        'ATRT01ToolStripMenuItem
        '
        Me.ATRT01ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripSeparator6, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripSeparator5, Me.ATRT01S3ToolStripMenuItem1, Me.ATRT01BS3ToolStripMenuItem})
        Me.ATRT01ToolStripMenuItem.Name = "ATRT01ToolStripMenuItem"
        Me.ATRT01ToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.ATRT01ToolStripMenuItem.Text = "ATRT-01 / S2 / S3"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem1.Text = "ATRT-01"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem2.Text = "ATRT-01B"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem3.Text = "ATRT-01D"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem4.Text = "ATRT-01D-SCE"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem5.Text = "ATRT-01D Special 10V"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(185, 6)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem6.Text = "ATRT-01 S2"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem7.Text = "ATRT-01B S2"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem8.Text = "ATRT-01D S2"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem9.Text = "ATRT-01D-SCE S2"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(185, 6)
        '
        'ATRT01S3ToolStripMenuItem1
        '
        Me.ATRT01S3ToolStripMenuItem1.Name = "ATRT01S3ToolStripMenuItem1"
        Me.ATRT01S3ToolStripMenuItem1.Size = New System.Drawing.Size(188, 22)
        Me.ATRT01S3ToolStripMenuItem1.Text = "ATRT-01 S3"
        '
        'ATRT01BS3ToolStripMenuItem
        '
        Me.ATRT01BS3ToolStripMenuItem.Name = "ATRT01BS3ToolStripMenuItem"
        Me.ATRT01BS3ToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ATRT01BS3ToolStripMenuItem.Text = "ATRT-01B S3"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CCIToolStripMenuItem, Me.PhoenixToolStripMenuItem, Me.VanguardToolStripMenuItem})
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(284, 22)
        Me.ToolStripMenuItem10.Text = "ATRT-03 / S2"
        '
        'CCIToolStripMenuItem
        '
        Me.CCIToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CCI03RatioFinderToolStripMenuItem, Me.CCI03ACRatioFinderToolStripMenuItem})
        Me.CCIToolStripMenuItem.Name = "CCIToolStripMenuItem"
        Me.CCIToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.CCIToolStripMenuItem.Text = "CCI"
        '
        'CCI03RatioFinderToolStripMenuItem
        '
        Me.CCI03RatioFinderToolStripMenuItem.Name = "CCI03RatioFinderToolStripMenuItem"
        Me.CCI03RatioFinderToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.CCI03RatioFinderToolStripMenuItem.Text = "CCI 03 Ratio Finder"
        '
        'CCI03ACRatioFinderToolStripMenuItem
        '
        Me.CCI03ACRatioFinderToolStripMenuItem.Name = "CCI03ACRatioFinderToolStripMenuItem"
        Me.CCI03ACRatioFinderToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.CCI03ACRatioFinderToolStripMenuItem.Text = "CCI 03AC Ratio Finder"
        '
        'PhoenixToolStripMenuItem
        '
        Me.PhoenixToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PhoenixATRT03ToolStripMenuItem, Me.PhoenixATRT03AToolStripMenuItem, Me.Phoenix03ACToolStripMenuItem, Me.PhoenixATRT03AC8ToolStripMenuItem, Me.PhoenixATRT03BToolStripMenuItem, Me.PhoenixATRT03BACToolStripMenuItem, Me.PhoenixATRT03BATToolStripMenuItem})
        Me.PhoenixToolStripMenuItem.Name = "PhoenixToolStripMenuItem"
        Me.PhoenixToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.PhoenixToolStripMenuItem.Text = "Phoenix"
        '
        'PhoenixATRT03ToolStripMenuItem
        '
        Me.PhoenixATRT03ToolStripMenuItem.Name = "PhoenixATRT03ToolStripMenuItem"
        Me.PhoenixATRT03ToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.PhoenixATRT03ToolStripMenuItem.Text = "Phoenix ATRT-03"
        '
        'PhoenixATRT03AToolStripMenuItem
        '
        Me.PhoenixATRT03AToolStripMenuItem.Name = "PhoenixATRT03AToolStripMenuItem"
        Me.PhoenixATRT03AToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.PhoenixATRT03AToolStripMenuItem.Text = "Phoenix ATRT-03A"
        '
        'Phoenix03ACToolStripMenuItem
        '
        Me.Phoenix03ACToolStripMenuItem.Name = "Phoenix03ACToolStripMenuItem"
        Me.Phoenix03ACToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.Phoenix03ACToolStripMenuItem.Text = "Phoenix ATRT-03AC"
        '
        'PhoenixATRT03AC8ToolStripMenuItem
        '
        Me.PhoenixATRT03AC8ToolStripMenuItem.Name = "PhoenixATRT03AC8ToolStripMenuItem"
        Me.PhoenixATRT03AC8ToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.PhoenixATRT03AC8ToolStripMenuItem.Text = "Phoenix ATRT-03AC8 8V"
        '
        'PhoenixATRT03BToolStripMenuItem
        '
        Me.PhoenixATRT03BToolStripMenuItem.Name = "PhoenixATRT03BToolStripMenuItem"
        Me.PhoenixATRT03BToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.PhoenixATRT03BToolStripMenuItem.Text = "Phoenix ATRT-03B"
        '
        'PhoenixATRT03BACToolStripMenuItem
        '
        Me.PhoenixATRT03BACToolStripMenuItem.Name = "PhoenixATRT03BACToolStripMenuItem"
        Me.PhoenixATRT03BACToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.PhoenixATRT03BACToolStripMenuItem.Text = "Phoenix ATRT-03BAC"
        '
        'PhoenixATRT03BATToolStripMenuItem
        '
        Me.PhoenixATRT03BATToolStripMenuItem.Name = "PhoenixATRT03BATToolStripMenuItem"
        Me.PhoenixATRT03BATToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.PhoenixATRT03BATToolStripMenuItem.Text = "Phoenix ATRT-03 BAT"
        '
        'VanguardToolStripMenuItem
        '
        Me.VanguardToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ATRT03ToolStripMenuItem, Me.ATRT03AToolStripMenuItem, Me.ATRT03ACToolStripMenuItem, Me.ATRT03AC8vToolStripMenuItem, Me.ATRT03BToolStripMenuItem, Me.ToolStripMenuItem11, Me.ATRT03BATToolStripMenuItem, Me.ToolStripSeparator8, Me.ATRT03Series2ToolStripMenuItem, Me.ATRT03ASeries2ToolStripMenuItem, Me.ATRT03BSeries2ToolStripMenuItem})
        Me.VanguardToolStripMenuItem.Name = "VanguardToolStripMenuItem"
        Me.VanguardToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.VanguardToolStripMenuItem.Text = "Vanguard"
        '
        'ATRT03ToolStripMenuItem
        '
        Me.ATRT03ToolStripMenuItem.Name = "ATRT03ToolStripMenuItem"
        Me.ATRT03ToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ATRT03ToolStripMenuItem.Text = "ATRT-03"
        '
        'ATRT03AToolStripMenuItem
        '
        Me.ATRT03AToolStripMenuItem.Name = "ATRT03AToolStripMenuItem"
        Me.ATRT03AToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ATRT03AToolStripMenuItem.Text = "ATRT-03A"
        '
        'ATRT03ACToolStripMenuItem
        '
        Me.ATRT03ACToolStripMenuItem.Name = "ATRT03ACToolStripMenuItem"
        Me.ATRT03ACToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ATRT03ACToolStripMenuItem.Text = "ATRT-03AC"
        '
        'ATRT03AC8vToolStripMenuItem
        '
        Me.ATRT03AC8vToolStripMenuItem.Name = "ATRT03AC8vToolStripMenuItem"
        Me.ATRT03AC8vToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ATRT03AC8vToolStripMenuItem.Text = "ATRT-03AC8 8V"
        '
        'ATRT03BToolStripMenuItem
        '
        Me.ATRT03BToolStripMenuItem.Name = "ATRT03BToolStripMenuItem"
        Me.ATRT03BToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ATRT03BToolStripMenuItem.Text = "ATRT-03B"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(168, 22)
        Me.ToolStripMenuItem11.Text = "ATRT-03BAC"
        '
        'ATRT03BATToolStripMenuItem
        '
        Me.ATRT03BATToolStripMenuItem.Name = "ATRT03BATToolStripMenuItem"
        Me.ATRT03BATToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ATRT03BATToolStripMenuItem.Text = "ATRT-03BAT"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(165, 6)
        '
        'ATRT03Series2ToolStripMenuItem
        '
        Me.ATRT03Series2ToolStripMenuItem.Name = "ATRT03Series2ToolStripMenuItem"
        Me.ATRT03Series2ToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ATRT03Series2ToolStripMenuItem.Text = "ATRT-03 Series 2"
        '
        'ATRT03ASeries2ToolStripMenuItem
        '
        Me.ATRT03ASeries2ToolStripMenuItem.Name = "ATRT03ASeries2ToolStripMenuItem"
        Me.ATRT03ASeries2ToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ATRT03ASeries2ToolStripMenuItem.Text = "ATRT-03A Series 2"
        '
        'ATRT03BSeries2ToolStripMenuItem
        '
        Me.ATRT03BSeries2ToolStripMenuItem.Name = "ATRT03BSeries2ToolStripMenuItem"
        Me.ATRT03BSeries2ToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ATRT03BSeries2ToolStripMenuItem.Text = "ATRT-03B Series 2"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AccuOhmToolStripMenuItem, Me.AccuOhmOTToolStripMenuItem, Me.AccuOhm200ToolStripMenuItem, Me.AutoOhmToolStripMenuItem, Me.AutoOhm100S2ToolStripMenuItem, Me.AutoOhm200S2ToolStripMenuItem, Me.ToolStripMenuItem29, Me.DMOM100ToolStripMenuItem, Me.DMOM200ToolStripMenuItem, Me.ToolStripMenuItem31, Me.DMOM100S2ToolStripMenuItem, Me.DMOM200S2ToolStripMenuItem, Me.ToolStripMenuItem30, Me.HerculitoToolStripMenuItem, Me.AutoOhm10ToolStripMenuItem})
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(284, 22)
        Me.ToolStripMenuItem20.Text = "AccuOhm/AutoOhm/DMOM/Herculito"
        '
        'AccuOhmToolStripMenuItem
        '
        Me.AccuOhmToolStripMenuItem.Name = "AccuOhmToolStripMenuItem"
        Me.AccuOhmToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AccuOhmToolStripMenuItem.Text = "AccuOhm"
        '
        'AccuOhmOTToolStripMenuItem
        '
        Me.AccuOhmOTToolStripMenuItem.Name = "AccuOhmOTToolStripMenuItem"
        Me.AccuOhmOTToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AccuOhmOTToolStripMenuItem.Text = "AccuOhm-OT"
        '
        'AccuOhm200ToolStripMenuItem
        '
        Me.AccuOhm200ToolStripMenuItem.Name = "AccuOhm200ToolStripMenuItem"
        Me.AccuOhm200ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AccuOhm200ToolStripMenuItem.Text = "AccuOhm-200"
        '
        'AutoOhmToolStripMenuItem
        '
        Me.AutoOhmToolStripMenuItem.Name = "AutoOhmToolStripMenuItem"
        Me.AutoOhmToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AutoOhmToolStripMenuItem.Text = "AutoOhm"
        '
        'AutoOhm100S2ToolStripMenuItem
        '
        Me.AutoOhm100S2ToolStripMenuItem.Name = "AutoOhm100S2ToolStripMenuItem"
        Me.AutoOhm100S2ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AutoOhm100S2ToolStripMenuItem.Text = "AutoOhm-100 S2"
        '
        'AutoOhm200S2ToolStripMenuItem
        '
        Me.AutoOhm200S2ToolStripMenuItem.Name = "AutoOhm200S2ToolStripMenuItem"
        Me.AutoOhm200S2ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AutoOhm200S2ToolStripMenuItem.Text = "AutoOhm-200 S2"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem29.Text = "AutoOhm-200 S3"
        '
        'DMOM100ToolStripMenuItem
        '
        Me.DMOM100ToolStripMenuItem.Name = "DMOM100ToolStripMenuItem"
        Me.DMOM100ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.DMOM100ToolStripMenuItem.Text = "DMOM-100"
        '
        'DMOM200ToolStripMenuItem
        '
        Me.DMOM200ToolStripMenuItem.Name = "DMOM200ToolStripMenuItem"
        Me.DMOM200ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.DMOM200ToolStripMenuItem.Text = "DMOM-200"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem31.Text = "DMOM-600"
        '
        'DMOM100S2ToolStripMenuItem
        '
        Me.DMOM100S2ToolStripMenuItem.Name = "DMOM100S2ToolStripMenuItem"
        Me.DMOM100S2ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.DMOM100S2ToolStripMenuItem.Text = "DMOM-100 S2"
        '
        'DMOM200S2ToolStripMenuItem
        '
        Me.DMOM200S2ToolStripMenuItem.Name = "DMOM200S2ToolStripMenuItem"
        Me.DMOM200S2ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.DMOM200S2ToolStripMenuItem.Text = "DMOM-200 S2"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem30.Text = "DMOM-200 S3"
        '
        'HerculitoToolStripMenuItem
        '
        Me.HerculitoToolStripMenuItem.Name = "HerculitoToolStripMenuItem"
        Me.HerculitoToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.HerculitoToolStripMenuItem.Text = "Herculito"
        '
        'AutoOhm10ToolStripMenuItem
        '
        Me.AutoOhm10ToolStripMenuItem.Name = "AutoOhm10ToolStripMenuItem"
        Me.AutoOhm10ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AutoOhm10ToolStripMenuItem.Text = "AutoOhm-10"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(284, 22)
        Me.ToolStripMenuItem12.Text = "Breaker Simulator"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(284, 22)
        Me.ToolStripMenuItem13.Text = "CBCT"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(284, 22)
        Me.ToolStripMenuItem14.Text = "CBPS"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CT3500ToolStripMenuItem, Me.CT3500S2ToolStripMenuItem, Me.ToolStripMenuItem27, Me.CT7000ToolStripMenuItem, Me.CT7500ToolStripMenuItem, Me.DigiTimerToolStripMenuItem, Me.CT6500S2ToolStripMenuItem, Me.CT7000S2ToolStripMenuItem, Me.CT7500S2ToolStripMenuItem, Me.CT8000ToolStripMenuItem, Me.DigiTimerS2ToolStripMenuItem, Me.DigiTimerS2ToolStripMenuItem1, Me.DigiTimerS2PCToolStripMenuItem, Me.DigiTimerS2PCToolStripMenuItem1, Me.CT7000S3ToolStripMenuItem, Me.CT8000S3ToolStripMenuItem})
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(284, 22)
        Me.ToolStripMenuItem16.Text = "CTxxxx / S2 / Digitimer"
        '
        'CT3500ToolStripMenuItem
        '
        Me.CT3500ToolStripMenuItem.Name = "CT3500ToolStripMenuItem"
        Me.CT3500ToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CT3500ToolStripMenuItem.Text = "CT3500"
        '
        'CT3500S2ToolStripMenuItem
        '
        Me.CT3500S2ToolStripMenuItem.Name = "CT3500S2ToolStripMenuItem"
        Me.CT3500S2ToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CT3500S2ToolStripMenuItem.Text = "CT3500 S2"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem27.Text = "CT6500"
        '
        'CT7000ToolStripMenuItem
        '
        Me.CT7000ToolStripMenuItem.Name = "CT7000ToolStripMenuItem"
        Me.CT7000ToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CT7000ToolStripMenuItem.Text = "CT7000"
        '
        'CT7500ToolStripMenuItem
        '
        Me.CT7500ToolStripMenuItem.Name = "CT7500ToolStripMenuItem"
        Me.CT7500ToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CT7500ToolStripMenuItem.Text = "CT7500"
        '
        'DigiTimerToolStripMenuItem
        '
        Me.DigiTimerToolStripMenuItem.Name = "DigiTimerToolStripMenuItem"
        Me.DigiTimerToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DigiTimerToolStripMenuItem.Text = "DigiTimer"
        '
        'CT6500S2ToolStripMenuItem
        '
        Me.CT6500S2ToolStripMenuItem.Name = "CT6500S2ToolStripMenuItem"
        Me.CT6500S2ToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CT6500S2ToolStripMenuItem.Text = "CT6500 S2"
        '
        'CT7000S2ToolStripMenuItem
        '
        Me.CT7000S2ToolStripMenuItem.Name = "CT7000S2ToolStripMenuItem"
        Me.CT7000S2ToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CT7000S2ToolStripMenuItem.Text = "CT7000 S2"
        '
        'CT7500S2ToolStripMenuItem
        '
        Me.CT7500S2ToolStripMenuItem.Name = "CT7500S2ToolStripMenuItem"
        Me.CT7500S2ToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CT7500S2ToolStripMenuItem.Text = "CT7500 S2"
        '
        'CT8000ToolStripMenuItem
        '
        Me.CT8000ToolStripMenuItem.Name = "CT8000ToolStripMenuItem"
        Me.CT8000ToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CT8000ToolStripMenuItem.Text = "CT8000"
        '
        'DigiTimerS2ToolStripMenuItem
        '
        Me.DigiTimerS2ToolStripMenuItem.Name = "DigiTimerS2ToolStripMenuItem"
        Me.DigiTimerS2ToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DigiTimerS2ToolStripMenuItem.Text = "DigiTimer S2"
        '
        'DigiTimerS2ToolStripMenuItem1
        '
        Me.DigiTimerS2ToolStripMenuItem1.Name = "DigiTimerS2ToolStripMenuItem1"
        Me.DigiTimerS2ToolStripMenuItem1.Size = New System.Drawing.Size(164, 22)
        Me.DigiTimerS2ToolStripMenuItem1.Text = "DigiTimer S2+"
        '
        'DigiTimerS2PCToolStripMenuItem
        '
        Me.DigiTimerS2PCToolStripMenuItem.Name = "DigiTimerS2PCToolStripMenuItem"
        Me.DigiTimerS2PCToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DigiTimerS2PCToolStripMenuItem.Text = "DigiTimer S2PC"
        '
        'DigiTimerS2PCToolStripMenuItem1
        '
        Me.DigiTimerS2PCToolStripMenuItem1.Name = "DigiTimerS2PCToolStripMenuItem1"
        Me.DigiTimerS2PCToolStripMenuItem1.Size = New System.Drawing.Size(164, 22)
        Me.DigiTimerS2PCToolStripMenuItem1.Text = "DigiTimer S2PC+"
        '
        'CT7000S3ToolStripMenuItem
        '
        Me.CT7000S3ToolStripMenuItem.Name = "CT7000S3ToolStripMenuItem"
        Me.CT7000S3ToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CT7000S3ToolStripMenuItem.Text = "CT7000 S3"
        '
        'CT8000S3ToolStripMenuItem
        '
        Me.CT8000S3ToolStripMenuItem.Name = "CT8000S3ToolStripMenuItem"
        Me.CT8000S3ToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CT8000S3ToolStripMenuItem.Text = "CT8000 S3"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(284, 22)
        Me.ToolStripMenuItem28.Text = "CVT-765"
        '
        'EZCTxxxxS2ToolStripMenuItem
        '
        Me.EZCTxxxxS2ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem21, Me.ToolStripMenuItem22, Me.ToolStripMenuItem23, Me.ToolStripMenuItem24, Me.ToolStripMenuItem25, Me.EZCT2000AToolStripMenuItem1, Me.EZCT2000BToolStripMenuItem1, Me.EZCT2000CPlusToolStripMenuItem, Me.EZCT2KAToolStripMenuItem})
        Me.EZCTxxxxS2ToolStripMenuItem.Name = "EZCTxxxxS2ToolStripMenuItem"
        Me.EZCTxxxxS2ToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.EZCTxxxxS2ToolStripMenuItem.Text = "EZCTxxxx / S2"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem21.Text = "EZCT"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem22.Text = "EZCT-10A"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem23.Text = "EZCT-2000"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem24.Text = "EZCT S2"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem25.Text = "EZCT S2A"
        '
        'EZCT2000AToolStripMenuItem1
        '
        Me.EZCT2000AToolStripMenuItem1.Name = "EZCT2000AToolStripMenuItem1"
        Me.EZCT2000AToolStripMenuItem1.Size = New System.Drawing.Size(164, 22)
        Me.EZCT2000AToolStripMenuItem1.Text = "EZCT-2000A"
        '
        'EZCT2000BToolStripMenuItem1
        '
        Me.EZCT2000BToolStripMenuItem1.Name = "EZCT2000BToolStripMenuItem1"
        Me.EZCT2000BToolStripMenuItem1.Size = New System.Drawing.Size(164, 22)
        Me.EZCT2000BToolStripMenuItem1.Text = "EZCT-2000B"
        '
        'EZCT2000CPlusToolStripMenuItem
        '
        Me.EZCT2000CPlusToolStripMenuItem.Name = "EZCT2000CPlusToolStripMenuItem"
        Me.EZCT2000CPlusToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.EZCT2000CPlusToolStripMenuItem.Text = "EZCT-2000C Plus"
        '
        'EZCT2KAToolStripMenuItem
        '
        Me.EZCT2KAToolStripMenuItem.Name = "EZCT2KAToolStripMenuItem"
        Me.EZCT2KAToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.EZCT2KAToolStripMenuItem.Text = "EZCT-2KA"
        '
        'IRM5000ToolStripMenuItem
        '
        Me.IRM5000ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IRM5000WUmbilicalIRProbeToolStripMenuItem, Me.IRM5000WNewerIRProbeToolStripMenuItem, Me.IRM5000SToolStripMenuItem, Me.IRM5000LToolStripMenuItem, Me.IRM5000PToolStripMenuItem})
        Me.IRM5000ToolStripMenuItem.Name = "IRM5000ToolStripMenuItem"
        Me.IRM5000ToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.IRM5000ToolStripMenuItem.Text = "IRM-5000"
        '
        'IRM5000WUmbilicalIRProbeToolStripMenuItem
        '
        Me.IRM5000WUmbilicalIRProbeToolStripMenuItem.Name = "IRM5000WUmbilicalIRProbeToolStripMenuItem"
        Me.IRM5000WUmbilicalIRProbeToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.IRM5000WUmbilicalIRProbeToolStripMenuItem.Text = "IRM-5000 w/ umbilical IR probe"
        '
        'IRM5000WNewerIRProbeToolStripMenuItem
        '
        Me.IRM5000WNewerIRProbeToolStripMenuItem.Name = "IRM5000WNewerIRProbeToolStripMenuItem"
        Me.IRM5000WNewerIRProbeToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.IRM5000WNewerIRProbeToolStripMenuItem.Text = "IRM-5000 w/ newer IR Probe"
        '
        'IRM5000SToolStripMenuItem
        '
        Me.IRM5000SToolStripMenuItem.Name = "IRM5000SToolStripMenuItem"
        Me.IRM5000SToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.IRM5000SToolStripMenuItem.Text = "IRM-5000S"
        '
        'IRM5000LToolStripMenuItem
        '
        Me.IRM5000LToolStripMenuItem.Name = "IRM5000LToolStripMenuItem"
        Me.IRM5000LToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.IRM5000LToolStripMenuItem.Text = "IRM-5000L"
        '
        'IRM5000PToolStripMenuItem
        '
        Me.IRM5000PToolStripMenuItem.Name = "IRM5000PToolStripMenuItem"
        Me.IRM5000PToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.IRM5000PToolStripMenuItem.Text = "IRM-5000P"
        '
        'LTCAToolStripMenuItem
        '
        Me.LTCAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LTCA10ToolStripMenuItem, Me.LTCA40ToolStripMenuItem})
        Me.LTCAToolStripMenuItem.Name = "LTCAToolStripMenuItem"
        Me.LTCAToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.LTCAToolStripMenuItem.Text = "LTCA"
        '
        'LTCA10ToolStripMenuItem
        '
        Me.LTCA10ToolStripMenuItem.Name = "LTCA10ToolStripMenuItem"
        Me.LTCA10ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.LTCA10ToolStripMenuItem.Text = "LTCA-10"
        '
        'LTCA40ToolStripMenuItem
        '
        Me.LTCA40ToolStripMenuItem.Name = "LTCA40ToolStripMenuItem"
        Me.LTCA40ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.LTCA40ToolStripMenuItem.Text = "LTCA-40"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MCCB250ToolStripMenuItem1, Me.MCCB500ToolStripMenuItem, Me.MCCB500DToolStripMenuItem})
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(284, 22)
        Me.ToolStripMenuItem34.Text = "MCCB"
        '
        'MCCB250ToolStripMenuItem1
        '
        Me.MCCB250ToolStripMenuItem1.Name = "MCCB250ToolStripMenuItem1"
        Me.MCCB250ToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.MCCB250ToolStripMenuItem1.Text = "MCCB-250"
        '
        'MCCB500ToolStripMenuItem
        '
        Me.MCCB500ToolStripMenuItem.Name = "MCCB500ToolStripMenuItem"
        Me.MCCB500ToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.MCCB500ToolStripMenuItem.Text = "MCCB-500"
        '
        'MCCB500DToolStripMenuItem
        '
        Me.MCCB500DToolStripMenuItem.Name = "MCCB500DToolStripMenuItem"
        Me.MCCB500DToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.MCCB500DToolStripMenuItem.Text = "MCCB-500D"
        '
        'PCI600ToolStripMenuItem
        '
        Me.PCI600ToolStripMenuItem.Name = "PCI600ToolStripMenuItem"
        Me.PCI600ToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.PCI600ToolStripMenuItem.Text = "PCI-600"
        '
        'ResistorEncoderToolStripMenuItem
        '
        Me.ResistorEncoderToolStripMenuItem.Name = "ResistorEncoderToolStripMenuItem"
        Me.ResistorEncoderToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.ResistorEncoderToolStripMenuItem.Text = "Resistor Encoder"
        '
        'RFDxxxToolStripMenuItem
        '
        Me.RFDxxxToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RFD200ToolStripMenuItem1, Me.RFD200S2ToolStripMenuItem, Me.RFD200S3ToolStripMenuItem, Me.RFD200FToolStripMenuItem})
        Me.RFDxxxToolStripMenuItem.Name = "RFDxxxToolStripMenuItem"
        Me.RFDxxxToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.RFDxxxToolStripMenuItem.Text = "RFD-xxx"
        '
        'RFD200ToolStripMenuItem1
        '
        Me.RFD200ToolStripMenuItem1.Name = "RFD200ToolStripMenuItem1"
        Me.RFD200ToolStripMenuItem1.Size = New System.Drawing.Size(133, 22)
        Me.RFD200ToolStripMenuItem1.Text = "RFD-200"
        '
        'RFD200S2ToolStripMenuItem
        '
        Me.RFD200S2ToolStripMenuItem.Name = "RFD200S2ToolStripMenuItem"
        Me.RFD200S2ToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.RFD200S2ToolStripMenuItem.Text = "RFD-200 S2"
        '
        'RFD200S3ToolStripMenuItem
        '
        Me.RFD200S3ToolStripMenuItem.Name = "RFD200S3ToolStripMenuItem"
        Me.RFD200S3ToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.RFD200S3ToolStripMenuItem.Text = "RFD-200 S3"
        '
        'RFD200FToolStripMenuItem
        '
        Me.RFD200FToolStripMenuItem.Name = "RFD200FToolStripMenuItem"
        Me.RFD200FToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.RFD200FToolStripMenuItem.Text = "RFD-200F"
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(284, 22)
        Me.ToolStripMenuItem35.Text = "SGT-600"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(284, 22)
        Me.ToolStripMenuItem32.Text = "SSV"
        '
        'TriPhaseTTRToolStripMenuItem
        '
        Me.TriPhaseTTRToolStripMenuItem.Name = "TriPhaseTTRToolStripMenuItem"
        Me.TriPhaseTTRToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.TriPhaseTTRToolStripMenuItem.Text = "Tri-Phase TTR"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem38, Me.ToolStripMenuItem39, Me.TRF250ToolStripMenuItem, Me.TRF250AToolStripMenuItem, Me.TRF250BToolStripMenuItem})
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(284, 22)
        Me.ToolStripMenuItem33.Text = "TRF-XXX"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(125, 22)
        Me.ToolStripMenuItem38.Text = "TRF-100"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(125, 22)
        Me.ToolStripMenuItem39.Text = "TRF-100B"
        '
        'TRF250ToolStripMenuItem
        '
        Me.TRF250ToolStripMenuItem.Name = "TRF250ToolStripMenuItem"
        Me.TRF250ToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.TRF250ToolStripMenuItem.Text = "TRF-250"
        '
        'TRF250AToolStripMenuItem
        '
        Me.TRF250AToolStripMenuItem.Name = "TRF250AToolStripMenuItem"
        Me.TRF250AToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.TRF250AToolStripMenuItem.Text = "TRF-250A"
        '
        'TRF250BToolStripMenuItem
        '
        Me.TRF250BToolStripMenuItem.Name = "TRF250BToolStripMenuItem"
        Me.TRF250BToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.TRF250BToolStripMenuItem.Text = "TRF-250B"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TRM20ToolStripMenuItem, Me.TRM40ToolStripMenuItem, Me.TRM203ToolStripMenuItem, Me.TRM403ToolStripMenuItem})
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(284, 22)
        Me.ToolStripMenuItem26.Text = "TRM"
        '
        'TRM20ToolStripMenuItem
        '
        Me.TRM20ToolStripMenuItem.Name = "TRM20ToolStripMenuItem"
        Me.TRM20ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.TRM20ToolStripMenuItem.Text = "TRM-20"
        '
        'TRM40ToolStripMenuItem
        '
        Me.TRM40ToolStripMenuItem.Name = "TRM40ToolStripMenuItem"
        Me.TRM40ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.TRM40ToolStripMenuItem.Text = "TRM-40"
        '
        'TRM203ToolStripMenuItem
        '
        Me.TRM203ToolStripMenuItem.Name = "TRM203ToolStripMenuItem"
        Me.TRM203ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.TRM203ToolStripMenuItem.Text = "TRM-203"
        '
        'TRM403ToolStripMenuItem
        '
        Me.TRM403ToolStripMenuItem.Name = "TRM403ToolStripMenuItem"
        Me.TRM403ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.TRM403ToolStripMenuItem.Text = "TRM-403"
        '
        'VBTToolStripMenuItem
        '
        Me.VBTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VBT60ToolStripMenuItem, Me.ToolStripMenuItem36, Me.VBT80ToolStripMenuItem, Me.ToolStripMenuItem37, Me.VBT80PToolStripMenuItem, Me.VBT75S2ToolStripMenuItem, Me.VBT75PS2ToolStripMenuItem})
        Me.VBTToolStripMenuItem.Name = "VBTToolStripMenuItem"
        Me.VBTToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.VBTToolStripMenuItem.Text = "VBT"
        '
        'VBT60ToolStripMenuItem
        '
        Me.VBT60ToolStripMenuItem.Name = "VBT60ToolStripMenuItem"
        Me.VBT60ToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.VBT60ToolStripMenuItem.Text = "VBT-60"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(133, 22)
        Me.ToolStripMenuItem36.Text = "VBT-75"
        '
        'VBT80ToolStripMenuItem
        '
        Me.VBT80ToolStripMenuItem.Name = "VBT80ToolStripMenuItem"
        Me.VBT80ToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.VBT80ToolStripMenuItem.Text = "VBT-80"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(133, 22)
        Me.ToolStripMenuItem37.Text = "VBT-75P"
        '
        'VBT80PToolStripMenuItem
        '
        Me.VBT80PToolStripMenuItem.Name = "VBT80PToolStripMenuItem"
        Me.VBT80PToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.VBT80PToolStripMenuItem.Text = "VBT-80P"
        '
        'VBT75S2ToolStripMenuItem
        '
        Me.VBT75S2ToolStripMenuItem.Name = "VBT75S2ToolStripMenuItem"
        Me.VBT75S2ToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.VBT75S2ToolStripMenuItem.Text = "VBT-75 S2"
        '
        'VBT75PS2ToolStripMenuItem
        '
        Me.VBT75PS2ToolStripMenuItem.Name = "VBT75PS2ToolStripMenuItem"
        Me.VBT75PS2ToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.VBT75PS2ToolStripMenuItem.Text = "VBT-75P S2"
        '
        'WRMToolStripMenuItem
        '
        Me.WRMToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WRM10ToolStripMenuItem, Me.WRM10PToolStripMenuItem, Me.WRM40ToolStripMenuItem})
        Me.WRMToolStripMenuItem.Name = "WRMToolStripMenuItem"
        Me.WRMToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.WRMToolStripMenuItem.Text = "WRM"
        '
        'WRM10ToolStripMenuItem
        '
        Me.WRM10ToolStripMenuItem.Name = "WRM10ToolStripMenuItem"
        Me.WRM10ToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.WRM10ToolStripMenuItem.Text = "WRM-10"
        '
        'WRM10PToolStripMenuItem
        '
        Me.WRM10PToolStripMenuItem.Name = "WRM10PToolStripMenuItem"
        Me.WRM10PToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.WRM10PToolStripMenuItem.Text = "WRM-10P"
        '
        'WRM40ToolStripMenuItem
        '
        Me.WRM40ToolStripMenuItem.Name = "WRM40ToolStripMenuItem"
        Me.WRM40ToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.WRM40ToolStripMenuItem.Text = "WRM-40"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'mnuPortSettings
        '
        Me.mnuPortSettings.Name = "mnuPortSettings"
        Me.mnuPortSettings.Size = New System.Drawing.Size(86, 20)
        Me.mnuPortSettings.Text = "&Port Settings"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(52, 20)
        Me.mnuAbout.Text = "&About"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Code Files (*.hex)|*.hex"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 267)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Status:"
        '
        'gbComSelect
        '
        Me.gbComSelect.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.gbComSelect.Controls.Add(Me.rb9)
        Me.gbComSelect.Controls.Add(Me.btnPortOK)
        Me.gbComSelect.Controls.Add(Me.rb8)
        Me.gbComSelect.Controls.Add(Me.rb7)
        Me.gbComSelect.Controls.Add(Me.rb6)
        Me.gbComSelect.Controls.Add(Me.rb5)
        Me.gbComSelect.Controls.Add(Me.rb4)
        Me.gbComSelect.Controls.Add(Me.rb3)
        Me.gbComSelect.Controls.Add(Me.rb2)
        Me.gbComSelect.Controls.Add(Me.rb1)
        Me.gbComSelect.Location = New System.Drawing.Point(50, 25)
        Me.gbComSelect.Margin = New System.Windows.Forms.Padding(2)
        Me.gbComSelect.Name = "gbComSelect"
        Me.gbComSelect.Padding = New System.Windows.Forms.Padding(2)
        Me.gbComSelect.Size = New System.Drawing.Size(91, 240)
        Me.gbComSelect.TabIndex = 5
        Me.gbComSelect.TabStop = False
        Me.gbComSelect.Text = "Port:"
        '
        'rb9
        '
        Me.rb9.AutoSize = True
        Me.rb9.Location = New System.Drawing.Point(20, 184)
        Me.rb9.Margin = New System.Windows.Forms.Padding(2)
        Me.rb9.Name = "rb9"
        Me.rb9.Size = New System.Drawing.Size(55, 17)
        Me.rb9.TabIndex = 10
        Me.rb9.TabStop = True
        Me.rb9.Text = "Com 9"
        Me.rb9.UseVisualStyleBackColor = True
        '
        'btnPortOK
        '
        Me.btnPortOK.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnPortOK.Location = New System.Drawing.Point(20, 209)
        Me.btnPortOK.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPortOK.Name = "btnPortOK"
        Me.btnPortOK.Size = New System.Drawing.Size(56, 19)
        Me.btnPortOK.TabIndex = 9
        Me.btnPortOK.Text = "OK"
        Me.btnPortOK.UseVisualStyleBackColor = True
        '
        'rb8
        '
        Me.rb8.AutoSize = True
        Me.rb8.Location = New System.Drawing.Point(20, 163)
        Me.rb8.Margin = New System.Windows.Forms.Padding(2)
        Me.rb8.Name = "rb8"
        Me.rb8.Size = New System.Drawing.Size(55, 17)
        Me.rb8.TabIndex = 8
        Me.rb8.TabStop = True
        Me.rb8.Text = "Com 8"
        Me.rb8.UseVisualStyleBackColor = True
        '
        'rb7
        '
        Me.rb7.AutoSize = True
        Me.rb7.Location = New System.Drawing.Point(20, 142)
        Me.rb7.Margin = New System.Windows.Forms.Padding(2)
        Me.rb7.Name = "rb7"
        Me.rb7.Size = New System.Drawing.Size(55, 17)
        Me.rb7.TabIndex = 7
        Me.rb7.TabStop = True
        Me.rb7.Text = "Com 7"
        Me.rb7.UseVisualStyleBackColor = True
        '
        'rb6
        '
        Me.rb6.AutoSize = True
        Me.rb6.Location = New System.Drawing.Point(20, 121)
        Me.rb6.Margin = New System.Windows.Forms.Padding(2)
        Me.rb6.Name = "rb6"
        Me.rb6.Size = New System.Drawing.Size(55, 17)
        Me.rb6.TabIndex = 6
        Me.rb6.TabStop = True
        Me.rb6.Text = "Com 6"
        Me.rb6.UseVisualStyleBackColor = True
        '
        'rb5
        '
        Me.rb5.AutoSize = True
        Me.rb5.Location = New System.Drawing.Point(20, 101)
        Me.rb5.Margin = New System.Windows.Forms.Padding(2)
        Me.rb5.Name = "rb5"
        Me.rb5.Size = New System.Drawing.Size(55, 17)
        Me.rb5.TabIndex = 5
        Me.rb5.TabStop = True
        Me.rb5.Text = "Com 5"
        Me.rb5.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(20, 80)
        Me.rb4.Margin = New System.Windows.Forms.Padding(2)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(55, 17)
        Me.rb4.TabIndex = 4
        Me.rb4.TabStop = True
        Me.rb4.Text = "Com 4"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(20, 59)
        Me.rb3.Margin = New System.Windows.Forms.Padding(2)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(55, 17)
        Me.rb3.TabIndex = 3
        Me.rb3.TabStop = True
        Me.rb3.Text = "Com 3"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(20, 38)
        Me.rb2.Margin = New System.Windows.Forms.Padding(2)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(55, 17)
        Me.rb2.TabIndex = 2
        Me.rb2.TabStop = True
        Me.rb2.Text = "Com 2"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Location = New System.Drawing.Point(20, 17)
        Me.rb1.Margin = New System.Windows.Forms.Padding(2)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(55, 17)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "Com 1"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'btnCancelXFER
        '
        Me.btnCancelXFER.Location = New System.Drawing.Point(152, 130)
        Me.btnCancelXFER.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCancelXFER.Name = "btnCancelXFER"
        Me.btnCancelXFER.Size = New System.Drawing.Size(98, 33)
        Me.btnCancelXFER.TabIndex = 12
        Me.btnCancelXFER.Text = "Canecl XFER"
        Me.btnCancelXFER.UseVisualStyleBackColor = True
        Me.btnCancelXFER.Visible = False
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(152, 24)
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(32, 19)
        '
        'galteVo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(392, 327)
        Me.Controls.Add(Me.btnCancelXFER)
        Me.Controls.Add(Me.gbComSelect)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "galteVo"
        Me.Text = "PRIDANIA XferCode"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.gbComSelect.ResumeLayout(False)
        Me.gbComSelect.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
