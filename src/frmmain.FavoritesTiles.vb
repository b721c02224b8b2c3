' Shows or hides the fourteen favorites tiles, f0 through f13, on the main form using per-tile
' sections of settings.ini in the application folder. LoadValuesFavorites walks the sections in a
' fixed order. In each section, the Visible key decides whether the tile is shown and then filled
' with its caption, icon and position. The tiles share no state, so bad values in one section
' never affect another. GetINI is always called with an empty default, so a missing key reads as
' an empty string.
Imports Microsoft.Win32

Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

#Region "FUNCTIONS"

    ''' <summary>
    ''' Each tile gets an identical If block whose INI section name matches the control name, so
    ''' adding a tile means adding both the control and a block with a matching section.
    ''' </summary>
    Private Sub LoadValuesFavorites(ByVal Number As String)
        ' With On Error Resume Next, a statement that throws is skipped and execution carries on
        ' with the next one, so one bad property neither stops the tile's remaining properties nor
        ' the later tiles.
        On Error Resume Next

        ' Only the exact string "y" shows the tile; a missing key returns the default "" and hides
        ' it, as does any other value.
        If GetINI(Application.StartupPath & "\settings.ini", "f0", "Visible", "") = "y" Then
            ' Visible is set before the other properties, so the tile stays shown even when a
            ' later statement in this block fails and is skipped.
            f0.Visible = True
            ' The caption is taken from btn_caption exactly as stored; a missing key gives the
            ' tile a blank caption rather than keeping the old one.
            f0.Text = GetINI(Application.StartupPath & "\settings.ini", "f0", "btn_caption", "")
            ' Image.FromFile throws when Iconpath is empty or names a file that cannot be loaded;
            ' the error is skipped and the tile keeps whatever image it already had.
            f0.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "f0", "Iconpath", ""))
            ' With X=120 and Y=40 the tile moves to (120, 40); if either value is empty or not
            ' numeric, CInt throws and the whole Location assignment is skipped, leaving the
            ' previous position.
            f0.Location = New Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "f0", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "f0", "Y", "")))
        Else
            ' Hiding a tile leaves its caption, image and location as they were; they are
            ' overwritten only when a later load finds the section marked visible again.
            f0.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "f1", "Visible", "") = "y" Then
            f1.Visible = True
            f1.Text = GetINI(Application.StartupPath & "\settings.ini", "f1", "btn_caption", "")
            f1.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "f1", "Iconpath", ""))
            ' CInt rounds a fractional coordinate instead of rejecting it, so X=40.6 places the
            ' tile at x 41.
            f1.Location = New Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "f1", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "f1", "Y", "")))
        Else
            f1.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "f2", "Visible", "") = "y" Then
            f2.Visible = True
            f2.Text = GetINI(Application.StartupPath & "\settings.ini", "f2", "btn_caption", "")
            f2.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "f2", "Iconpath", ""))
            f2.Location = New Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "f2", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "f2", "Y", "")))
        Else
            f2.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "f3", "Visible", "") = "y" Then
            f3.Visible = True
            f3.Text = GetINI(Application.StartupPath & "\settings.ini", "f3", "btn_caption", "")
            f3.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "f3", "Iconpath", ""))
            f3.Location = New Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "f3", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "f3", "Y", "")))
        Else
            f3.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "f4", "Visible", "") = "y" Then
            f4.Visible = True
            f4.Text = GetINI(Application.StartupPath & "\settings.ini", "f4", "btn_caption", "")
            f4.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "f4", "Iconpath", ""))
            f4.Location = New Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "f4", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "f4", "Y", "")))
        Else
            f4.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "f5", "Visible", "") = "y" Then
            f5.Visible = True
            f5.Text = GetINI(Application.StartupPath & "\settings.ini", "f5", "btn_caption", "")
            f5.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "f5", "Iconpath", ""))
            ' A visible tile costs five GetINI calls on the same path (Visible, btn_caption,
            ' Iconpath, X, Y), while a hidden one costs only the Visible lookup.
            f5.Location = New Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "f5", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "f5", "Y", "")))
        Else
            f5.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "f6", "Visible", "") = "y" Then
            f6.Visible = True
            f6.Text = GetINI(Application.StartupPath & "\settings.ini", "f6", "btn_caption", "")
            f6.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "f6", "Iconpath", ""))
            f6.Location = New Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "f6", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "f6", "Y", "")))
        Else
            f6.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "f7", "Visible", "") = "y" Then
            f7.Visible = True
            f7.Text = GetINI(Application.StartupPath & "\settings.ini", "f7", "btn_caption", "")
            f7.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "f7", "Iconpath", ""))
            f7.Location = New Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "f7", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "f7", "Y", "")))
        Else
            f7.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "f8", "Visible", "") = "y" Then
            f8.Visible = True
            f8.Text = GetINI(Application.StartupPath & "\settings.ini", "f8", "btn_caption", "")
            f8.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "f8", "Iconpath", ""))
            f8.Location = New Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "f8", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "f8", "Y", "")))
        Else
            f8.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "f9", "Visible", "") = "y" Then
            f9.Visible = True
            f9.Text = GetINI(Application.StartupPath & "\settings.ini", "f9", "btn_caption", "")
            f9.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "f9", "Iconpath", ""))
            f9.Location = New Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "f9", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "f9", "Y", "")))
        Else
            f9.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "f10", "Visible", "") = "y" Then
            f10.Visible = True
            f10.Text = GetINI(Application.StartupPath & "\settings.ini", "f10", "btn_caption", "")
            f10.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "f10", "Iconpath", ""))
            f10.Location = New Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "f10", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "f10", "Y", "")))
        Else
            f10.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "f11", "Visible", "") = "y" Then
            f11.Visible = True
            f11.Text = GetINI(Application.StartupPath & "\settings.ini", "f11", "btn_caption", "")
            f11.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "f11", "Iconpath", ""))
            f11.Location = New Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "f11", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "f11", "Y", "")))
        Else
            f11.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "f12", "Visible", "") = "y" Then
            f12.Visible = True
            f12.Text = GetINI(Application.StartupPath & "\settings.ini", "f12", "btn_caption", "")
            f12.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "f12", "Iconpath", ""))
            f12.Location = New Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "f12", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "f12", "Y", "")))
        Else
            f12.Visible = False
        End If
        ' f13 is the last section read, so tile sections numbered past f13 in settings.ini are
        ' ignored by this method.
        If GetINI(Application.StartupPath & "\settings.ini", "f13", "Visible", "") = "y" Then
            f13.Visible = True
            f13.Text = GetINI(Application.StartupPath & "\settings.ini", "f13", "btn_caption", "")
            f13.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "f13", "Iconpath", ""))
            f13.Location = New Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "f13", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "f13", "Y", "")))
        Else
            ' As with every other tile, only Visible changes on this path; the rest of f13's
            ' properties keep their current values.
            f13.Visible = False
        End If
    End Sub

#End Region
End Class
