' Maps an INI file beside the executable onto the form's fourteen tile buttons, i0 through i13.
' GetINI wraps the Win32 profile-string reader with a fixed 100-character buffer, and WriteINI
' wraps the matching writer. LoadValuesInternet calls GetINI up to six times per tile, and each
' call goes back to the file through the API, so values saved by WriteINI are picked up on the
' next load. Each tile is handled on its own and errors are swallowed, so one bad entry does not
' stop the remaining tiles from loading.
Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the value of Key under [Sektion] in the file at Pfad, or DefaultValue when the key
    ''' or file is absent. The API copies the default into the buffer in that case, so the same
    ''' trimming step covers both outcomes.
    ''' </summary>
    Private Function GetINI(ByVal Pfad As String, ByVal Sektion As String, ByVal Key As String, Optional ByVal DefaultValue As String = "") As String
        Dim strWert As String
        Dim buffer1 As Integer
        ' With 100 characters of room, the API can copy at most 99 characters plus its terminating
        ' null, so longer stored values come back cut to 99 characters.
        Dim strBuffer As String = Space(100)
        ' The return value is the count of characters copied, not counting the null terminator.
        buffer1 = GetPrivateProfileString(Sektion, Key, DefaultValue, strBuffer, strBuffer.Length, Pfad)
        ' Keeps only the copied characters and drops the unused padding spaces. For a stored
        ' caption "Mail" the call returns 4 and Left yields "Mail"; for a missing key with default
        ' "" it returns 0 and yields "".
        strWert = Strings.Left(strBuffer, buffer1)
        Return strWert
    End Function

    ''' <summary>
    ''' Writes Value under Key in [Sektion]. Leaving Key as Nothing passes a null key, which the API
    ''' treats as removing the whole section; leaving Value as Nothing removes just that key.
    ''' </summary>
    Private Sub WriteINI(ByVal Pfad As String, ByVal Sektion As String, Optional ByVal Key As String = Nothing, Optional ByVal Value As String = Nothing)
        ' The target is always settings.ini in the application folder, whatever Pfad holds, which
        ' is the same file LoadValuesInternet reads from.
        Dim Path As String = Application.StartupPath & "\settings.ini"
        WritePrivateProfileString(Sektion, Key, Value, Path)
    End Sub

    ''' <summary>
    ''' Applies the stored visibility, caption, icon and position to each tile in turn, one section
    ''' per tile named after the button.
    ''' </summary>
    Private Sub LoadValuesInternet(ByVal Number As String)
        ' A runtime error skips only the failing statement and execution continues with the next
        ' one. A tile with a bad icon path or a missing coordinate therefore still gets its other
        ' properties, and later tiles still load.
        On Error Resume Next
        ' Make button 0 visible
        If GetINI(Application.StartupPath & "\settings.ini", "i0", "Visible", "") = "y" Then
            i0.Visible = True
            ' The caption is taken from btn_caption as stored; it is empty when the key is absent.
            i0.Text = GetINI(Application.StartupPath & "\settings.ini", "i0", "btn_caption", "")
            ' Image.FromFile raises an error when Iconpath is empty or names a missing or
            ' unreadable file. The tile then keeps whatever image it had before.
            i0.Image = Drawing.Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "i0", "Iconpath", ""))
            ' CInt throws on an empty or non-numeric X or Y. Because the whole assignment is one
            ' statement, the tile then keeps its previous location rather than moving to 0,0. With
            ' X=120 and Y=40 the tile is placed at (120, 40) in its parent container.
            i0.Location = New System.Drawing.Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "i0", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "i0", "Y", "")))
        Else
            ' Hiding leaves the tile's caption, image and position untouched, so a later load that
            ' shows it again reapplies them from the file.
            i0.Visible = False
        End If
        ' Make button 1 visible
        If GetINI(Application.StartupPath & "\settings.ini", "i1", "Visible", "") = "y" Then
            i1.Visible = True
            i1.Text = GetINI(Application.StartupPath & "\settings.ini", "i1", "btn_caption", "")
            i1.Image = Drawing.Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "i1", "Iconpath", ""))
            i1.Location = New System.Drawing.Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "i1", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "i1", "Y", "")))
        Else
            i1.Visible = False
        End If
        ' Make button 2 visible
        If GetINI(Application.StartupPath & "\settings.ini", "i2", "Visible", "") = "y" Then

            i2.Visible = True
            i2.Text = GetINI(Application.StartupPath & "\settings.ini", "i2", "btn_caption", "")
            i2.Image = Drawing.Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "i2", "Iconpath", ""))
            ' X is read before Y, and the Point is built only after both convert. A bad Y
            ' therefore also discards a good X.
            i2.Location = New System.Drawing.Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "i2", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "i2", "Y", "")))
        Else
            i2.Visible = False
        End If
        ' Make button 3 visible
        If GetINI(Application.StartupPath & "\settings.ini", "i3", "Visible", "") = "y" Then

            i3.Visible = True
            i3.Text = GetINI(Application.StartupPath & "\settings.ini", "i3", "btn_caption", "")
            i3.Image = Drawing.Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "i3", "Iconpath", ""))
            i3.Location = New System.Drawing.Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "i3", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "i3", "Y", "")))
        Else
            i3.Visible = False
        End If
        ' Make button 4 visible
        If GetINI(Application.StartupPath & "\settings.ini", "i4", "Visible", "") = "y" Then

            i4.Visible = True
            i4.Text = GetINI(Application.StartupPath & "\settings.ini", "i4", "btn_caption", "")
            i4.Image = Drawing.Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "i4", "Iconpath", ""))
            i4.Location = New System.Drawing.Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "i4", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "i4", "Y", "")))
        Else
            ' A hidden tile costs one file read here; a shown tile costs six.
            i4.Visible = False
        End If
        ' Make button 5 visible
        If GetINI(Application.StartupPath & "\settings.ini", "i5", "Visible", "") = "y" Then

            i5.Visible = True
            i5.Text = GetINI(Application.StartupPath & "\settings.ini", "i5", "btn_caption", "")
            i5.Image = Drawing.Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "i5", "Iconpath", ""))
            i5.Location = New System.Drawing.Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "i5", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "i5", "Y", "")))
        Else
            i5.Visible = False
        End If
        ' Make button 6 visible
        If GetINI(Application.StartupPath & "\settings.ini", "i6", "Visible", "") = "y" Then

            i6.Visible = True
            i6.Text = GetINI(Application.StartupPath & "\settings.ini", "i6", "btn_caption", "")
            i6.Image = Drawing.Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "i6", "Iconpath", ""))
            i6.Location = New System.Drawing.Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "i6", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "i6", "Y", "")))
        Else
            i6.Visible = False
        End If
        ' Make button 7 visible
        If GetINI(Application.StartupPath & "\settings.ini", "i7", "Visible", "") = "y" Then

            i7.Visible = True
            i7.Text = GetINI(Application.StartupPath & "\settings.ini", "i7", "btn_caption", "")
            i7.Image = Drawing.Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "i7", "Iconpath", ""))
            ' Nothing checks for clashing coordinates, so two visible tiles given the same X and Y
            ' are drawn on top of each other.
            i7.Location = New System.Drawing.Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "i7", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "i7", "Y", "")))
        Else
            i7.Visible = False
        End If
        ' Make button 8 visible
        If GetINI(Application.StartupPath & "\settings.ini", "i8", "Visible", "") = "y" Then

            i8.Visible = True
            i8.Text = GetINI(Application.StartupPath & "\settings.ini", "i8", "btn_caption", "")
            i8.Image = Drawing.Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "i8", "Iconpath", ""))
            i8.Location = New System.Drawing.Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "i8", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "i8", "Y", "")))
        Else
            i8.Visible = False
        End If
        ' Make button 9 visible
        If GetINI(Application.StartupPath & "\settings.ini", "i9", "Visible", "") = "y" Then

            i9.Visible = True
            i9.Text = GetINI(Application.StartupPath & "\settings.ini", "i9", "btn_caption", "")
            i9.Image = Drawing.Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "i9", "Iconpath", ""))
            i9.Location = New System.Drawing.Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "i9", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "i9", "Y", "")))
        Else
            i9.Visible = False
        End If
        ' Make button 10 visible
        If GetINI(Application.StartupPath & "\settings.ini", "i10", "Visible", "") = "y" Then

            ' Two-digit section names follow the same layout. The API matches the whole section
            ' name, so [i10] and [i1] are read independently.
            i10.Visible = True
            i10.Text = GetINI(Application.StartupPath & "\settings.ini", "i10", "btn_caption", "")
            i10.Image = Drawing.Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "i10", "Iconpath", ""))
            i10.Location = New System.Drawing.Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "i10", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "i10", "Y", "")))
        Else
            i10.Visible = False
        End If
        ' Make button 11 visible
        If GetINI(Application.StartupPath & "\settings.ini", "i11", "Visible", "") = "y" Then

            i11.Visible = True
            i11.Text = GetINI(Application.StartupPath & "\settings.ini", "i11", "btn_caption", "")
            i11.Image = Drawing.Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "i11", "Iconpath", ""))
            i11.Location = New System.Drawing.Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "i11", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "i11", "Y", "")))
        Else
            i11.Visible = False
        End If
        ' Make button 12 visible
        If GetINI(Application.StartupPath & "\settings.ini", "i12", "Visible", "") = "y" Then

            i12.Visible = True
            i12.Text = GetINI(Application.StartupPath & "\settings.ini", "i12", "btn_caption", "")
            i12.Image = Drawing.Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "i12", "Iconpath", ""))
            i12.Location = New System.Drawing.Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "i12", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "i12", "Y", "")))

        Else
            i12.Visible = False
        End If
        ' Make button 13 visible
        If GetINI(Application.StartupPath & "\settings.ini", "i13", "Visible", "") = "y" Then

            i13.Visible = True
            i13.Text = GetINI(Application.StartupPath & "\settings.ini", "i13", "btn_caption", "")
            ' i13 is the last tile handled. Any further numbered section in the file is not read
            ' by this routine.
            i13.Image = Drawing.Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "i13", "Iconpath", ""))
            i13.Location = New System.Drawing.Point(CInt(GetINI(Application.StartupPath & "\settings.ini", "i13", "X", "")), CInt(GetINI(Application.StartupPath & "\settings.ini", "i13", "Y", "")))

        Else
            ' When the file is missing altogether, every Visible lookup falls back to "", so every
            ' tile ends up hidden.
            i13.Visible = False
        End If
    End Sub

End Class
