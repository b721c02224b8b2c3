' Shows or hides fourteen tile buttons, w0 through w13, and gives each visible one its caption,
' icon and position from settings.ini in the application's startup folder. Each tile reads its own
' section, named after the control, for the keys Visible, btn_caption, Iconpath, X and Y. The
' tiles are handled one after another in a fixed order, and no block depends on another, so
' editing one block changes only that tile.
Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

    Private Sub LoadValuesWork(ByVal Number As String)
        ' With this handler, a failing statement is skipped and execution goes on with the next
        ' one. A missing icon file, an empty Iconpath or a non-numeric X or Y leaves that property
        ' at its previous value rather than stopping the load, and the later tiles are still
        ' processed.
        On Error Resume Next
        ' Only the exact returned value "y" shows the tile; any other returned value hides it.
        If GetINI(Application.StartupPath & "\settings.ini", "w0", "Visible", "") = "y" Then
            ' Visibility is set before the other properties, so if a later step fails the tile
            ' still shows with whatever caption, image or position it already had.
            w0.Visible = True
            w0.Text = GetINI(Application.StartupPath & "\settings.ini", "w0", "btn_caption", "")
            ' Image.FromFile throws when the path is empty or the file can't be opened; the error
            ' is swallowed and the tile keeps its current image.
            w0.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "w0", "Iconpath", ""))
            ' X and Y come back as strings and are converted to integers implicitly. For example,
            ' X=120 and Y=40 put the tile's top-left corner at (120, 40) in its container's
            ' coordinates. A value that doesn't convert skips the whole Location assignment, so
            ' the tile stays where it was.
            w0.Location = New System.Drawing.Point(GetINI(Application.StartupPath & "\settings.ini", "w0", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "w0", "Y", ""))
        Else
            ' Hiding changes nothing else: the caption, image and location stay as they were and
            ' reappear if the tile is shown again.
            w0.Visible = False
        End If

        ' Each following block repeats the w0 pattern for the next control. Adding a tile needs
        ' another block like this, a control of that name and an INI section with the same name.
        If GetINI(Application.StartupPath & "\settings.ini", "w1", "Visible", "") = "y" Then
            w1.Visible = True
            w1.Text = GetINI(Application.StartupPath & "\settings.ini", "w1", "btn_caption", "")
            w1.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "w1", "Iconpath", ""))
            w1.Location = New System.Drawing.Point(GetINI(Application.StartupPath & "\settings.ini", "w1", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "w1", "Y", ""))
        Else
            w1.Visible = False
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "w2", "Visible", "") = "y" Then
            w2.Visible = True
            w2.Text = GetINI(Application.StartupPath & "\settings.ini", "w2", "btn_caption", "")
            w2.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "w2", "Iconpath", ""))
            w2.Location = New System.Drawing.Point(GetINI(Application.StartupPath & "\settings.ini", "w2", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "w2", "Y", ""))
        Else
            w2.Visible = False
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "w3", "Visible", "") = "y" Then
            w3.Visible = True
            w3.Text = GetINI(Application.StartupPath & "\settings.ini", "w3", "btn_caption", "")
            w3.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "w3", "Iconpath", ""))
            w3.Location = New System.Drawing.Point(GetINI(Application.StartupPath & "\settings.ini", "w3", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "w3", "Y", ""))
        Else
            w3.Visible = False
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "w4", "Visible", "") = "y" Then
            w4.Visible = True
            w4.Text = GetINI(Application.StartupPath & "\settings.ini", "w4", "btn_caption", "")
            w4.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "w4", "Iconpath", ""))
            w4.Location = New System.Drawing.Point(GetINI(Application.StartupPath & "\settings.ini", "w4", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "w4", "Y", ""))
        Else
            w4.Visible = False
        End If

        ' For a tile whose Visible is "y", GetINI is called five times, once each for Visible,
        ' btn_caption, Iconpath, X and Y, with the file path rebuilt on every call.
        If GetINI(Application.StartupPath & "\settings.ini", "w5", "Visible", "") = "y" Then
            w5.Visible = True
            w5.Text = GetINI(Application.StartupPath & "\settings.ini", "w5", "btn_caption", "")
            w5.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "w5", "Iconpath", ""))
            w5.Location = New System.Drawing.Point(GetINI(Application.StartupPath & "\settings.ini", "w5", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "w5", "Y", ""))
        Else
            w5.Visible = False
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "w6", "Visible", "") = "y" Then
            w6.Visible = True
            w6.Text = GetINI(Application.StartupPath & "\settings.ini", "w6", "btn_caption", "")
            w6.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "w6", "Iconpath", ""))
            w6.Location = New System.Drawing.Point(GetINI(Application.StartupPath & "\settings.ini", "w6", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "w6", "Y", ""))
        Else
            w6.Visible = False
        End If

        ' A bad value in one tile's section affects only that tile, because each block reads its
        ' own keys and the error handler carries on to the next block.
        If GetINI(Application.StartupPath & "\settings.ini", "w7", "Visible", "") = "y" Then
            w7.Visible = True
            w7.Text = GetINI(Application.StartupPath & "\settings.ini", "w7", "btn_caption", "")
            w7.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "w7", "Iconpath", ""))
            w7.Location = New System.Drawing.Point(GetINI(Application.StartupPath & "\settings.ini", "w7", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "w7", "Y", ""))
        Else
            w7.Visible = False
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "w8", "Visible", "") = "y" Then
            w8.Visible = True
            w8.Text = GetINI(Application.StartupPath & "\settings.ini", "w8", "btn_caption", "")
            w8.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "w8", "Iconpath", ""))
            w8.Location = New System.Drawing.Point(GetINI(Application.StartupPath & "\settings.ini", "w8", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "w8", "Y", ""))
        Else
            w8.Visible = False
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "w9", "Visible", "") = "y" Then
            w9.Visible = True
            w9.Text = GetINI(Application.StartupPath & "\settings.ini", "w9", "btn_caption", "")
            w9.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "w9", "Iconpath", ""))
            w9.Location = New System.Drawing.Point(GetINI(Application.StartupPath & "\settings.ini", "w9", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "w9", "Y", ""))
        Else
            w9.Visible = False
        End If

        ' The literal "w10" here must match the section name in settings.ini. It is not taken from
        ' the control, so renaming the control or the section doesn't rename the other.
        If GetINI(Application.StartupPath & "\settings.ini", "w10", "Visible", "") = "y" Then
            w10.Visible = True
            w10.Text = GetINI(Application.StartupPath & "\settings.ini", "w10", "btn_caption", "")
            w10.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "w10", "Iconpath", ""))
            w10.Location = New System.Drawing.Point(GetINI(Application.StartupPath & "\settings.ini", "w10", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "w10", "Y", ""))
        Else
            w10.Visible = False
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "w11", "Visible", "") = "y" Then
            w11.Visible = True
            w11.Text = GetINI(Application.StartupPath & "\settings.ini", "w11", "btn_caption", "")
            w11.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "w11", "Iconpath", ""))
            w11.Location = New System.Drawing.Point(GetINI(Application.StartupPath & "\settings.ini", "w11", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "w11", "Y", ""))
        Else
            w11.Visible = False
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "w12", "Visible", "") = "y" Then
            w12.Visible = True
            w12.Text = GetINI(Application.StartupPath & "\settings.ini", "w12", "btn_caption", "")
            w12.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "w12", "Iconpath", ""))
            w12.Location = New System.Drawing.Point(GetINI(Application.StartupPath & "\settings.ini", "w12", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "w12", "Y", ""))
        Else
            w12.Visible = False
        End If

        ' w13 is the last tile handled; sections for any higher-numbered tiles in settings.ini are
        ' never read here.
        If GetINI(Application.StartupPath & "\settings.ini", "w13", "Visible", "") = "y" Then
            w13.Visible = True
            w13.Text = GetINI(Application.StartupPath & "\settings.ini", "w13", "btn_caption", "")
            w13.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "w13", "Iconpath", ""))
            w13.Location = New System.Drawing.Point(GetINI(Application.StartupPath & "\settings.ini", "w13", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "w13", "Y", ""))
        Else
            w13.Visible = False
        End If

    End Sub

End Class
