' Configures parts of the main form from the settings.ini file in the application's startup
' folder. It shows, hides, captions, decorates and positions a fixed set of controls, l0 through
' l13, and restyles the buttons inside the Internet container. Every value is fetched through
' GetINI at the moment it is needed, so edits to the file take effect the next time either routine
' runs. Both routines run under On Error Resume Next, so a bad or missing setting skips only the
' statement that used it and leaves that property as it was.
Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

#Region "Learn"
    ''' <summary>
    ''' Each of the fourteen blocks below follows the same pattern, keyed by an INI section whose
    ''' name matches the control (l0 through l13). A section whose Visible key is y turns the
    ''' control on and then applies its caption, icon and position. Any other Visible value hides
    ''' the control, and its remaining keys are not read.
    ''' </summary>
    Private Sub LoadValuesLearn(ByVal Number As String)
        ' If a statement fails, execution resumes at the next statement. One unreadable icon or
        ' non-numeric coordinate therefore does not stop the other properties or the later
        ' controls from being configured.
        On Error Resume Next
        ' The test is an exact string comparison with y, so values such as yes or true leave the
        ' control hidden.
        If GetINI(Application.StartupPath & "\settings.ini", "l0", "Visible", "") = "y" Then
            ' Visible is set before the riskier assignments, so a control configured as visible
            ' still appears even if its icon or coordinates fail to load.
            l0.Visible = True
            l0.Text = GetINI(Application.StartupPath & "\settings.ini", "l0", "btn_caption", "")
            ' The icon is loaded straight from the path stored in Iconpath. If the path is empty
            ' or the file cannot be opened, the call fails and the control keeps whatever image it
            ' had before.
            l0.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "l0", "Iconpath", ""))
            ' X and Y come back as strings and are converted implicitly to integers. With X=120
            ' and Y=40 the control moves to (120, 40). If either value is empty or not numeric,
            ' the conversion fails, the whole assignment is skipped, and the control stays at its
            ' previous location.
            l0.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "l0", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "l0", "Y", ""))
        Else
            ' In the hidden case, the caption, icon and location from earlier calls are left
            ' untouched.
            l0.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "l1", "Visible", "") = "y" Then
            l1.Visible = True
            l1.Text = GetINI(Application.StartupPath & "\settings.ini", "l1", "btn_caption", "")
            l1.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "l1", "Iconpath", ""))
            l1.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "l1", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "l1", "Y", ""))
        Else
            l1.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "l2", "Visible", "") = "y" Then
            l2.Visible = True
            l2.Text = GetINI(Application.StartupPath & "\settings.ini", "l2", "btn_caption", "")
            l2.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "l2", "Iconpath", ""))
            l2.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "l2", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "l2", "Y", ""))
        Else
            l2.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "l3", "Visible", "") = "y" Then
            l3.Visible = True
            l3.Text = GetINI(Application.StartupPath & "\settings.ini", "l3", "btn_caption", "")
            l3.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "l3", "Iconpath", ""))
            l3.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "l3", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "l3", "Y", ""))
        Else
            l3.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "l4", "Visible", "") = "y" Then
            l4.Visible = True
            l4.Text = GetINI(Application.StartupPath & "\settings.ini", "l4", "btn_caption", "")
            l4.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "l4", "Iconpath", ""))
            l4.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "l4", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "l4", "Y", ""))
        Else
            l4.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "l5", "Visible", "") = "y" Then
            l5.Visible = True
            l5.Text = GetINI(Application.StartupPath & "\settings.ini", "l5", "btn_caption", "")
            l5.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "l5", "Iconpath", ""))
            l5.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "l5", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "l5", "Y", ""))
        Else
            l5.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "l6", "Visible", "") = "y" Then
            l6.Visible = True
            l6.Text = GetINI(Application.StartupPath & "\settings.ini", "l6", "btn_caption", "")
            l6.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "l6", "Iconpath", ""))
            l6.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "l6", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "l6", "Y", ""))
        Else
            l6.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "l7", "Visible", "") = "y" Then
            l7.Visible = True
            l7.Text = GetINI(Application.StartupPath & "\settings.ini", "l7", "btn_caption", "")
            l7.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "l7", "Iconpath", ""))
            l7.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "l7", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "l7", "Y", ""))
        Else
            l7.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "l8", "Visible", "") = "y" Then
            l8.Visible = True
            l8.Text = GetINI(Application.StartupPath & "\settings.ini", "l8", "btn_caption", "")
            l8.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "l8", "Iconpath", ""))
            l8.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "l8", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "l8", "Y", ""))
        Else
            l8.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "l9", "Visible", "") = "y" Then
            l9.Visible = True
            l9.Text = GetINI(Application.StartupPath & "\settings.ini", "l9", "btn_caption", "")
            l9.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "l9", "Iconpath", ""))
            l9.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "l9", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "l9", "Y", ""))
        Else
            l9.Visible = False
        End If
        ' Section names continue with two-digit suffixes (l10 to l13). They are matched to the
        ' identically named controls in the same way as the first ten.
        If GetINI(Application.StartupPath & "\settings.ini", "l10", "Visible", "") = "y" Then
            l10.Visible = True
            l10.Text = GetINI(Application.StartupPath & "\settings.ini", "l10", "btn_caption", "")
            l10.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "l10", "Iconpath", ""))
            l10.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "l10", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "l10", "Y", ""))
        Else
            l10.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "l11", "Visible", "") = "y" Then
            l11.Visible = True
            l11.Text = GetINI(Application.StartupPath & "\settings.ini", "l11", "btn_caption", "")
            l11.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "l11", "Iconpath", ""))
            l11.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "l11", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "l11", "Y", ""))
        Else
            l11.Visible = False
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "l12", "Visible", "") = "y" Then
            l12.Visible = True
            l12.Text = GetINI(Application.StartupPath & "\settings.ini", "l12", "btn_caption", "")
            l12.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "l12", "Iconpath", ""))
            l12.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "l12", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "l12", "Y", ""))
        Else
            l12.Visible = False
        End If
        ' This is the last configured control. Controls beyond l13 are not affected by this
        ' routine.
        If GetINI(Application.StartupPath & "\settings.ini", "l13", "Visible", "") = "y" Then
            l13.Visible = True
            l13.Text = GetINI(Application.StartupPath & "\settings.ini", "l13", "btn_caption", "")
            l13.Image = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "l13", "Iconpath", ""))
            l13.Location = New Point(GetINI(Application.StartupPath & "\settings.ini", "l13", "X", ""), GetINI(Application.StartupPath & "\settings.ini", "l13", "Y", ""))
        Else
            l13.Visible = False
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Applies the shared button colours and border setting from the Color_Settings section to the
    ''' buttons in the Internet container. The same three settings are read again for every button.
    ''' </summary>
    Private Sub styleloader()
        ' A failed colour conversion skips only that property, and the loop continues with the
        ' next assignment and the next button.
        On Error Resume Next
        ' Only the direct children of Internet are visited. Buttons nested inside a panel within
        ' Internet are not restyled, and non-button controls are skipped by the type test.
        For Each s As Control In Me.Internet.Controls
            If TypeOf s Is Button Then

                Dim btn As Button = s
                ' FAMOBC and BCC must hold a single packed ARGB integer rather than a colour name.
                ' For example, -16777216 yields opaque black (alpha 255, red, green and blue 0). A
                ' non-numeric or empty value makes the conversion fail, and the button keeps its
                ' current colour.
                btn.FlatAppearance.MouseOverBackColor = Color.FromArgb(GetINI(Application.StartupPath & "\settings.ini", "Color_Settings", "FAMOBC", ""))
                btn.ForeColor = Color.FromArgb(GetINI(Application.StartupPath & "\settings.ini", "Color_Settings", "BCC", ""))
                ' Only the exact text true gives a one-pixel border. Any other value, including
                ' True or an empty string, removes the border.
                If GetINI(Application.StartupPath & "\settings.ini", "Color_Settings", "showborder", "") = "true" Then
                    btn.FlatAppearance.BorderSize = 1
                Else
                    btn.FlatAppearance.BorderSize = 0
                End If

            End If
        Next s
    End Sub
End Class
