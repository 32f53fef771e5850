Imports System.IO.Ports

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainFormTests
    <Fact>
    Public Sub StartListsThePortsAndChecksTheSavedOne()
        ' Ui.Run does the form work on the shared form thread, where the program's default form
        ' instances live, and rethrows any failed assertion here.
        Ui.Run(Sub()
                   NorreVio.My.Settings.rb1set = True
                   ' Clearing the default instance makes the next read build a fresh form, so its
                   ' Load runs again with rb1set already True.
                   NorreVio.My.MyProject.Forms.galteVo = Nothing
                   Dim form = NorreVio.My.MyProject.Forms.galteVo
                   ' Read as the load ends: once shown, Mono checks the focused first button too.
                   Dim checkedAtLoad As Boolean
                   AddHandler form.Load, Sub() checkedAtLoad = form.rb1.Checked
                   form.Show()
                   Dim ports = SerialPort.GetPortNames()
                   ' Sorted so that ports(0) is the first name in order; the first button's text
                   ' must match it once its spaces are removed.
                   Array.Sort(ports)
                   Assert.Equal("PRIDANIA XferCode", form.Text)
                   Assert.NotEmpty(ports)
                   Assert.True(form.rb1.Visible)
                   Assert.Equal(ports(0), form.rb1.Text.Replace(" ", ""))
                   ' The second button is shown only when a second port exists: with one port,
                   ' Length > 1 is False and rb2 must stay hidden.
                   Assert.Equal(ports.Length > 1, form.rb2.Visible)
                   Assert.True(checkedAtLoad)
               End Sub)
    End Sub

    <Fact>
    Public Sub PortSettingsSavesTheCheckedPortAndNothingWhenNoneIsChecked()
        Ui.Run(Sub()
                   ' Starting from False means a saved True after OK can only come from that
                   ' click.
                   NorreVio.My.Settings.rb1set = False
                   Dim form = Ui.ShowMainForm()
                   form.mnuPortSettings.PerformClick()
                   Assert.True(form.gbComSelect.Visible)
                   form.rb1.Checked = True
                   form.btnPortOK.PerformClick()
                   Assert.False(form.gbComSelect.Visible)
                   Assert.Equal("Ready", form.txtOut.Text)
                   ' Reload rereads the stored settings, so the check is on what was persisted,
                   ' not on the value held in memory.
                   NorreVio.My.Settings.Reload()
                   Assert.True(NorreVio.My.Settings.rb1set)

                   ' Reopening the port settings checks rb1 again from the saved setting, even
                   ' though it was unchecked by hand.
                   form.rb1.Checked = False
                   form.mnuPortSettings.PerformClick()
                   Assert.True(form.rb1.Checked)

                   ' OK with no button checked only reports it and leaves the earlier saved choice
                   ' in place.
                   form.rb1.Checked = False
                   form.btnPortOK.PerformClick()
                   Assert.Equal("No Com Port Selected", form.txtOut.Text)
                   NorreVio.My.Settings.Reload()
                   Assert.True(NorreVio.My.Settings.rb1set)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheRevisionAndTheCopyright()
        Ui.Run(Sub()
                   Dim form = Ui.ShowMainForm()
                   form.mnuAbout.PerformClick()
                   Dim about = NorreVio.My.MyProject.Forms.frmAbout
                   Dim v = GetType(NorreVio.galteVo).Assembly.GetName().Version
                   Assert.True(about.Visible)
                   Assert.Equal("Revision " & v.Major & "." & v.Minor & v.Build & v.Revision, about.lblRevision.Text)
                   Assert.Equal("Copyright Contoso Labs 2011-2016", about.lblCopyright.Text)
                   Assert.Equal(48, about.picLogo.Image.Width)
                   about.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        Ui.Run(Sub()
                   Dim form = Ui.ShowMainForm()
                   ' IsDisposed shows that the form was closed and not just hidden.
                   form.ExitToolStripMenuItem.PerformClick()
                   Assert.True(form.IsDisposed)
               End Sub)
    End Sub
End Class
