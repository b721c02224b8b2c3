''' <summary>
''' The settings dialog (frmconfig) and the My Theme dialog, opened from the main window's menu.
''' </summary>
Public Class SettingsDialogTests
    Implements IDisposable

    ''' <summary>
    ''' Closes the dialogs and the main window after each test, so the next test opens them from a
    ''' newly loaded main window.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Clicks btns on the main window, then pumps messages so frmconfig is shown before its default
    ''' instance is returned.
    ''' </summary>
    Private Function OpenSettings() As frmconfig
        OpenMain().btns.PerformClick()
        Application.DoEvents()
        Return Easy_Mode_XP.My.MyProject.Forms.frmconfig
    End Function

    <Fact>
    Public Sub SkinListComesFromStylesAndPickingOneSetsItsNumber()
        ' [Styles] pairs skin names with numbers, and the list is expected in file order.
        ' Skin=Vista preselects Vista with 8, Lang=de ticks checkde, and btnmoreon=false disables
        ' groupinterface.
        WriteSettings("[Lang_Setting]", "Lang=de", "[Current Style]", "Skin=Vista", "[Styles]", "Vista=8", "Bliss=5", "My Theme=11",
                      "[Specials]", "btnmoreon=false")
        Dim config As frmconfig = OpenSettings()
        Assert.Equal({"Vista", "Bliss", "My Theme"}, config.listwall.Items.Cast(Of String)())
        Assert.Equal("Vista", config.txtstyle.Text)
        Assert.Equal("8", config.txtnrskin.Text)
        Assert.True(config.checkde.Checked)
        Assert.False(config.groupinterface.Enabled)

        ' Selecting a skin copies its name and number into the two boxes. btnmytheme is shown only
        ' for "My Theme".
        config.listwall.SelectedItem = "Bliss"
        Assert.Equal("Bliss", config.txtstyle.Text)
        Assert.Equal("5", config.txtnrskin.Text)
        Assert.False(config.btnmytheme.Visible)
        config.listwall.SelectedItem = "My Theme"
        Assert.True(config.btnmytheme.Visible)
    End Sub

    <Fact>
    Public Sub SaveWritesSkinLanguageColoursAndBorderThenClosesTheMainWindow()
        ' btnmoreon=true is expected to enable groupinterface, so the colour and border controls
        ' can be used.
        WriteSettings("[Lang_Setting]", "Lang=en", "[Current Style]", "Skin=Vista", "[Styles]", "Vista=8", "Bliss=5",
                      "[Specials]", "btnmoreon=true")
        Dim config As frmconfig = OpenSettings()
        Assert.True(config.groupinterface.Enabled)
        config.listwall.SelectedItem = "Bliss"
        ' Ticking checkfr must untick checken, so only one language is chosen at a time.
        config.checkfr.Checked = True
        Assert.False(config.checken.Checked)
        ' The swatch colours are saved as decimal ToArgb strings, and the border setting as
        ' lowercase "true".
        config.piccolor.BackColor = Color.Red
        config.piccolor2.BackColor = Color.Blue
        config.checkborder.Checked = True
        config.btnsave.PerformClick()
        Assert.Equal("Bliss", ReadIni("settings.ini", "Current Style", "Skin"))
        Assert.Equal("fr", ReadIni("settings.ini", "Lang_Setting", "Lang"))
        Assert.Equal(CStr(Color.Red.ToArgb), ReadIni("settings.ini", "Color_Settings", "FAMOBC"))
        Assert.Equal(CStr(Color.Blue.ToArgb), ReadIni("settings.ini", "Color_Settings", "BCC"))
        Assert.Equal("true", ReadIni("settings.ini", "Color_Settings", "showborder"))
        ' Saving is expected to close the main window as well.
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is frmmain)

        CloseAll()
        ' A new open shows the dialog title in French, because Lang=fr was saved.
        config = OpenSettings()
        Assert.Equal("Configuration d'Easy Mode XP", config.Text)
        Assert.True(config.checkfr.Checked)
        ' Ticking chcreset unticks checkborder. Saving then writes the fixed values below for both
        ' colours and "false" for the border.
        config.chcreset.Checked = True
        Assert.False(config.checkborder.Checked)
        config.btnsave.PerformClick()
        Assert.Equal("-1052689", ReadIni("settings.ini", "Color_Settings", "FAMOBC"))
        Assert.Equal("-10395295", ReadIni("settings.ini", "Color_Settings", "BCC"))
        Assert.Equal("false", ReadIni("settings.ini", "Color_Settings", "showborder"))
    End Sub

    <Fact>
    Public Sub RenameWritesTheTabNamesIntoTheLanguageFileAndRenamesTheTabs()
        ' The test writes into the real lang/langit.ini, so its text is read first and restored in
        ' Finally, even when an assert fails.
        Dim languageFile As String = InProgramFolder("lang/langit.ini")
        Dim original As String = IO.File.ReadAllText(languageFile)
        Try
            WriteSettings("[Lang_Setting]", "Lang=it")
            Dim config As frmconfig = OpenSettings()
            Assert.Equal("Lavoro", config.txttab2.Text)
            Dim boxes() As TextBox = {config.txttab1, config.txttab2, config.txttab3, config.txttab4, config.txttab5, config.txttab6, config.txttab7}
            For i As Integer = 0 To 6
                boxes(i).Text = "Scheda " & (i + 1)
            Next
            ' The rename is done with the tabconfi page selected in its TabControl.
            CType(config.tabconfi.Parent, TabControl).SelectedTab = config.tabconfi
            config.btnrename.PerformClick()
            ' btnrename must write TAB1 to TAB7 under [Language_IT] and rename the open main
            ' window's pages in order from Internet to Help.
            Dim main As frmmain = Easy_Mode_XP.My.MyProject.Forms.frmmain
            Dim pages() As TabPage = {main.Internet, main.Work, main.Learn, main.Play, main.Settings, main.Favorites, main.Help}
            For i As Integer = 0 To 6
                Assert.Equal("Scheda " & (i + 1), ReadIni("lang/langit.ini", "Language_IT", "TAB" & (i + 1)))
                Assert.Equal("Scheda " & (i + 1), pages(i).Text)
            Next
        Finally
            IO.File.WriteAllText(languageFile, original)
        End Try
    End Sub

    <Fact>
    Public Sub MyThemeOkWritesTheSevenPicturesAndSelectsMyTheme()
        ' [My Theme] already has an iwall key, so the dialog's first box is expected to load it.
        WriteSettings("[Lang_Setting]", "Lang=en", "[Current Style]", "Skin=Vista", "[Styles]", "Vista=8", "My Theme=11",
                      "[My Theme]", "iwall=/old/internet.png")
        Dim config As frmconfig = OpenSettings()
        config.listwall.SelectedItem = "My Theme"
        config.btnmytheme.PerformClick()
        Application.DoEvents()
        Dim theme As mytheme = Easy_Mode_XP.My.MyProject.Forms.mytheme
        ' Opening mytheme is expected to hide frmconfig until the theme dialog closes.
        Assert.False(config.Visible)
        Assert.Equal("/old/internet.png", theme.txttab1.Text)
        ' All seven boxes get the same single-colour picture, so after a restart the Help tab's
        ' background pixel shows whether it was used.
        Dim picture As String = WritePicture("pictures/mine.png", Color.FromArgb(255, 200, 100, 0))
        Dim boxes() As TextBox = {theme.txttab1, theme.txttab2, theme.txttab3, theme.txttab4, theme.txttab5, theme.txttab6, theme.txttab7}
        For Each box As TextBox In boxes
            box.Text = picture
        Next
        ' OK must write iwall to hwall in box order, set Skin to My Theme and show frmconfig
        ' again.
        theme.btnmythemeok.PerformClick()
        Application.DoEvents()
        For Each key As String In {"iwall", "wwall", "lwall", "pwall", "swall", "fwall", "hwall"}
            Assert.Equal(picture, ReadIni("settings.ini", "My Theme", key))
        Next
        Assert.Equal("My Theme", ReadIni("settings.ini", "Current Style", "Skin"))
        Assert.True(config.Visible)

        CloseAll()
        ' Reopening the main window checks that frmmain_Load uses the saved My Theme pictures.
        Dim main As frmmain = OpenMain()
        Assert.Equal(Color.FromArgb(255, 200, 100, 0).ToArgb, CType(main.Help.BackgroundImage, Bitmap).GetPixel(1, 1).ToArgb)
    End Sub

    <Fact>
    Public Sub MyThemeCloseOrCloseBoxShowsTheSettingsAgainWithoutSaving()
        WriteSettings("[Lang_Setting]", "Lang=en", "[Styles]", "My Theme=11", "[My Theme]", "iwall=/old/internet.png")
        Dim config As frmconfig = OpenSettings()
        config.listwall.SelectedItem = "My Theme"
        config.btnmytheme.PerformClick()
        Dim theme As mytheme = Easy_Mode_XP.My.MyProject.Forms.mytheme
        theme.txttab1.Text = "/new/internet.png"
        ' btnmythemeclose discards the typed path, so iwall keeps its old value.
        theme.btnmythemeclose.PerformClick()
        Assert.True(config.Visible)
        Assert.Equal("/old/internet.png", ReadIni("settings.ini", "My Theme", "iwall"))

        config.btnmytheme.PerformClick()
        Assert.False(config.Visible)
        ' Closing the form directly, as the close box does, must also show frmconfig again.
        Easy_Mode_XP.My.MyProject.Forms.mytheme.Close()
        Assert.True(config.Visible)
    End Sub

    <Fact>
    Public Sub ColourDialogCancelKeepsBothSwatches()
        WriteSettings("[Lang_Setting]", "Lang=en", "[Specials]", "btnmoreon=true")
        Dim config As frmconfig = OpenSettings()
        ' The dialog is preset to Green and the swatches to Red and Blue. If Cancel still copied
        ' the dialog colour, a swatch would turn green.
        config.color.Color = Color.Green
        config.piccolor.BackColor = Color.Red
        config.piccolor2.BackColor = Color.Blue
        For Each link As LinkLabel In {config.llbackcolor, config.llcaptioncolor}
            AnswerMessageBoxes(DialogResult.Cancel)
            ' OnLinkClicked is protected, so it is called through reflection with the link's first
            ' Link to act as a click. The queued Cancel then closes the colour dialog.
            GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Next
        Assert.Equal(Color.Red, config.piccolor.BackColor)
        Assert.Equal(Color.Blue, config.piccolor2.BackColor)
    End Sub

End Class
