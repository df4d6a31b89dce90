Imports System.Reflection

''' <summary>
''' Drives the control panel form TKW_Webserver and the splash form through their controls. It then
''' checks the shared state the panel leaves behind: Rotate, Scrolling, the worker threads and the
''' listener.
''' </summary>
Public Class ControlPanelTests
    <Fact>
    Public Sub SplashShowsVersionThenOpensControlPanel()
        Dim splash As TKW_splash = Run(Function()
                                           Dim s As New TKW_splash
                                           s.Show()
                                           Return s
                                       End Function)
        ' The version text must be exactly v followed by four dot-separated numbers, as in
        ' v1.2.3.4.
        Assert.Matches("^v\d+\.\d+\.\d+\.\d+$", Run(Function() splash.RadLabel1.Text))
        ' The test never closes the splash. It passes only once the splash has disposed itself and
        ' the shared panel form is visible.
        Assert.True(WaitFor(Function() splash.IsDisposed AndAlso tkw_webserver_public.Visible))
    End Sub

    <Fact>
    Public Sub SettingsComeBackAtTheNextLoad()
        ' The choices are made by index and saved by clicking RadButton4. Rotate is cleared
        ' afterwards, so the later assertion on it can pass only if loading the second form sets
        ' it again.
        Run(Sub()
                Dim first As New TKW_Webserver
                first.Show()
                first.cmbCourts.SelectedIndex = 8
                first.cmbCourtOffset.SelectedIndex = 2
                first.cmbScrolling.SelectedIndex = 1
                first.cmbDisplayType.SelectedIndex = 2
                first.cmbNDI.SelectedIndex = 1
                first.cmbScalable.SelectedIndex = 1
                first.txtPort.Text = "9123"
                ' Adding the address and then selecting the last index makes it the chosen IP,
                ' whatever the list already held.
                first.cmbIP.Items.Add("10.9.8.7")
                first.cmbIP.SelectedIndex = first.cmbIP.Items.Count - 1
                first.cmbTimeout.SelectedIndex = 2
                first.txtRTDSURL1.Text = "http://127.0.0.1"
                first.txtRTDSPort1.Text = "9200"
                first.RadButton4.PerformClick()
                first.Dispose()
                Rotate = False
            End Sub)
        Dim second As TKW_Webserver = Run(Function()
                                              Dim f As New TKW_Webserver
                                              f.Show()
                                              Return f
                                          End Function)
        Run(Sub()
                ' Each expected text follows from an index set above: courts index 8 reads "8",
                ' offset index 2 reads "2", scrolling index 1 reads "Smooth", display index 2
                ' reads "Para" and timeout index 2 reads "500".
                Assert.Equal("8", second.cmbCourts.Text)
                Assert.Equal("2", second.cmbCourtOffset.Text)
                Assert.Equal("Smooth", second.cmbScrolling.Text)
                Assert.True(Rotate)
                Assert.Equal("Para", second.cmbDisplayType.Text)
                Assert.Equal("Yes", second.cmbNDI.Text)
                Assert.Equal(1, second.cmbScalable.SelectedIndex)
                Assert.Equal("9123", second.txtPort.Text)
                Assert.Equal("10.9.8.7", second.cmbIP.Text)
                Assert.Equal("500", second.cmbTimeout.Text)
                Assert.Equal("http://127.0.0.1", second.txtRTDSURL1.Text)
                Assert.Equal("9200", second.txtRTDSPort1.Text)
                ' Six courts shown: a fixed scroll mode ends the rotation.
                second.cmbScrolling.SelectedIndex = 3
                ' Index 3 must leave Scrolling at 3 and Rotate False. CInt(False) is 0, so both
                ' values are compared as one integer array.
                Assert.Equal({0, 3}, {CInt(Rotate), Scrolling})
                second.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub StartRtdsOpensDisplayAndThreadsAndStopEndsThem()
        Dim panel As TKW_Webserver = ShowPanel()
        Run(Sub()
                ' A fixed port lets the probe below check that stopping released it.
                panel.txtPort.Text = "9310"
                panel.cmbNDI.SelectedIndex = 0
                panel.cmbScalable.SelectedIndex = 1
                panel.cmdStart.PerformClick()
            End Sub)
        Assert.True(Run(Function() TKW_MultipleMatches_scroll_public.Visible AndAlso panel.cmdStop.Enabled))
        ' The threads and the listener are read straight from the test thread, without Run.
        Assert.True(RTDSThread.IsAlive AndAlso RTDSThread_Link.IsAlive AndAlso NDIThread.IsAlive AndAlso ConnThread.IsAlive)
        Assert.True(listener.IsListening)

        Run(Sub() panel.cmdStop.PerformClick())
        Assert.False(RTDSThread.IsAlive OrElse RTDSThread_Link.IsAlive OrElse NDIThread.IsAlive OrElse ConnThread.IsAlive)
        ' The probe can bind port 9310 only if the stop freed it. Otherwise Start throws and the
        ' test fails.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Any, 9310)
        probe.Start()
        probe.Stop()
        Assert.True(Run(Function() TKW_MultipleMatches_scroll_public.IsDisposed AndAlso panel.cmdStart.Enabled AndAlso Not panel.cmdStop.Enabled))

        ' Start again works, also after a stop in the middle of a message.
        Processing = True
        Run(Sub() panel.cmdStart.PerformClick())
        Post(Match("MATCH_LOADED", 1, "1", 0, 0))
        Run(Sub() panel.cmdStop.PerformClick())

        ' Stop also works when the listener could not start, here on a port in use.
        probe.Start()
        ConnThread = Nothing
        Run(Sub()
                panel.cmdStart.PerformClick()
                panel.cmdStop.PerformClick()
            End Sub)
        probe.Stop()
        Assert.True(Run(Function() panel.cmdStart.Enabled))
    End Sub

    <Fact>
    Public Sub TrayHidesRestoresAndCloses()
        ' Under Xvfb no window manager minimises a window, so the minimised state is set before
        ' the form has a window, and the handlers are driven as the tray would.
        Dim f As TKW_Webserver = Run(Function() New TKW_Webserver With {.WindowState = FormWindowState.Minimized})
        ' Calls a private handler of the form by name through reflection, passing the form as
        ' sender and empty event args, as the resize or tray event would.
        Dim handler = Sub(name As String) GetType(TKW_Webserver).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
        Run(Sub() handler("TKW_Webserver_Resize"))
        Assert.True(Run(Function() Not f.Visible AndAlso f.NotifyIcon1.Visible))
        ' The tray menu's open item must show the form again in the normal state and hide the tray
        ' icon.
        Run(Sub() f.cntOpen.PerformClick())
        Assert.True(Run(Function() f.Visible AndAlso f.WindowState = FormWindowState.Normal AndAlso Not f.NotifyIcon1.Visible))

        Run(Sub()
                f.Hide()
                f.NotifyIcon1.Visible = True
                handler("NotifyIcon1_DoubleClick")
            End Sub)
        Assert.True(Run(Function() f.Visible AndAlso Not f.NotifyIcon1.Visible))

        ' Close from the tray menu, while the form sits in the tray.
        Run(Sub()
                f.Hide()
                f.NotifyIcon1.Visible = True
                f.cntClose.PerformClick()
            End Sub)
        Assert.True(Run(Function() f.IsDisposed AndAlso Not f.NotifyIcon1.Visible))
        ' ThreadAbort is cleared after the close, so later tests start their worker threads with
        ' it False.
        ThreadAbort = False
    End Sub
End Class
