''' <summary>
''' The icon editor, opened from the main window's menu or a tile's context menu.
''' </summary>
Public Class EditorTests
    Implements IDisposable

    ''' <summary>
    ''' Closes every open form after each test, so each test opens its windows again through
    ''' OpenMain and no window from an earlier test is left open.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Clicks btnemie on the main window, then pumps the message queue once so the editor form is
    ''' shown and loaded before its default instance is returned.
    ''' </summary>
    Private Function OpenEditor() As Editor
        OpenMain().btnemie.PerformClick()
        Application.DoEvents()
        Return Easy_Mode_XP.My.MyProject.Forms.Editor
    End Function

    ''' <summary>
    ''' The list entry is selected first because selecting it fills the fields from the stored
    ''' section, as the first test shows; the text set afterwards then replaces those values.
    ''' Ticking checkon is what makes a save write Visible=y.
    ''' </summary>
    Private Sub FillTile(ByVal editor As Editor, ByVal entry As String, ByVal program As String, ByVal caption As String, ByVal icon As String)
        editor.listtab.SelectedItem = entry
        editor.txtapp.Text = program
        editor.txtname.Text = caption
        editor.txticon.Text = icon
        editor.checkon.Checked = True
    End Sub

    <Fact>
    Public Sub ListEntryMapsToItsSectionAndLoadsItsValues()
        Dim icon As String = WritePicture("icons/mail.png", Color.Red)
        ' Lang=de lets one test check both the German caption of GroupBox1 and how a list entry
        ' maps to its section, here "Work - Button 3" to [w2].
        WriteSettings("[Lang_Setting]", "Lang=de", "[w2]", "Tab_Button=Work - Button 3", "app_path=/usr/bin/mail",
                      "btn_caption=Mail", "Visible=n", "Iconpath=" & icon)
        Dim editor As Editor = OpenEditor()
        Assert.Equal("Symbolvorschau", editor.GroupBox1.Text)
        ' The test expects selecting the entry alone to put the section name into txtnr and that
        ' section's app_path, btn_caption and Iconpath into the other fields.
        editor.listtab.SelectedItem = "Work - Button 3"
        Assert.Equal("w2", editor.txtnr.Text)
        Assert.Equal("/usr/bin/mail", editor.txtapp.Text)
        Assert.Equal("Mail", editor.txtname.Text)
        Assert.Equal(icon, editor.PictureBox1.ImageLocation)
        ' Visible=n in the file is expected to tick checkoff and clear checkon, while the three
        ' picker buttons stay enabled.
        Assert.True(editor.checkoff.Checked)
        Assert.False(editor.checkon.Checked)
        Assert.True(editor.btnfile.Enabled AndAlso editor.btnfolder.Enabled AndAlso editor.btnico.Enabled)
    End Sub

    <Fact>
    Public Sub SaveWritesTheFiveKeysOfTheTile()
        WriteSettings("[Lang_Setting]", "Lang=en")
        Dim editor As Editor = OpenEditor()
        editor.listtab.SelectedItem = "Play - Button 1"
        editor.btnadress.PerformClick()
        Assert.Equal("http://", editor.txtapp.Text)
        FillTile(editor, "Play - Button 1", "http://example.org", "Games", "/icons/games.png")
        editor.btnsave.PerformClick()
        ' Worked example: "Play - Button 1" is saved under section p0. Tab_Button holds the entry
        ' text, and Visible is "y" because FillTile ticked checkon.
        Assert.Equal("Play - Button 1", ReadIni("settings.ini", "p0", "Tab_Button"))
        Assert.Equal("http://example.org", ReadIni("settings.ini", "p0", "app_path"))
        Assert.Equal("Games", ReadIni("settings.ini", "p0", "btn_caption"))
        Assert.Equal("y", ReadIni("settings.ini", "p0", "Visible"))
        Assert.Equal("/icons/games.png", ReadIni("settings.ini", "p0", "Iconpath"))
    End Sub

    <Fact>
    Public Sub CancelledPickersKeepTheProgramAndIcon()
        WriteSettings("[Lang_Setting]", "Lang=en")
        Dim editor As Editor = OpenEditor()
        FillTile(editor, "Play - Button 3", "/usr/bin/game", "Game", "/icons/game.png")
        ' The pickers are preset to other names, so if a cancelled dialog still copied its file
        ' name, the asserts would see "/usr/bin/old" or "/icons/old.png".
        editor.ofdapp.FileName = "/usr/bin/old"
        editor.ofdico.FileName = "/icons/old.png"
        For Each picker As Button In {editor.btnfile, editor.btnico, editor.btnfolder}
            ' The answer is queued before each click because the click does not return until the
            ' modal dialog is closed, and the timer closes it with Cancel.
            AnswerMessageBoxes(DialogResult.Cancel)
            picker.PerformClick()
        Next
        Assert.Equal("/usr/bin/game", editor.txtapp.Text)
        Assert.Equal("/icons/game.png", editor.txticon.Text)
    End Sub

    <Fact>
    Public Sub EmptyFieldIsMarkedAndNothingIsSaved()
        WriteSettings("[Lang_Setting]", "Lang=en")
        Dim editor As Editor = OpenEditor()
        ' The caption is left empty. After save, txtname is expected to turn SkyBlue and [p1] to
        ' still have no app_path. ReadIni returns "" for a missing key.
        FillTile(editor, "Play - Button 2", "/usr/bin/game", "", "/icons/game.png")
        editor.btnsave.PerformClick()
        Assert.Equal(Color.SkyBlue, editor.txtname.BackColor)
        Assert.Equal("", ReadIni("settings.ini", "p1", "app_path"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSectionOnYesAndKeepsItOnNo()
        Dim tile() As String = {"[Lang_Setting]", "Lang=en", "[s1]", "app_path=/usr/bin/top", "btn_caption=Top", "Visible=y", "Iconpath=/icons/top.png"}
        WriteSettings(tile)
        Dim editor As Editor = OpenEditor()
        editor.listtab.SelectedItem = "Settings - Button 2"
        ' The first click gets two answers in order: No for the delete question, then OK for the
        ' next box. With No, [s1] must still hold its app_path.
        AnswerMessageBoxes(DialogResult.No, DialogResult.OK)
        editor.btndelete.PerformClick()
        Assert.Equal("/usr/bin/top", ReadIni("settings.ini", "s1", "app_path"))

        ' Yes removes only the [s1] section: [Lang_Setting] stays, the fields are cleared and
        ' btndelete is disabled.
        AnswerMessageBoxes(DialogResult.Yes)
        editor.btndelete.PerformClick()
        Assert.DoesNotContain("[s1]", IO.File.ReadAllText(InProgramFolder("settings.ini")))
        Assert.Contains("[Lang_Setting]", IO.File.ReadAllText(InProgramFolder("settings.ini")))
        Assert.Equal("", editor.txtapp.Text)
        Assert.False(editor.btndelete.Enabled)
    End Sub

    <Fact>
    Public Sub ContextMenuEditOpensTheEditorOnTheFocusedTile()
        ' [l4] has no Tab_Button key, yet the editor is expected to show "Learn - Button 5".
        ' Section numbers are one lower than button numbers here, just as p0 maps to Button 1 and
        ' w2 to Button 3.
        WriteSettings("[Lang_Setting]", "Lang=en", "[l4]", "app_path=/usr/bin/dict", "btn_caption=Dictionary", "Visible=y")
        Dim main As frmmain = OpenMain()
        main.easytab.SelectedTab = main.Learn
        ' Giving the tile focus marks it as the one that btncontexteditor hands to the editor.
        main.l4.Focus()
        main.btncontexteditor.PerformClick()
        Application.DoEvents()
        Dim editor As Editor = Easy_Mode_XP.My.MyProject.Forms.Editor
        Assert.True(editor.Visible)
        Assert.Equal("l4", editor.txtnr.Text)
        Assert.Equal("Learn - Button 5", editor.listtab.SelectedItem)
        Assert.Equal("/usr/bin/dict", editor.txtapp.Text)
    End Sub

    <Fact>
    Public Sub SavedTileShowsOnTheMainWindowAndStartsItsProgram()
        ' The script creates this marker file when it runs. WriteScript deletes any leftover
        ' marker first, so a file from an earlier run cannot pass the check.
        Dim marker As String = InProgramFolder("tile-ran")
        Dim script As String = WriteScript(marker)
        WriteSettings("[Lang_Setting]", "Lang=en")
        Dim editor As Editor = OpenEditor()
        FillTile(editor, "Favorites - Button 1", script, "Run", WritePicture("icons/run.png", Color.Green))
        editor.btnsave.PerformClick()
        ' Closing everything makes the next OpenMain run frmmain_Load again, so the asserts check
        ' what was written to settings.ini and not the editor's in-memory state.
        CloseAll()

        Dim main As frmmain = OpenMain()
        main.easytab.SelectedTab = main.Favorites
        Assert.True(main.f0.Visible)
        Assert.Equal("Run", main.f0.Text)
        main.f0.PerformClick()
        ' The program starts in its own process, so WaitForFile polls for the marker up to 100
        ' times at 50 ms intervals, about five seconds in all.
        Assert.True(WaitForFile(marker))
    End Sub

End Class
