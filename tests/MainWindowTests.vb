''' <summary>
''' The main window as the program creates it (My.Forms.frmmain with the loader before it), and what
''' frmmain_Load reads from settings.ini and the language files.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Tile is the line that makes a section's tile visible; the tile test puts it first in [w3].
    ''' </summary>
    Private Const Tile As String = "Visible=y"

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub MainWindowLoadsWithTabsAndClock()
        WriteSettings("[Lang_Setting]", "Lang=en")
        Dim main As frmmain = OpenMain()
        ' When OpenMain returns, the loader shown during frmmain_Load has already closed.
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is loader)
        Assert.Equal(7, main.easytab.TabPages.Count)
        ' The clock label is expected to hold the current time in 24-hour HH:mm form, for example
        ' "14:05".
        Assert.Equal(Format(Now, "HH:mm"), main.ToolStripLabel1.Text)
        Assert.Equal("Internet", main.Internet.Text)
    End Sub

    <Fact>
    Public Sub GermanSettingNamesTabsAndMenusFromLangde()
        ' Lang=de makes the tab, menu and context-menu texts come from the German language file.
        WriteSettings("[Lang_Setting]", "Lang=de")
        Dim main As frmmain = OpenMain()
        Assert.Equal("Arbeit", main.Work.Text)
        Assert.Equal("Hilfe", main.Help.Text)
        Assert.Equal("Einstellungen", main.btns.Text)
        Assert.Equal("Diese Schaltfläche bearbeiten...", main.btncontexteditor.Text)
    End Sub

    <Fact>
    Public Sub SkinPicturesGoOnEveryTab()
        ' The picture has a single colour, so pixel (1,1) of each tab's background identifies it.
        ' All seven wall keys under [bliss] point at it while Skin=Bliss.
        WritePicture("skins/test-bliss.png", Color.FromArgb(255, 10, 200, 30))
        WriteSettings("[Current Style]", "Skin=Bliss", "[bliss]",
                      "iwall=/skins/test-bliss.png", "wwall=/skins/test-bliss.png", "lwall=/skins/test-bliss.png",
                      "pwall=/skins/test-bliss.png", "swall=/skins/test-bliss.png", "fwall=/skins/test-bliss.png",
                      "hwall=/skins/test-bliss.png")
        Dim main As frmmain = OpenMain()
        For Each page As TabPage In main.easytab.TabPages
            Assert.Equal(Color.FromArgb(255, 10, 200, 30).ToArgb, CType(page.BackgroundImage, Bitmap).GetPixel(1, 1).ToArgb)
        Next
    End Sub

    <Fact>
    Public Sub VisibleTileShowsCaptionIconAndPlaceHiddenOneStaysHidden()
        Dim icon As String = WritePicture("icons/tile.png", Color.Red)
        ' [w3] gives a caption, an icon and X=40, Y=60, which must become the tile's Location.
        ' [w4] has Visible=n. The last assert covers a tile with no section at all.
        WriteSettings("[w3]", Tile, "btn_caption=Mail", "Iconpath=" & icon, "X=40", "Y=60",
                      "[w4]", "Visible=n", "btn_caption=Hidden")
        Dim main As frmmain = OpenMain()
        main.easytab.SelectedTab = main.Work
        Assert.True(main.w3.Visible)
        Assert.Equal("Mail", main.w3.Text)
        Assert.NotNull(main.w3.Image)
        Assert.Equal(New Point(40, 60), main.w3.Location)
        Assert.False(main.w4.Visible)
        Assert.False(main.f0.Visible)
    End Sub

    <Fact>
    Public Sub ColourSettingsReachTilesUnlessBtnmoreonIsFalse()
        ' Both opens share these colours and only btnmoreon changes. BCC is expected as the tile
        ' text colour, FAMOBC as the mouse-over back colour, and showborder=true as a border of
        ' size 1.
        Dim colours() As String = {"[Color_Settings]", "FAMOBC=-65536", "BCC=-16776961", "showborder=true"}
        WriteSettings(colours.Concat({"[Specials]", "btnmoreon=true"}).ToArray())
        Dim main As frmmain = OpenMain()
        Assert.Equal(Color.Blue.ToArgb, main.i0.ForeColor.ToArgb)
        Assert.Equal(Color.Red.ToArgb, main.i0.FlatAppearance.MouseOverBackColor.ToArgb)
        Assert.Equal(1, main.i0.FlatAppearance.BorderSize)
        main.Close()

        ' With btnmoreon=false the colour settings are ignored, leaving ControlDarkDark text and
        ' no border.
        WriteSettings(colours.Concat({"[Specials]", "btnmoreon=false"}).ToArray())
        main = OpenMain()
        Assert.Equal(SystemColors.ControlDarkDark.ToArgb, main.i0.ForeColor.ToArgb)
        Assert.Equal(0, main.i0.FlatAppearance.BorderSize)
    End Sub

    <Fact>
    Public Sub StretchSettingChoosesTheBackgroundLayout()
        ' Stretch=Off ticks center and gives every tab Center layout; Stretch=On ticks stretch and
        ' gives Stretch layout.
        WriteSettings("[Specials]", "Stretch=Off")
        Dim main As frmmain = OpenMain()
        Assert.True(main.center.Checked)
        Assert.False(main.stretch.Checked)
        Assert.All(main.easytab.TabPages.Cast(Of TabPage), Sub(page) Assert.Equal(ImageLayout.Center, page.BackgroundImageLayout))
        main.Close()

        WriteSettings("[Specials]", "Stretch=On")
        main = OpenMain()
        Assert.True(main.stretch.Checked)
        Assert.All(main.easytab.TabPages.Cast(Of TabPage), Sub(page) Assert.Equal(ImageLayout.Stretch, page.BackgroundImageLayout))
    End Sub

End Class
