Imports System.Reflection

''' <summary>
''' The main window's context menu, move mode and the toolbar entries joined to their twins.
''' </summary>
Public Class MoveAndLayoutTests
    Implements IDisposable

    ''' <summary>
    ''' Closes every open form after each test, so each test starts from a newly loaded main window.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>Presses the left mouse button on the tile at (x, y) and drags it to (toX, toY).</summary>
    Private Sub Drag(ByVal tile As Button, ByVal x As Integer, ByVal y As Integer, ByVal toX As Integer, ByVal toY As Integer)
        ' OnMouseDown and OnMouseMove are protected members of Control, so they are found through
        ' reflection with the NonPublic and Instance flags and called on the tile.
        Dim raise = Sub(name As String, at As MouseEventArgs) GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tile, {at})
        raise("OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        ' No mouse-up is raised. Worked example: a drag from (5,5) to (65,45) is a shift of
        ' (60,40), so a tile at (10,20) should end at (70,60).
        raise("OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, toX, toY, 0))
    End Sub

    <Fact>
    Public Sub BackgroundLayoutIsSetOnAllTabsAndKeptForTheNextStart()
        WriteSettings("[Specials]", "Stretch=On")
        Dim main As frmmain = OpenMain()
        ' The run starts with Stretch=On. Clicking center must switch every tab to Center and
        ' write Stretch=Off, which the reopened window then keeps.
        main.center.PerformClick()
        Assert.True(main.center.Checked)
        Assert.False(main.stretch.Checked)
        Assert.All(main.easytab.TabPages.Cast(Of TabPage), Sub(page) Assert.Equal(ImageLayout.Center, page.BackgroundImageLayout))
        Assert.Equal("Off", ReadIni("settings.ini", "Specials", "Stretch"))
        main.Close()

        main = OpenMain()
        Assert.Equal(ImageLayout.Center, main.Help.BackgroundImageLayout)
        ' Clicking stretch reverses both ticks, switches the tabs to Stretch and writes "On" back.
        main.stretch.PerformClick()
        Assert.True(main.stretch.Checked AndAlso Not main.center.Checked)
        Assert.Equal(ImageLayout.Stretch, main.Internet.BackgroundImageLayout)
        Assert.Equal("On", ReadIni("settings.ini", "Specials", "Stretch"))
    End Sub

    <Fact>
    Public Sub ShowAllShowsTheHiddenTiles()
        WriteSettings("[Lang_Setting]", "Lang=en")
        Dim main As frmmain = OpenMain()
        main.easytab.SelectedTab = main.Play
        ' The settings hold no section for this tile, so it starts hidden. btnshowall must show
        ' hidden tiles on the Play tab and also on the Favorites tab.
        Assert.False(main.p7.Visible)
        main.btnshowall.PerformClick()
        Assert.True(main.p7.Visible)
        main.easytab.SelectedTab = main.Favorites
        Assert.True(main.f13.Visible)
    End Sub

    <Fact>
    Public Sub MovedTileIsSavedAndTakesItsPlaceAtTheNextStart()
        ' [s2] is placed at (10,20). [s3] is hidden, and saving must not write an X key for it.
        WriteSettings("[s2]", "Visible=y", "btn_caption=Moved", "X=10", "Y=20", "[s3]", "Visible=n")
        Dim main As frmmain = OpenMain()
        main.easytab.SelectedTab = main.Settings
        ' The save, centre and X/Y toolbar items stay hidden until btnmove is checked.
        Assert.False(main.tsbsavedisk.Visible)
        main.btnmove.PerformClick()
        Assert.True(main.btnmove.Checked)
        Assert.True(main.tsbsavedisk.Visible AndAlso main.btncenter.Visible AndAlso main.tslx.Visible AndAlso main.tsly.Visible)
        Drag(main.s2, 5, 5, 65, 45)
        ' The drag shift of (60,40) moves the tile from (10,20) to (70,60), and the labels report
        ' the new position.
        Assert.Equal(New Point(70, 60), main.s2.Location)
        Assert.Equal("X=70", main.tslx.Text)
        Assert.Equal("Y=60", main.tsly.Text)
        main.tsbsavedisk.PerformClick()
        Assert.Equal("70", ReadIni("settings.ini", "s2", "X"))
        Assert.Equal("60", ReadIni("settings.ini", "s2", "Y"))
        Assert.Equal("", ReadIni("settings.ini", "s3", "X"))
        ' Unchecking move mode hides the save button again, and a later drag must leave the tile
        ' where it is.
        main.btnmove.PerformClick()
        Assert.False(main.tsbsavedisk.Visible)
        Drag(main.s2, 5, 5, 100, 100)
        Assert.Equal(New Point(70, 60), main.s2.Location)
        main.Close()

        ' The reopened window reads X=70 and Y=60 from settings.ini.
        main = OpenMain()
        Assert.Equal(New Point(70, 60), main.s2.Location)
    End Sub

    <Fact>
    Public Sub CentreMovesTheLastMovedTileToTheMiddleOfItsTab()
        WriteSettings("[l1]", "Visible=y", "X=10", "Y=20")
        Dim main As frmmain = OpenMain()
        main.easytab.SelectedTab = main.Learn
        main.btnmove.PerformClick()
        ' A small drag makes l1 the last moved tile, which is the one btncenter acts on.
        Drag(main.l1, 0, 0, 5, 5)
        main.btncenter.PerformClick()
        ' The expected left is the integer half of the space left over beside the tile, the top is
        ' a fixed 25, and tslx reports the new left.
        Assert.Equal((main.Learn.ClientSize.Width - main.l1.Width) \ 2, main.l1.Left)
        Assert.Equal(25, main.l1.Top)
        Assert.Equal("X=" & main.l1.Left, main.tslx.Text)
    End Sub

    <Fact>
    Public Sub JoinedEntriesOpenTheSameWindowsAsTheirTwins()
        WriteSettings("[Lang_Setting]", "Lang=en")
        Dim main As frmmain = OpenMain()
        ' Each joined entry must act like its twin: the first two show their forms, and the third
        ' hides the main window while noti stays visible.
        main.rcse.PerformClick()
        Assert.True(Easy_Mode_XP.My.MyProject.Forms.easyswitcher.Visible)
        main.rcsw.PerformClick()
        Assert.True(Easy_Mode_XP.My.MyProject.Forms.webcam.Visible)
        main.rcfdm.PerformClick()
        Assert.False(main.Visible)
        Assert.True(main.noti.Visible)
        main.btneasymode.PerformClick()
        ' ToolStripButton17 must hide the main window in the same way, again leaving noti visible.
        main.ToolStripButton17.PerformClick()
        Assert.False(main.Visible)
        Assert.True(main.noti.Visible)
    End Sub

    <Fact>
    Public Sub HideTaskbarTicksAndUnticks()
        WriteSettings("[Lang_Setting]", "Lang=en")
        Dim main As frmmain = OpenMain()
        ' Two clicks toggle Checked on and then back off.
        main.HideTaskbarToolStripMenuItem.PerformClick()
        Assert.True(main.HideTaskbarToolStripMenuItem.Checked)
        main.HideTaskbarToolStripMenuItem.PerformClick()
        Assert.False(main.HideTaskbarToolStripMenuItem.Checked)
    End Sub

End Class
