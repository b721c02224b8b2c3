Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the whole tile layout on each call, so calling it again after the ini changes
    ''' re-applies visibility, captions, icons and positions for all fourteen tiles.
    ''' </summary>
    Private Sub LoadValuesSettings(ByVal Number As String)
        ' With this handler, a bad value only skips the one statement that failed. A broken icon
        ' path or a non-numeric coordinate in one section leaves the other tiles loading normally.
        On Error Resume Next
        ' This Load values Of settings button
        If GetINI(Application.StartupPath & "\" & "settings.ini", "s0", "Visible", "") = "y" Then
            ' Visibility is set before the caption, icon and position are read, so a tile whose
            ' later keys fail is still shown with whatever it displayed before.
            Me.s0.Visible = True
            Me.s0.Text = GetINI(Application.StartupPath & "\" & "settings.ini", "s0", "btn_caption", "")
            ' Image.FromFile keeps the icon file open while the image is in use. A path that
            ' cannot be loaded raises an error that is skipped, leaving the previous image in
            ' place.
            Me.s0.Image = Image.FromFile(GetINI(Application.StartupPath & "\" & "settings.ini", "s0", "Iconpath", ""))
            ' X and Y are converted to integers for the Point; for example, X=120 and Y=40 place
            ' s0's top-left corner at (120, 40) in its container. If either value fails to
            ' convert, the whole assignment is skipped and the tile stays where it was.
            Me.s0.Location = (New Point(GetINI(Application.StartupPath & "\" & "settings.ini", "s0", "X", ""), GetINI(Application.StartupPath & "\" & "settings.ini", "s0", "Y", "")))
        Else
            Me.s0.Visible = False
        End If
        ' Each remaining block repeats the s0 steps with only the section name and control
        ' changed. No loop or count ties them together, so each section name must be matched to
        ' its control by hand.
        If GetINI(Application.StartupPath & "\" & "settings.ini", "s1", "Visible", "") = "y" Then
            Me.s1.Visible = True
            Me.s1.Text = GetINI(Application.StartupPath & "\" & "settings.ini", "s1", "btn_caption", "")
            Me.s1.Image = Image.FromFile(GetINI(Application.StartupPath & "\" & "settings.ini", "s1", "Iconpath", ""))
            Me.s1.Location = (New Point(GetINI(Application.StartupPath & "\" & "settings.ini", "s1", "X", ""), GetINI(Application.StartupPath & "\" & "settings.ini", "s1", "Y", "")))
        Else
            Me.s1.Visible = False
        End If
        If GetINI(Application.StartupPath & "\" & "settings.ini", "s2", "Visible", "") = "y" Then
            Me.s2.Visible = True
            Me.s2.Text = GetINI(Application.StartupPath & "\" & "settings.ini", "s2", "btn_caption", "")
            Me.s2.Image = Image.FromFile(GetINI(Application.StartupPath & "\" & "settings.ini", "s2", "Iconpath", ""))
            Me.s2.Location = (New Point(GetINI(Application.StartupPath & "\" & "settings.ini", "s2", "X", ""), GetINI(Application.StartupPath & "\" & "settings.ini", "s2", "Y", "")))
        Else
            Me.s2.Visible = False
        End If
        If GetINI(Application.StartupPath & "\" & "settings.ini", "s3", "Visible", "") = "y" Then
            Me.s3.Visible = True
            Me.s3.Text = GetINI(Application.StartupPath & "\" & "settings.ini", "s3", "btn_caption", "")
            Me.s3.Image = Image.FromFile(GetINI(Application.StartupPath & "\" & "settings.ini", "s3", "Iconpath", ""))
            Me.s3.Location = (New Point(GetINI(Application.StartupPath & "\" & "settings.ini", "s3", "X", ""), GetINI(Application.StartupPath & "\" & "settings.ini", "s3", "Y", "")))
        Else
            Me.s3.Visible = False
        End If
        If GetINI(Application.StartupPath & "\" & "settings.ini", "s4", "Visible", "") = "y" Then
            Me.s4.Visible = True
            Me.s4.Text = GetINI(Application.StartupPath & "\" & "settings.ini", "s4", "btn_caption", "")
            ' Iconpath is passed to Image.FromFile as it stands, so a relative path resolves
            ' against the process's current directory, not the startup path used for the ini file.
            Me.s4.Image = Image.FromFile(GetINI(Application.StartupPath & "\" & "settings.ini", "s4", "Iconpath", ""))
            Me.s4.Location = (New Point(GetINI(Application.StartupPath & "\" & "settings.ini", "s4", "X", ""), GetINI(Application.StartupPath & "\" & "settings.ini", "s4", "Y", "")))
        Else
            Me.s4.Visible = False
        End If
        If GetINI(Application.StartupPath & "\" & "settings.ini", "s5", "Visible", "") = "y" Then
            Me.s5.Visible = True
            Me.s5.Text = GetINI(Application.StartupPath & "\" & "settings.ini", "s5", "btn_caption", "")
            Me.s5.Image = Image.FromFile(GetINI(Application.StartupPath & "\" & "settings.ini", "s5", "Iconpath", ""))
            Me.s5.Location = (New Point(GetINI(Application.StartupPath & "\" & "settings.ini", "s5", "X", ""), GetINI(Application.StartupPath & "\" & "settings.ini", "s5", "Y", "")))
        Else
            Me.s5.Visible = False
        End If
        If GetINI(Application.StartupPath & "\" & "settings.ini", "s6", "Visible", "") = "y" Then
            Me.s6.Visible = True
            Me.s6.Text = GetINI(Application.StartupPath & "\" & "settings.ini", "s6", "btn_caption", "")
            Me.s6.Image = Image.FromFile(GetINI(Application.StartupPath & "\" & "settings.ini", "s6", "Iconpath", ""))
            Me.s6.Location = (New Point(GetINI(Application.StartupPath & "\" & "settings.ini", "s6", "X", ""), GetINI(Application.StartupPath & "\" & "settings.ini", "s6", "Y", "")))
        Else
            Me.s6.Visible = False
        End If
        If GetINI(Application.StartupPath & "\" & "settings.ini", "s7", "Visible", "") = "y" Then
            Me.s7.Visible = True
            Me.s7.Text = GetINI(Application.StartupPath & "\" & "settings.ini", "s7", "btn_caption", "")
            Me.s7.Image = Image.FromFile(GetINI(Application.StartupPath & "\" & "settings.ini", "s7", "Iconpath", ""))
            Me.s7.Location = (New Point(GetINI(Application.StartupPath & "\" & "settings.ini", "s7", "X", ""), GetINI(Application.StartupPath & "\" & "settings.ini", "s7", "Y", "")))
        Else
            Me.s7.Visible = False
        End If
        If GetINI(Application.StartupPath & "\" & "settings.ini", "s8", "Visible", "") = "y" Then
            Me.s8.Visible = True
            Me.s8.Text = GetINI(Application.StartupPath & "\" & "settings.ini", "s8", "btn_caption", "")
            Me.s8.Image = Image.FromFile(GetINI(Application.StartupPath & "\" & "settings.ini", "s8", "Iconpath", ""))
            ' Location is assigned as one Point, so X and Y must both convert before s8 moves at
            ' all.
            Me.s8.Location = (New Point(GetINI(Application.StartupPath & "\" & "settings.ini", "s8", "X", ""), GetINI(Application.StartupPath & "\" & "settings.ini", "s8", "Y", "")))
        Else
            Me.s8.Visible = False
        End If
        If GetINI(Application.StartupPath & "\" & "settings.ini", "s9", "Visible", "") = "y" Then
            Me.s9.Visible = True
            Me.s9.Text = GetINI(Application.StartupPath & "\" & "settings.ini", "s9", "btn_caption", "")
            Me.s9.Image = Image.FromFile(GetINI(Application.StartupPath & "\" & "settings.ini", "s9", "Iconpath", ""))
            Me.s9.Location = (New Point(GetINI(Application.StartupPath & "\" & "settings.ini", "s9", "X", ""), GetINI(Application.StartupPath & "\" & "settings.ini", "s9", "Y", "")))
        Else
            Me.s9.Visible = False
        End If
        If GetINI(Application.StartupPath & "\" & "settings.ini", "s10", "Visible", "") = "y" Then
            Me.s10.Visible = True
            Me.s10.Text = GetINI(Application.StartupPath & "\" & "settings.ini", "s10", "btn_caption", "")
            Me.s10.Image = Image.FromFile(GetINI(Application.StartupPath & "\" & "settings.ini", "s10", "Iconpath", ""))
            Me.s10.Location = (New Point(GetINI(Application.StartupPath & "\" & "settings.ini", "s10", "X", ""), GetINI(Application.StartupPath & "\" & "settings.ini", "s10", "Y", "")))
        Else
            Me.s10.Visible = False
        End If
        If GetINI(Application.StartupPath & "\" & "settings.ini", "s11", "Visible", "") = "y" Then
            Me.s11.Visible = True
            Me.s11.Text = GetINI(Application.StartupPath & "\" & "settings.ini", "s11", "btn_caption", "")
            Me.s11.Image = Image.FromFile(GetINI(Application.StartupPath & "\" & "settings.ini", "s11", "Iconpath", ""))
            ' For s11, X=300 with Y=abc fails on Y, so the Location assignment is skipped and s11
            ' keeps its earlier position even though X was valid.
            Me.s11.Location = (New Point(GetINI(Application.StartupPath & "\" & "settings.ini", "s11", "X", ""), GetINI(Application.StartupPath & "\" & "settings.ini", "s11", "Y", "")))
        Else
            Me.s11.Visible = False
        End If
        If GetINI(Application.StartupPath & "\" & "settings.ini", "s12", "Visible", "") = "y" Then
            Me.s12.Visible = True
            ' The caption is applied exactly as read, so an empty btn_caption gives s12 a blank
            ' label while its icon and position still load.
            Me.s12.Text = GetINI(Application.StartupPath & "\" & "settings.ini", "s12", "btn_caption", "")
            Me.s12.Image = Image.FromFile(GetINI(Application.StartupPath & "\" & "settings.ini", "s12", "Iconpath", ""))
            Me.s12.Location = (New Point(GetINI(Application.StartupPath & "\" & "settings.ini", "s12", "X", ""), GetINI(Application.StartupPath & "\" & "settings.ini", "s12", "Y", "")))
        Else
            Me.s12.Visible = False
        End If
        If GetINI(Application.StartupPath & "\" & "settings.ini", "s13", "Visible", "") = "y" Then
            Me.s13.Visible = True
            Me.s13.Text = GetINI(Application.StartupPath & "\" & "settings.ini", "s13", "btn_caption", "")
            Me.s13.Image = Image.FromFile(GetINI(Application.StartupPath & "\" & "settings.ini", "s13", "Iconpath", ""))
            Me.s13.Location = (New Point(GetINI(Application.StartupPath & "\" & "settings.ini", "s13", "X", ""), GetINI(Application.StartupPath & "\" & "settings.ini", "s13", "Y", "")))
        Else
            ' After this last block, every tile reflects only this call's reads. The exception is
            ' any property skipped by an error, which keeps its earlier value.
            Me.s13.Visible = False
        End If
    End Sub

End Class
