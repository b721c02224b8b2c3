' Lets the user choose seven background image files for a custom theme, store their paths in
' settings.ini in the program's startup folder, and make that theme the current skin. Load
' translates the form's texts from a language INI picked by the Lang setting, hides the frmconfig
' form, and fills the seven text boxes from the "My Theme" section. Each browse button writes one
' chosen file path into one text box. The OK button writes the boxes back and closes the dialog.
' FormClosed shows frmconfig again, so that form is hidden exactly while this dialog is open.
Imports System
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D

Public Class mytheme

    ''' <summary>
    ''' ANSI variants of the Win32 profile functions: strings pass through the system code page, so
    ''' text in a language file that the code page cannot represent does not come back intact.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal _
     lpFileName As String) As Int32

    ''' <summary>
    ''' The caller must pass a preallocated buffer and its size. The return value is the number of
    ''' characters copied, not counting the terminating null.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal _
   lpReturnedString As String, ByVal nSize As Int32, ByVal lpFileName As String) As Int32

    ''' <summary>
    ''' The target file is always settings.ini in the startup folder, which is the same path every
    ''' caller here passes. A key of Nothing reaches the API as null, and the API then deletes the
    ''' whole section. A value of Nothing deletes only the key.
    ''' </summary>
    Private Sub WriteINI(ByVal Pfad As String, ByVal Sektion As String, Optional ByVal Key As String = Nothing, Optional ByVal Value As String = Nothing)
        WritePrivateProfileString(Sektion, Key, Value, Application.StartupPath & "\settings.ini")
    End Sub

    ''' <summary>
    ''' Reads one value from the INI file at Pfad. A missing section, key or file yields
    ''' DefaultValue. For example, if the key holds C:\a.png, the API copies 8 characters into the
    ''' space-filled buffer and returns 8, and Left keeps just those 8.
    ''' </summary>
    Private Function GetINI(ByVal Pfad As String, ByVal Sektion As String, ByVal Key As String, Optional ByVal DefaultValue As String = "") As String
        Dim Rückgabewert As String
        Dim Zwischenspeicher As String
        Dim LaengeZwischenspeicher As Integer
        ' The buffer is 1024 characters. The API truncates longer values to fit, so at most 1023
        ' characters come back.
        Zwischenspeicher = Space(1024)
        LaengeZwischenspeicher = GetPrivateProfileString(Sektion, Key, DefaultValue, Zwischenspeicher, Zwischenspeicher.Length, Pfad)
        ' Cutting at the returned count drops the null and the spaces left over from the buffer.
        Rückgabewert = Strings.Left(Zwischenspeicher, LaengeZwischenspeicher)
        ' [Sektion]
        ' Key=Rückgabewert
        Return Rückgabewert
    End Function


    ''' <summary>
    ''' Close raises FormClosed, which also calls frmconfig.Show, so frmconfig is shown twice;
    ''' showing a visible form has no further effect.
    ''' </summary>
    Private Sub btnmythemeclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmythemeclose.Click
        Me.Close()
        frmconfig.Show()

    End Sub

    ''' <summary>
    ''' Closing the dialog by its close box also returns to the config form that Load hid.
    ''' </summary>
    Private Sub mytheme_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        frmconfig.Show()
    End Sub

    ''' <summary>
    ''' Button1 fills txttab1, which is saved under the key iwall. Every browse handler shares the
    ''' ofdtabwall dialog and resets its start folder to My Pictures on each call. Filter index 1
    ''' (PNG) is the default type. Cancelling leaves the text box unchanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With ofdtabwall
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            .Filter = "PNG files (*.png)|*.png|JPG files (*.jpg)|*.jpg|ICO files (*.ico)|*.ico|GIF files (*.gif)|*.gif"
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
        End With
        txttab1.Text = ofdtabwall.FileName
    End Sub


    Private Sub mytheme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failing statement from here to the end of Load is skipped and execution continues
        ' with the next one. A missing or unreadable INI therefore leaves the designer texts or
        ' empty boxes in place instead of stopping the dialog.
        On Error Resume Next
        ' settings.ini is read again for each language test. If the Lang value matches none of the
        ' six codes, no block runs and the controls keep their designer texts. Each block reads
        ' the same twelve keys from its own file and section, so a new control text needs a key in
        ' every language file.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "de" Then
            'language german
            Me.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "mythemefrm")
            lblownthemetxt.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lblownthemetxt")
            lbltab1.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lblowntab1")
            lbltab2.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lblowntab2")
            lbltab3.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lblowntab3")
            lbltab4.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lblowntab4")
            lbltab5.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lblowntab5")
            lbltab6.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lblowntab6")
            lbltab7.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lblowntab7")
            lblownthemenote.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lblownthemenote")
            btnmythemeok.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "mythemebtnok")
            btnmythemeclose.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "mythemebtnchancel")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "en" Then
            'language english
            Me.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "mythemefrm")
            lblownthemetxt.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lblownthemetxt")
            lbltab1.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lblowntab1")
            lbltab2.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lblowntab2")
            lbltab3.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lblowntab3")
            lbltab4.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lblowntab4")
            lbltab5.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lblowntab5")
            lbltab6.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lblowntab6")
            lbltab7.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lblowntab7")
            lblownthemenote.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lblownthemenote")
            btnmythemeok.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "mythemebtnok")
            btnmythemeclose.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "mythemebtnchancel")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "fr" Then
            'language french
            Me.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "mythemefrm")
            lblownthemetxt.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lblownthemetxt")
            lbltab1.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lblowntab1")
            lbltab2.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lblowntab2")
            lbltab3.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lblowntab3")
            lbltab4.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lblowntab4")
            lbltab5.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lblowntab5")
            lbltab6.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lblowntab6")
            lbltab7.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lblowntab7")
            lblownthemenote.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lblownthemenote")
            btnmythemeok.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "mythemebtnok")
            btnmythemeclose.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "mythemebtnchancel")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "it" Then
            'language italian
            Me.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "mythemefrm")
            lblownthemetxt.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lblownthemetxt")
            lbltab1.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lblowntab1")
            lbltab2.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lblowntab2")
            lbltab3.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lblowntab3")
            lbltab4.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lblowntab4")
            lbltab5.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lblowntab5")
            lbltab6.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lblowntab6")
            lbltab7.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lblowntab7")
            lblownthemenote.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lblownthemenote")
            btnmythemeok.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "mythemebtnok")
            btnmythemeclose.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "mythemebtnchancel")
        End If


        ' The code compared here is sp, so a Lang value of es selects none of these blocks.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "sp" Then
            'language spanish
            Me.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "mythemefrm")
            lblownthemetxt.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lblownthemetxt")
            lbltab1.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lblowntab1")
            lbltab2.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lblowntab2")
            lbltab3.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lblowntab3")
            lbltab4.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lblowntab4")
            lbltab5.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lblowntab5")
            lbltab6.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lblowntab6")
            lbltab7.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lblowntab7")
            lblownthemenote.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lblownthemenote")
            btnmythemeok.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "mythemebtnok")
            btnmythemeclose.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "mythemebtnchancel")
        End If

        ' Russian texts go through the ANSI read above, so they display correctly only when the
        ' system code page can hold them.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "ru" Then
            'language russian
            Me.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "mythemefrm")
            lblownthemetxt.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lblownthemetxt")
            lbltab1.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lblowntab1")
            lbltab2.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lblowntab2")
            lbltab3.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lblowntab3")
            lbltab4.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lblowntab4")
            lbltab5.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lblowntab5")
            lbltab6.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lblowntab6")
            lbltab7.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lblowntab7")
            lblownthemenote.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lblownthemenote")
            btnmythemeok.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "mythemebtnok")
            btnmythemeclose.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "mythemebtnchancel")
        End If

        ' frmconfig stays hidden while this dialog is open. FormClosed shows it again, however
        ' this dialog is closed.
        frmconfig.Hide()


        'transparent controls

        lblownthemetxt.Parent = Me
        ' A Transparent BackColor makes a label paint its parent's background behind its text.
        ' Making the form the parent means the gradient from OnPaint shows through rather than a
        ' container's plain color.
        lblownthemetxt.BackColor = Color.Transparent

        lbltab1.Parent = Me
        lbltab1.BackColor = Color.Transparent

        lbltab2.Parent = Me
        lbltab2.BackColor = Color.Transparent

        lbltab3.Parent = Me
        lbltab3.BackColor = Color.Transparent

        lbltab4.Parent = Me
        lbltab4.BackColor = Color.Transparent

        lbltab5.Parent = Me
        lbltab5.BackColor = Color.Transparent

        lbltab6.Parent = Me
        lbltab6.BackColor = Color.Transparent

        lbltab7.Parent = Me
        lbltab7.BackColor = Color.Transparent

        lblownthemenote.Parent = Me
        lblownthemenote.BackColor = Color.Transparent

        ' Reparenting puts the picture box directly on the form, but its BackColor is left as it
        ' was.
        PictureBox1.Parent = Me

        ' Mapping of boxes to keys: 1 iwall, 2 wwall, 3 lwall, 4 pwall, 5 swall, 6 fwall, 7 hwall.
        ' btnmythemeok_Click writes the same mapping back, so the two must change together.
        txttab1.Text = GetINI(Application.StartupPath & "\settings.ini", "My Theme", "iwall")
        txttab2.Text = GetINI(Application.StartupPath & "\settings.ini", "My Theme", "wwall")
        txttab3.Text = GetINI(Application.StartupPath & "\settings.ini", "My Theme", "lwall")
        txttab4.Text = GetINI(Application.StartupPath & "\settings.ini", "My Theme", "pwall")
        txttab5.Text = GetINI(Application.StartupPath & "\settings.ini", "My Theme", "swall")
        txttab6.Text = GetINI(Application.StartupPath & "\settings.ini", "My Theme", "fwall")
        txttab7.Text = GetINI(Application.StartupPath & "\settings.ini", "My Theme", "hwall")
    End Sub

    ''' <summary>
    ''' The button numbers do not follow the box numbers: Button6 fills txttab2, Button5 txttab3,
    ''' Button4 txttab4, Button3 txttab5 and Button2 txttab6.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        With ofdtabwall
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            .Filter = "PNG files (*.png)|*.png|JPG files (*.jpg)|*.jpg|ICO files (*.ico)|*.ico|GIF files (*.gif)|*.gif"
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
        End With
        txttab2.Text = ofdtabwall.FileName
    End Sub

    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        With ofdtabwall
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            .Filter = "PNG files (*.png)|*.png|JPG files (*.jpg)|*.jpg|ICO files (*.ico)|*.ico|GIF files (*.gif)|*.gif"
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
        End With
        txttab3.Text = ofdtabwall.FileName
    End Sub


    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        With ofdtabwall
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            .Filter = "PNG files (*.png)|*.png|JPG files (*.jpg)|*.jpg|ICO files (*.ico)|*.ico|GIF files (*.gif)|*.gif"
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
        End With
        txttab4.Text = ofdtabwall.FileName
    End Sub


    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        With ofdtabwall
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            .Filter = "PNG files (*.png)|*.png|JPG files (*.jpg)|*.jpg|ICO files (*.ico)|*.ico|GIF files (*.gif)|*.gif"
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
        End With
        txttab5.Text = ofdtabwall.FileName
    End Sub


    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        With ofdtabwall
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            .Filter = "PNG files (*.png)|*.png|JPG files (*.jpg)|*.jpg|ICO files (*.ico)|*.ico|GIF files (*.gif)|*.gif"
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
        End With
        txttab6.Text = ofdtabwall.FileName
    End Sub


    Private Sub Button7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button7.Click
        With ofdtabwall
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            .Filter = "PNG files (*.png)|*.png|JPG files (*.jpg)|*.jpg|ICO files (*.ico)|*.ico|GIF files (*.gif)|*.gif"
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
        End With
        txttab7.Text = ofdtabwall.FileName
    End Sub


    ''' <summary>
    ''' Writes are independent of each other, so a failure in one is skipped and the remaining keys
    ''' are still written. The box text is stored as typed, with no check that the file exists; an
    ''' empty box stores an empty value.
    ''' </summary>
    Private Sub btnmythemeok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmythemeok.Click
        On Error Resume Next
        With frmconfig
            ' frmconfig's save button stays disabled while the settings file is being rewritten
            ' and is enabled again only after the dialog has closed.
            .btnsave.Enabled = False

            WriteINI(Application.StartupPath & "\settings.ini", "My Theme", "wwall", txttab2.Text)
            WriteINI(Application.StartupPath & "\settings.ini", "My Theme", "lwall", txttab3.Text)
            WriteINI(Application.StartupPath & "\settings.ini", "My Theme", "pwall", txttab4.Text)
            WriteINI(Application.StartupPath & "\settings.ini", "My Theme", "swall", txttab5.Text)
            WriteINI(Application.StartupPath & "\settings.ini", "My Theme", "fwall", txttab6.Text)
            WriteINI(Application.StartupPath & "\settings.ini", "My Theme", "hwall", txttab7.Text)
            ' iwall is written last. The order has no effect, because each call replaces one key
            ' on its own.
            WriteINI(Application.StartupPath & "\settings.ini", "My Theme", "iwall", txttab1.Text)
            ' Marks the custom theme as the active skin. This happens even if none of the paths
            ' changed, so pressing OK always switches the skin to My Theme.
            WriteINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "My Theme")
            ' Closing raises FormClosed, which shows frmconfig. The explicit Show below repeats
            ' that. The With block still refers to frmconfig after this form has closed, so the
            ' btnsave line still runs.
            Me.Close()
            frmconfig.Show()
            .btnsave.Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Paints the whole form with a diagonal gradient, white at the top left and light steel blue
    ''' at the bottom right. The transparent labels from Load let it show through. MyBase.OnPaint is
    ''' not called, so handlers attached to this form's Paint event are not raised.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Width and Height are the outer size of the form including its border, so the gradient
        ' covers a larger area than the client area, and its colors are spread over that size.
        Dim rect As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim b As New System.Drawing.Drawing2D.LinearGradientBrush _
                      (rect, Color.White, Color.LightSteelBlue, Drawing2D.LinearGradientMode.ForwardDiagonal)
        e.Graphics.FillRectangle(b, rect)
        ' The brush wraps a GDI+ object that is created on every paint, so it is released as soon
        ' as the fill is done.
        b.Dispose()
    End Sub
End Class
