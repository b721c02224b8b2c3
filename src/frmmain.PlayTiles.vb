' Sets up fourteen tile controls, p0 through p13, on the main form from matching sections in
' settings.ini in the application's startup folder. Each section's Visible key decides whether its
' tile is shown. A shown tile then takes its caption, icon image and position from the
' btn_caption, Iconpath, X and Y keys. Sections are handled one after another in numeric order and
' share no state except the ini file, and a failing step is skipped instead of raised.
Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The ini file is read again for every key, so each call reflects the file as it is at that
    ''' moment. A tile whose section hides it keeps whatever caption, image and position it already
    ''' had, because the Else branch changes only Visible.
    ''' </summary>
    Private Sub LoadValuesPlay(ByVal Number As String)
        ' With On Error Resume Next, a statement that fails is skipped and the next one runs. For
        ' example, a missing icon file leaves the tile visible with its previous image, and an
        ' empty or non-numeric X or Y leaves its previous location. The remaining tiles are still
        ' processed.
        On Error Resume Next

        ' Only the exact value "y" shows the tile; any other returned value, an empty string
        ' included, falls to the Else branch and hides it.
        If GetINI(Application.StartupPath & "\settings.ini", "p0", "Visible", "") = "y" Then
            ' Visible is set before the other properties, so the tile stays shown even if a later
            ' line in this block errors and is skipped.
            p0.Visible = True
            ' The caption is applied as read, so an empty btn_caption gives a tile with no text
            ' beside its image.
            p0.Text = GetINI(Application.StartupPath & "\settings.ini", "p0", "btn_caption", "")
            ' Image.FromFile keeps the icon file locked while the image is in use. A relative
            ' Iconpath is resolved against the current working directory, which is not necessarily
            ' the startup folder used for the ini path.
            p0.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "p0", "Iconpath", ""))
            ' X and Y arrive as strings and are converted implicitly to Integer for the Point
            ' constructor. For example, X "120" and Y "40" put the tile's top-left corner at
            ' 120,40 in its container's client coordinates.
            p0.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "p0", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "p0", "Y", ""))
        Else
            p0.Visible = False
        End If
        ' Each following block repeats the same steps for its own section and control, so an error
        ' inside one tile's block leaves the other tiles unaffected.
        If GetINI(Application.StartupPath & "\settings.ini", "p1", "Visible", "") = "y" Then
            p1.Visible = True
            p1.Text = GetINI(Application.StartupPath & "\settings.ini", "p1", "btn_caption", "")
            p1.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "p1", "Iconpath", ""))
            p1.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "p1", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "p1", "Y", ""))
        Else
            p1.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "p2", "Visible", "") = "y" Then
            p2.Visible = True
            p2.Text = GetINI(Application.StartupPath & "\settings.ini", "p2", "btn_caption", "")
            p2.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "p2", "Iconpath", ""))
            p2.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "p2", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "p2", "Y", ""))
        Else
            p2.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "p3", "Visible", "") = "y" Then
            p3.Visible = True
            p3.Text = GetINI(Application.StartupPath & "\settings.ini", "p3", "btn_caption", "")
            p3.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "p3", "Iconpath", ""))
            p3.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "p3", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "p3", "Y", ""))
        Else
            p3.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "p4", "Visible", "") = "y" Then
            p4.Visible = True
            p4.Text = GetINI(Application.StartupPath & "\settings.ini", "p4", "btn_caption", "")
            p4.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "p4", "Iconpath", ""))
            p4.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "p4", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "p4", "Y", ""))
        Else
            p4.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "p5", "Visible", "") = "y" Then
            p5.Visible = True
            p5.Text = GetINI(Application.StartupPath & "\settings.ini", "p5", "btn_caption", "")
            p5.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "p5", "Iconpath", ""))
            p5.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "p5", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "p5", "Y", ""))
        Else
            p5.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "p6", "Visible", "") = "y" Then
            p6.Visible = True
            p6.Text = GetINI(Application.StartupPath & "\settings.ini", "p6", "btn_caption", "")
            p6.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "p6", "Iconpath", ""))
            p6.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "p6", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "p6", "Y", ""))
        Else
            p6.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "p7", "Visible", "") = "y" Then
            p7.Visible = True
            p7.Text = GetINI(Application.StartupPath & "\settings.ini", "p7", "btn_caption", "")
            p7.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "p7", "Iconpath", ""))
            p7.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "p7", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "p7", "Y", ""))
        Else
            p7.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "p8", "Visible", "") = "y" Then
            p8.Visible = True
            p8.Text = GetINI(Application.StartupPath & "\settings.ini", "p8", "btn_caption", "")
            p8.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "p8", "Iconpath", ""))
            p8.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "p8", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "p8", "Y", ""))
        Else
            p8.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "p9", "Visible", "") = "y" Then
            p9.Visible = True
            p9.Text = GetINI(Application.StartupPath & "\settings.ini", "p9", "btn_caption", "")
            p9.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "p9", "Iconpath", ""))
            p9.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "p9", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "p9", "Y", ""))
        Else
            p9.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "p10", "Visible", "") = "y" Then
            p10.Visible = True
            p10.Text = GetINI(Application.StartupPath & "\settings.ini", "p10", "btn_caption", "")
            p10.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "p10", "Iconpath", ""))
            p10.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "p10", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "p10", "Y", ""))
        Else
            p10.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "p11", "Visible", "") = "y" Then
            p11.Visible = True
            p11.Text = GetINI(Application.StartupPath & "\settings.ini", "p11", "btn_caption", "")
            p11.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "p11", "Iconpath", ""))
            p11.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "p11", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "p11", "Y", ""))
        Else
            p11.Visible = False
        End If

        ' p12 and p13 use the same keys and rules as the earlier tiles; only the section name and
        ' target control differ.
        If GetINI(Application.StartupPath & "\settings.ini", "p12", "Visible", "") = "y" Then
            p12.Visible = True
            p12.Text = GetINI(Application.StartupPath & "\settings.ini", "p12", "btn_caption", "")
            p12.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "p12", "Iconpath", ""))
            p12.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "p12", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "p12", "Y", ""))
        Else
            p12.Visible = False
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "p13", "Visible", "") = "y" Then
            p13.Visible = True
            p13.Text = GetINI(Application.StartupPath & "\settings.ini", "p13", "btn_caption", "")
            p13.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "p13", "Iconpath", ""))
            p13.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "p13", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "p13", "Y", ""))
        Else
            ' p13 is the last section read, so any section such as p14 in the ini file has no
            ' effect on the form here.
            p13.Visible = False
        End If

    End Sub
End Class
