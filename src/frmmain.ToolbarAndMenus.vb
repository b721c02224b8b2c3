Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tile that was dragged last in move mode; btncenter centres it.
    ''' </summary>
    Private movedtile As Button

    ''' <summary>
    ''' The tiles of the six tile tabs. The Help tab holds no tiles.
    ''' </summary>
    Private Function TileButtons() As List(Of Button)
        Dim tiles As New List(Of Button)
        For Each page As TabPage In New TabPage() {Internet, Work, Learn, Play, Settings, Favorites}
            For Each tile As Button In page.Controls
                tiles.Add(tile)
            Next
        Next
        Return tiles
    End Function

    Private Sub stretch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stretch.Click
        SetBackgroundLayout(ImageLayout.Stretch, "On")
    End Sub

    Private Sub center_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles center.Click
        SetBackgroundLayout(ImageLayout.Center, "Off")
    End Sub

    ''' <summary>
    ''' Lays out the background of all seven tab pages, ticks the chosen menu item and saves the
    ''' choice as Specials Stretch, the value frmmain_Load reads ("On" or "Off").
    ''' </summary>
    Private Sub SetBackgroundLayout(ByVal layout As ImageLayout, ByVal setting As String)
        stretch.Checked = (layout = ImageLayout.Stretch)
        center.Checked = (layout = ImageLayout.Center)
        For Each page As TabPage In easytab.TabPages
            page.BackgroundImageLayout = layout
        Next
        WriteINI(Application.StartupPath & "\settings.ini", "Specials", "Stretch", setting)
    End Sub

    ''' <summary>
    ''' Shows the unused tiles too, so that one can be right-clicked and edited.
    ''' </summary>
    Private Sub btnshowall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnshowall.Click
        For Each tile As Button In TileButtons()
            tile.Visible = True
        Next
    End Sub

    ''' <summary>
    ''' Hides the Windows taskbar (window class Shell_TrayWnd) and shows it again on the next click.
    ''' The item stays ticked while the taskbar is hidden.
    ''' </summary>
    Private Sub HideTaskbarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideTaskbarToolStripMenuItem.Click
        On Error Resume Next
        If HideTaskbarToolStripMenuItem.Checked = True Then
            ShowWindowAsync(FindWindow("Shell_TrayWnd", Nothing), SW_SHOWNORMAL)
            HideTaskbarToolStripMenuItem.Checked = False
        Else
            ShowWindowAsync(FindWindow("Shell_TrayWnd", Nothing), SW_HIDE)
            HideTaskbarToolStripMenuItem.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The button has no CheckOnClick, so the click toggles move mode itself.
    ''' </summary>
    Private Sub btnmove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmove.Click
        btnmove.Checked = Not btnmove.Checked
    End Sub

    ''' <summary>
    ''' In move mode the move tools show and every tile can be dragged with the mouse; tile clicks
    ''' start nothing while btnmove is checked.
    ''' </summary>
    Private Sub btnmove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmove.CheckedChanged
        tsbsavedisk.Visible = btnmove.Checked
        btncenter.Visible = btnmove.Checked
        tslx.Visible = btnmove.Checked
        tsly.Visible = btnmove.Checked
        For Each tile As Button In TileButtons()
            RemoveHandler tile.MouseDown, AddressOf tile_MouseDown
            RemoveHandler tile.MouseMove, AddressOf tile_MouseMove
            If btnmove.Checked = True Then
                AddHandler tile.MouseDown, AddressOf tile_MouseDown
                AddHandler tile.MouseMove, AddressOf tile_MouseMove
            End If
        Next
    End Sub

    Private Sub tile_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        p = e.Location
    End Sub

    ''' <summary>
    ''' Moves the tile with the mouse, keeping the point where it was grabbed under the pointer.
    ''' </summary>
    Private Sub tile_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button <> MouseButtons.Left Then
            Exit Sub
        End If
        movedtile = sender
        movedtile.Location = New Point(movedtile.Left + e.X - p.X, movedtile.Top + e.Y - p.Y)
        tslx.Text = "X=" & movedtile.Left
        tsly.Text = "Y=" & movedtile.Top
    End Sub

    ''' <summary>
    ''' Saves the place of every shown tile (Visible=y) as X and Y in its section, the keys the
    ''' LoadValues procedures apply at start.
    ''' </summary>
    Private Sub tsbsavedisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbsavedisk.Click
        On Error Resume Next
        For Each tile As Button In TileButtons()
            If GetINI(Application.StartupPath & "\settings.ini", tile.Name, "Visible", "") = "y" Then
                WriteINI(Application.StartupPath & "\settings.ini", tile.Name, "X", tile.Left)
                WriteINI(Application.StartupPath & "\settings.ini", tile.Name, "Y", tile.Top)
            End If
        Next
    End Sub

    Private Sub btncenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncenter.Click
        If movedtile Is Nothing Then
            Exit Sub
        End If
        movedtile.Left = (movedtile.Parent.ClientSize.Width - movedtile.Width) \ 2
        tslx.Text = "X=" & movedtile.Left
    End Sub

    ''' <summary>
    ''' Opens My Computer, the network folder or the recycle bin through the shell. A failure to
    ''' open the folder is swallowed.
    ''' </summary>
    Private Sub ShellFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click, ToolStripButton15.Click, ToolStripButton16.Click
        On Error Resume Next
        If sender Is ToolStripButton14 Then
            Process.Start("shell:MyComputerFolder")
        ElseIf sender Is ToolStripButton15 Then
            Process.Start("shell:NetworkPlacesFolder")
        Else
            Process.Start("shell:RecycleBinFolder")
        End If
    End Sub

    ''' <summary>
    ''' Quick start, update check, donation and translation pages on the makers' web site. Like the
    ''' other help link, these are disabled in move mode.
    ''' </summary>
    Private Sub HelpPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnqsg.Click, btnupdate.Click, btndonate.Click, transemxp.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If
        If sender Is btnqsg Then
            Process.Start("http://emxp-team.example/quickstart.pdf")
        ElseIf sender Is btnupdate Then
            Process.Start("http://emxp-team.example/update")
        ElseIf sender Is btndonate Then
            Process.Start("http://emxp-team.example/donate")
        Else
            Process.Start("http://emxp-team.example/translate")
        End If
    End Sub

End Class
