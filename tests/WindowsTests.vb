''' <summary>
''' The main window's tiles, clock and full desktop mode, and the about, shutdown, switcher and
''' webcam windows opened from its toolbar and menus.
''' </summary>
Public Class WindowsTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance of this class for each test and disposes it afterwards, so
    ''' CloseAll runs after every test in the class.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub TileClickStartsItsProgramButNotInMoveMode()
        Dim marker As String = InProgramFolder("tile-ran")
        WriteSettings("[i5]", "Visible=y", "btn_caption=Run", "app_path=" & WriteScript(marker))
        Dim main As frmmain = OpenMain()
        main.btnmove.Checked = True
        ' With move mode checked, the click must not start the tile's program. The half-second
        ' sleep gives a launch time to write the marker before its absence is checked.
        main.i5.PerformClick()
        Threading.Thread.Sleep(500)
        Assert.False(IO.File.Exists(marker))

        main.btnmove.Checked = False
        ' The same tile clicked again with move mode off must run the script. WaitForFile then has
        ' to report that the marker appeared.
        main.i5.PerformClick()
        Assert.True(WaitForFile(marker))
    End Sub

    <Fact>
    Public Sub FullDesktopModeHidesTheWindowForTheTrayIconAndComesBack()
        WriteSettings("[Lang_Setting]", "Lang=en")
        Dim main As frmmain = OpenMain()
        ' Full desktop mode hides the main window and shows the tray icon noti. btneasymode must
        ' undo both.
        main.btnfdm.PerformClick()
        Assert.False(main.Visible)
        Assert.True(main.noti.Visible)
        main.btneasymode.PerformClick()
        Assert.True(main.Visible)
        Assert.False(main.noti.Visible)
    End Sub

    <Fact>
    Public Sub AboutWindowShowsTheCpuSpeedFromTheRegistry()
        ' Writing under HKEY_LOCAL_MACHINE needs rights to create this key. The about window reads
        ' ~MHz from it.
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\0")
            key.SetValue("~MHz", 2600)
        End Using
        WriteSettings("[Lang_Setting]", "Lang=de")
        OpenMain().btna.PerformClick()
        Dim about As frminfo = Easy_Mode_XP.My.MyProject.Forms.frminfo
        Assert.True(about.Visible)
        ' The 2600 MHz written above must appear as 2.6 GHz, that is 2600 / 1000, at the end of
        ' Label7.
        Assert.EndsWith(" | 2.6 GHz", about.Label7.Text)
        Assert.Equal(Environment.UserName & "@" & Environment.UserDomainName, about.Label9.Text)
        ' Lang=de in the settings must give the about window its German title.
        Assert.Equal("Über Easy Mode XP", about.Text)
        about.Button1.PerformClick()
        Assert.False(about.Visible)
    End Sub

    <Fact>
    Public Sub ShutdownExitClosesTheProgramsForms()
        WriteSettings("[Lang_Setting]", "Lang=en")
        Dim main As frmmain = OpenMain()
        main.ToolStripButton10.PerformClick()
        Dim window As shutdown = Easy_Mode_XP.My.MyProject.Forms.shutdown
        Assert.Equal("Task manager", window.btntasks.Text)
        window.btnshutexit.PerformClick()
        ' DoEvents lets the queued close messages run, so OpenForms is checked only after the
        ' forms have actually closed.
        Application.DoEvents()
        Assert.Empty(Application.OpenForms)
    End Sub

    <Fact>
    Public Sub SwitcherListsWindowsAndRefreshListsAgain()
        WriteSettings("[Lang_Setting]", "Lang=en")
        OpenMain().ToolStripButton9.PerformClick()
        Dim switcher As easyswitcher = Easy_Mode_XP.My.MyProject.Forms.easyswitcher
        Dim listed As Integer = switcher.ListBox1.Items.Count
        ' The switcher's list must hold one entry per process whose MainWindowHandle is non-zero.
        Dim withWindow As Integer = Process.GetProcesses().Count(Function(p) p.MainWindowHandle <> IntPtr.Zero)
        Assert.Equal(withWindow, listed)
        switcher.ListBox1.Items.Add("stale entry")
        ' Refresh must rebuild the list rather than append to it, so the added stale entry
        ' disappears and the count returns to its first value.
        switcher.Button1.PerformClick()
        Assert.Equal(listed, switcher.ListBox1.Items.Count)
    End Sub

    <Fact>
    Public Sub WebcamListsTheDriverAndStartStopSwitchTheButtons()
        WriteSettings("[Lang_Setting]", "Lang=en")
        OpenMain().ToolStripButton13.PerformClick()
        Dim camera As webcam = Easy_Mode_XP.My.MyProject.Forms.webcam
        ' The device list must contain exactly this one driver name.
        Assert.Equal({"Stand-in capture driver"}, camera.lstDevices.Items.Cast(Of String)())
        Assert.True(camera.btnStart.Enabled)
        Assert.False(camera.btnStop.Enabled)
        camera.btnStart.PerformClick()
        Assert.True(camera.btnStop.Enabled AndAlso camera.btnSave.Enabled)
        Assert.False(camera.btnStart.Enabled)
        camera.btnStop.PerformClick()
        Assert.False(camera.btnStop.Enabled OrElse camera.btnSave.Enabled)
        Assert.True(camera.btnStart.Enabled)
    End Sub

    <Fact>
    Public Sub WebcamSaveWithoutAFrameOnTheClipboardKeepsThePreviewRunning()
        WriteSettings("[Lang_Setting]", "Lang=en")
        OpenMain().ToolStripButton13.PerformClick()
        Dim camera As webcam = Easy_Mode_XP.My.MyProject.Forms.webcam
        camera.btnStart.PerformClick()
        ' With the clipboard cleared, Save finds no frame. Preview must keep running, with Save
        ' and Stop still enabled and picCapture left without an image.
        Clipboard.Clear()
        camera.btnSave.PerformClick()
        Assert.True(camera.btnSave.Enabled AndAlso camera.btnStop.Enabled)
        Assert.Null(camera.picCapture.Image)
    End Sub

End Class
