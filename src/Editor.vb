' Edits the button entries kept in settings.ini, one INI section per entry, and shows the form's
' texts in the language named by Lang_Setting/Lang. Picking an item in listtab maps it to a
' section key such as "w2" and puts that key in txtnr. txtnr_TextChanged then loads the five
' values into the fields and keeps the key in txtnr.Tag, where btnsave_Click reads it to write the
' fields back. btndelete_Click removes the whole section after a confirmation. The TextChanged
' handlers of txtapp, txtname and txticon chain the enabled state of the other controls, so each
' field stays locked until the one before it holds text.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Drawing.Drawing2D


''' <summary>
''' The form keeps no fields of its own; the only state shared between handlers is the control
''' values, above all txtnr.Text and txtnr.Tag, which name the INI section being edited.
''' </summary>
Public Class Editor

    ''' <summary>
    ''' ANSI Win32 call that writes one key of an INI section. A null key name removes the whole
    ''' section and a null value removes only that key.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" _
      (ByVal lpApplicationName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpString As String, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' ANSI Win32 call that reads one key into a caller-supplied buffer and returns the number of
    ''' characters copied, without the terminating null.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" _
    (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Key and Value default to Nothing, so calling with only a section removes that section from
    ''' the file. btndelete_Click uses this form to wipe an entry.
    ''' </summary>
    Private Sub WriteINI(ByVal Pfad As String, ByVal Sektion As String, _
                         Optional ByVal Key As String = Nothing, _
                         Optional ByVal Value As String = Nothing)

        ' The file is built here as settings.ini in the startup folder, which is the same file
        ' that LoadValues and Editor_Load read through GetINI.
        WritePrivateProfileString(Sektion, Key, Value, Application.StartupPath & "\settings.ini")
    End Sub

    ''' <summary>
    ''' Returns the stored text, or DefaultValue when the section or key is missing. With the
    ''' default of "", an absent key reads as an empty string, and the callers compare against that.
    ''' </summary>
    Private Function GetINI(ByVal Pfad As String, ByVal Sektion As String, ByVal Key As String, Optional ByVal DefaultValue As String = "") As String
        Dim sRetVal As String
        Dim lRetVal As Integer
        ' The API writes into this preset buffer of 100 characters, so a stored value longer than
        ' 99 characters comes back cut to 99, because one slot is kept for the terminating null.
        sRetVal = Space(100)
        ' lRetVal is the count of characters actually written; for a stored "de" it is 2.
        lRetVal = GetPrivateProfileString(Sektion, Key, DefaultValue, sRetVal, sRetVal.Length, Pfad)
        ' Keeps only the written characters and drops the trailing padding, so "de" followed by
        ' spaces becomes exactly "de" and the language comparisons in Editor_Load match.
        GetINI = Microsoft.VisualBasic.Left(sRetVal, lRetVal)
    End Function

    ''' <summary>
    ''' Writes the five values of one entry under the section named by Number, for example "i0".
    ''' Visibility is stored as "y" or "n", and LoadValues reads those same letters back.
    ''' </summary>
    Private Sub SaveValues(ByVal Number As String)
        ' The restart button is locked while the writes run and unlocked again at the end.
        btnrestart.Enabled = False
        WriteINI(Application.StartupPath & "\settings.ini", Number, "Tab_Button", listtab.Text)
        WriteINI(Application.StartupPath & "\settings.ini", Number, "app_path", txtapp.Text)
        WriteINI(Application.StartupPath & "\settings.ini", Number, "btn_caption", txtname.Text)
        ' Only checkon decides the stored flag; checkoff is kept as its opposite by the two
        ' CheckedChanged handlers.
        WriteINI(Application.StartupPath & "\settings.ini", Number, "Visible", IIf(checkon.Checked, "y", "n"))
        WriteINI(Application.StartupPath & "\settings.ini", Number, "Iconpath", txticon.Text)
        btnrestart.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the same five keys that SaveValues writes. A missing section or key yields "", so
    ''' every field is emptied for an entry that has never been saved.
    ''' </summary>
    Private Sub LoadValues(ByVal Number As String)
        btnrestart.Enabled = False
        Dim Content As String = GetINI(Application.StartupPath & "\settings.ini", Number, "Tab_Button")
        Dim Path As String = GetINI(Application.StartupPath & "\settings.ini", Number, "app_path")
        Dim nam As String = GetINI(Application.StartupPath & "\settings.ini", Number, "btn_caption")
        Dim Visibility As String = GetINI(Application.StartupPath & "\settings.ini", Number, "Visible")
        Dim icon As String = GetINI(Application.StartupPath & "\settings.ini", Number, "Iconpath")

        ' Each assignment below raises that control's TextChanged handler, which changes the
        ' enabled state of other controls. txtnr_TextChanged switches the buttons back on
        ' afterwards.
        listtab.Text = Content
        txtapp.Text = Path
        txtname.Text = nam
        ' IIf picks the control before .Checked is set. "y" sets checkon, and any other value,
        ' including "", sets checkoff.
        IIf(Visibility = "y", checkon, checkoff).Checked = True
        ' Second pass: "n" sets checkoff, and any other value sets checkon. For "" the first line
        ' checks checkoff and this line checks checkon, and the paired handlers then clear
        ' checkoff, so an entry with no flag shows as visible.
        IIf(Visibility = "n", checkoff, checkon).Checked = True
        txticon.Text = icon

        btnrestart.Enabled = True
    End Sub

#Region "Editor - Load"
    ''' <summary>
    ''' Sets the visible texts from lang\lang&lt;code&gt;.ini for the six codes de, fr, it, en, sp
    ''' and ru, using section Language_&lt;CODE&gt;. With any other code, or none, the texts set in
    ''' the designer stay. Each block reads settings.ini again instead of caching the code.
    ''' </summary>
    Private Sub Editor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '****************Abfrage ob SprachDatei vorhanden ist**************** 
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "de" Then
            Label4.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "EDITTXT")
            Label1.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "EDIT1")
            Label3.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "EDIT2")
            Label5.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "EDIT3")
            Label2.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "EDIT4")
            GroupBox1.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "ICOBOX")
            btndelete.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "emebtndel")
            btnsave.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "emebtnsave")
            btnrestart.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "emebtnrestart")
            btnchancel.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "emebtnclose")
            checkon.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "chconline")
            checkoff.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "chcoffline")
        End If
        '*************************************************************
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "fr" Then
            Label4.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "EDITTXT")
            Label1.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "EDIT1")
            Label3.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "EDIT2")
            Label5.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "EDIT3")
            Label2.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "EDIT4")
            GroupBox1.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "ICOBOX")
            btndelete.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "emebtndel")
            btnsave.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "emebtnsave")
            btnrestart.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "emebtnrestart")
            btnchancel.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "emebtnclose")
            checkon.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "chconline")
            checkoff.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "chcoffline")
        End If
        '*************************************************************
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "it" Then
            Label4.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "EDITTXT")
            Label1.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "EDIT1")
            Label3.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "EDIT2")
            Label5.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "EDIT3")
            Label2.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "EDIT4")
            GroupBox1.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "ICOBOX")
            btndelete.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "emebtndel")
            btnsave.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "emebtnsave")
            btnrestart.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "emebtnrestart")
            btnchancel.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "emebtnclose")
            checkon.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "chconline")
            checkoff.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "chcoffline")
        End If
        '*************************************************************
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "en" Then
            Label4.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "EDITTXT")
            Label1.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "EDIT1")
            Label3.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "EDIT2")
            Label5.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "EDIT3")
            Label2.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "EDIT4")
            GroupBox1.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "ICOBOX")
            btndelete.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "emebtndel")
            btnsave.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "emebtnsave")
            btnrestart.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "emebtnrestart")
            btnchancel.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "emebtnclose")
            checkon.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "chconline")
            checkoff.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "chcoffline")
        End If
        '*************************************************************
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "sp" Then
            Label4.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "EDITTXT")
            Label1.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "EDIT1")
            Label3.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "EDIT2")
            Label5.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "EDIT3")
            Label2.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "EDIT4")
            GroupBox1.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "ICOBOX")
            btndelete.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "emebtndel")
            btnsave.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "emebtnsave")
            btnrestart.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "emebtnrestart")
            btnchancel.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "emebtnclose")
            checkon.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "chconline")
            checkoff.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "chcoffline")
        End If
        '*************************************************************
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "ru" Then
            Label4.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "EDITTXT")
            Label1.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "EDIT1")
            Label3.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "EDIT2")
            Label5.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "EDIT3")
            Label2.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "EDIT4")
            GroupBox1.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "ICOBOX")
            btndelete.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "emebtndel")
            btnsave.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "emebtnsave")
            btnrestart.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "emebtnrestart")
            btnchancel.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "emebtnclose")
            checkon.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "chconline")
            checkoff.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "chcoffline")
        End If

        '****************Abfrage ob Label,Checkboxen auf Groupbox und Picbox sind **************** 
        Label1.Parent = Me
        ' A transparent BackColor shows the parent's background. With the form as parent, that is
        ' the gradient drawn in OnPaint. Location keeps its numbers but is now measured from the
        ' form's client area.
        Label1.BackColor = Color.Transparent

        Label2.Parent = Me
        Label2.BackColor = Color.Transparent

        Label3.Parent = Me
        Label3.BackColor = Color.Transparent

        Label4.Parent = Me
        Label4.BackColor = Color.Transparent

        Label5.Parent = Me
        Label5.BackColor = Color.Transparent

        Label6.Parent = Me
        Label6.BackColor = Color.Transparent

        ' The group box moves onto the form the same way, so its background also shows the
        ' gradient.
        GroupBox1.Parent = Me
        GroupBox1.BackColor = Color.Transparent

        checkon.Parent = Me
        checkon.BackColor = Color.Transparent

        checkoff.Parent = Me
        checkoff.BackColor = Color.Transparent

        ' PictureBox2 is reparented the same way. The icon preview used elsewhere is PictureBox1,
        ' which stays where the designer placed it.
        PictureBox2.Parent = Me
        PictureBox2.BackColor = Color.Transparent
        '*************************************************************
    End Sub
#End Region

    ''' <summary>
    ''' Picks the program to launch, starting in Program Files. txtapp changes only when a file is
    ''' picked and FileName is non-empty.
    ''' </summary>
    Private Sub btnfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfile.Click
        With ofdapp
            .InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)
            .Filter = "All files (*.*)|*.*"
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
            If ofdapp.FileName = "" Then
            Else
                txtapp.Text = ofdapp.FileName
                ' A picked file also unlocks saving. Setting txtapp raises txtapp_TextChanged,
                ' which unlocks txtname.
                btnsave.Enabled = True
            End If
        End With
        Exit Sub
    End Sub

    ''' <summary>
    ''' Picks the icon image, starting in the icons folder under the startup path. Nothing changes
    ''' when the dialog is cancelled.
    ''' </summary>
    Private Sub btnico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnico.Click
        With ofdico
            .InitialDirectory = Application.StartupPath & "\icons"
            ' The filter offers one image type at a time; PNG is listed first, so it is the type
            ' offered when the dialog opens.
            .Filter = "PNG files (*.png)|*.png|JPG files (*.jpg)|*.jpg|ICO files (*.ico)|*.ico|GIF files (*.gif)|*.gif"
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
            If ofdico.FileName = "" Then
            Else

            ' Setting txticon raises txticon_TextChanged, which unlocks the visibility boxes and
            ' btndelete. The preview then loads the image from the same path.
            txticon.Text = ofdico.FileName
            PictureBox1.ImageLocation = txticon.Text


            End If
        End With

        Exit Sub
    End Sub

    ''' <summary>
    ''' Checks in order the app path, the caption and the icon path, marks the first empty one in
    ''' SkyBlue and stops without writing. Once the field is filled, its TextChanged handler sets it
    ''' back to White.
    ''' </summary>
    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        If txtapp.Text = "" Then
            txtapp.BackColor = Color.SkyBlue
            Exit Sub
        Else
        End If
        If txtname.Text = "" Then
            txtname.BackColor = Color.SkyBlue
            Exit Sub
        Else
        End If

        If txticon.Text = "" Then
            txticon.BackColor = Color.SkyBlue
            Exit Sub
        Else
        End If

        btnrestart.Enabled = False
        ' Saves to the section kept in txtnr.Tag, which txtnr_TextChanged sets only after it loads
        ' a section. This makes the write go to the entry that was loaded.
        SaveValues(txtnr.Tag)
        btnrestart.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs whenever listtab puts a new section key into txtnr. It loads that section, records the
    ''' key, refreshes the preview and switches the buttons on.
    ''' </summary>
    Private Sub txtnr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnr.TextChanged
        ' Any runtime error in the lines below is skipped and execution continues with the next
        ' statement, so a failed load still leaves Tag set and the buttons enabled.
        On Error Resume Next
        LoadValues(txtnr.Text)
        ' Tag is set after LoadValues so that it names the section whose values are now in the
        ' fields.
        txtnr.Tag = txtnr.Text

        PictureBox1.ImageLocation = txticon.Text
        ' These run last because loading empty values makes the TextChanged handlers lock
        ' controls; the buttons that pick a path must be usable again afterwards.
        btnfile.Enabled = True
        btnfolder.Enabled = True
        btnadress.Enabled = True
        btnsave.Enabled = True
    End Sub

    Private Sub listtab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listtab.Click
    End Sub

    ''' <summary>
    ''' Maps "&lt;Group&gt; - Button N" to the group's letter followed by N minus one. For example,
    ''' "Work - Button 3" becomes "w2" and "Favorites - Button 14" becomes "f13". Six groups with 14
    ''' buttons each give 84 sections. An item that matches none leaves txtnr unchanged, and no load
    ''' happens.
    ''' </summary>
    Private Sub listtab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listtab.SelectedIndexChanged
        If (listtab.SelectedItem = "Internet - Button 1") Then
            ' Setting txtnr.Text raises txtnr_TextChanged, which loads the matching section into
            ' the fields.
            txtnr.Text = "i0"
        End If
        If (listtab.SelectedItem = "Internet - Button 2") Then
            txtnr.Text = "i1"
        End If
        If (listtab.SelectedItem = "Internet - Button 3") Then
            txtnr.Text = "i2"
        End If
        If (listtab.SelectedItem = "Internet - Button 4") Then
            txtnr.Text = "i3"
        End If
        If (listtab.SelectedItem = "Internet - Button 5") Then
            txtnr.Text = "i4"
        End If
        If (listtab.SelectedItem = "Internet - Button 6") Then
            txtnr.Text = "i5"
        End If
        If (listtab.SelectedItem = "Internet - Button 7") Then
            txtnr.Text = "i6"
        End If
        If (listtab.SelectedItem = "Internet - Button 8") Then
            txtnr.Text = "i7"
        End If
        If (listtab.SelectedItem = "Internet - Button 9") Then
            txtnr.Text = "i8"
        End If
        If (listtab.SelectedItem = "Internet - Button 10") Then
            txtnr.Text = "i9"
        End If
        If (listtab.SelectedItem = "Internet - Button 11") Then
            txtnr.Text = "i10"
        End If
        If (listtab.SelectedItem = "Internet - Button 12") Then
            txtnr.Text = "i11"
        End If
        If (listtab.SelectedItem = "Internet - Button 13") Then
            txtnr.Text = "i12"
        End If
        If (listtab.SelectedItem = "Internet - Button 14") Then
            txtnr.Text = "i13"
        End If
        ' The prefixes are i for Internet, w for Work, l for Learn, p for Play, s for Settings and
        ' f for Favorites. The numbers in the section names run from 0 to 13.
        If (listtab.SelectedItem = "Work - Button 1") Then
            txtnr.Text = "w0"
        End If
        If (listtab.SelectedItem = "Work - Button 2") Then
            txtnr.Text = "w1"
        End If
        If (listtab.SelectedItem = "Work - Button 3") Then
            txtnr.Text = "w2"
        End If
        If (listtab.SelectedItem = "Work - Button 4") Then
            txtnr.Text = "w3"
        End If
        If (listtab.SelectedItem = "Work - Button 5") Then
            txtnr.Text = "w4"
        End If
        If (listtab.SelectedItem = "Work - Button 6") Then
            txtnr.Text = "w5"
        End If
        If (listtab.SelectedItem = "Work - Button 7") Then
            txtnr.Text = "w6"
        End If
        If (listtab.SelectedItem = "Work - Button 8") Then
            txtnr.Text = "w7"
        End If
        If (listtab.SelectedItem = "Work - Button 9") Then
            txtnr.Text = "w8"
        End If
        If (listtab.SelectedItem = "Work - Button 10") Then
            txtnr.Text = "w9"
        End If
        If (listtab.SelectedItem = "Work - Button 11") Then
            txtnr.Text = "w10"
        End If
        If (listtab.SelectedItem = "Work - Button 12") Then
            txtnr.Text = "w11"
        End If
        If (listtab.SelectedItem = "Work - Button 13") Then
            txtnr.Text = "w12"
        End If
        If (listtab.SelectedItem = "Work - Button 14") Then
            txtnr.Text = "w13"
        End If
        If (listtab.SelectedItem = "Learn - Button 1") Then
            txtnr.Text = "l0"
        End If
        If (listtab.SelectedItem = "Learn - Button 2") Then
            txtnr.Text = "l1"
        End If
        If (listtab.SelectedItem = "Learn - Button 3") Then
            txtnr.Text = "l2"
        End If
        If (listtab.SelectedItem = "Learn - Button 4") Then
            txtnr.Text = "l3"
        End If
        If (listtab.SelectedItem = "Learn - Button 5") Then
            txtnr.Text = "l4"
        End If
        If (listtab.SelectedItem = "Learn - Button 6") Then
            txtnr.Text = "l5"
        End If
        If (listtab.SelectedItem = "Learn - Button 7") Then
            txtnr.Text = "l6"
        End If
        If (listtab.SelectedItem = "Learn - Button 8") Then
            txtnr.Text = "l7"
        End If
        If (listtab.SelectedItem = "Learn - Button 9") Then
            txtnr.Text = "l8"
        End If
        If (listtab.SelectedItem = "Learn - Button 10") Then
            txtnr.Text = "l9"
        End If
        If (listtab.SelectedItem = "Learn - Button 11") Then
            txtnr.Text = "l10"
        End If
        If (listtab.SelectedItem = "Learn - Button 12") Then
            txtnr.Text = "l11"
        End If
        If (listtab.SelectedItem = "Learn - Button 13") Then
            txtnr.Text = "l12"
        End If
        If (listtab.SelectedItem = "Learn - Button 14") Then
            txtnr.Text = "l13"
        End If
        If (listtab.SelectedItem = "Play - Button 1") Then
            txtnr.Text = "p0"
        End If
        If (listtab.SelectedItem = "Play - Button 2") Then
            txtnr.Text = "p1"
        End If
        If (listtab.SelectedItem = "Play - Button 3") Then
            txtnr.Text = "p2"
        End If
        If (listtab.SelectedItem = "Play - Button 4") Then
            txtnr.Text = "p3"
        End If
        If (listtab.SelectedItem = "Play - Button 5") Then
            txtnr.Text = "p4"
        End If
        If (listtab.SelectedItem = "Play - Button 6") Then
            txtnr.Text = "p5"
        End If
        If (listtab.SelectedItem = "Play - Button 7") Then
            txtnr.Text = "p6"
        End If
        If (listtab.SelectedItem = "Play - Button 8") Then
            txtnr.Text = "p7"
        End If
        If (listtab.SelectedItem = "Play - Button 9") Then
            txtnr.Text = "p8"
        End If
        If (listtab.SelectedItem = "Play - Button 10") Then
            txtnr.Text = "p9"
        End If
        If (listtab.SelectedItem = "Play - Button 11") Then
            txtnr.Text = "p10"
        End If
        If (listtab.SelectedItem = "Play - Button 12") Then
            txtnr.Text = "p11"
        End If
        If (listtab.SelectedItem = "Play - Button 13") Then
            txtnr.Text = "p12"
        End If
        If (listtab.SelectedItem = "Play - Button 14") Then
            txtnr.Text = "p13"
        End If
        If (listtab.SelectedItem = "Settings - Button 1") Then
            txtnr.Text = "s0"
        End If
        If (listtab.SelectedItem = "Settings - Button 2") Then
            txtnr.Text = "s1"
        End If
        If (listtab.SelectedItem = "Settings - Button 3") Then
            txtnr.Text = "s2"
        End If
        If (listtab.SelectedItem = "Settings - Button 4") Then
            txtnr.Text = "s3"
        End If
        If (listtab.SelectedItem = "Settings - Button 5") Then
            txtnr.Text = "s4"
        End If
        If (listtab.SelectedItem = "Settings - Button 6") Then
            txtnr.Text = "s5"
        End If
        If (listtab.SelectedItem = "Settings - Button 7") Then
            txtnr.Text = "s6"
        End If
        If (listtab.SelectedItem = "Settings - Button 8") Then
            txtnr.Text = "s7"
        End If
        If (listtab.SelectedItem = "Settings - Button 9") Then
            txtnr.Text = "s8"
        End If
        If (listtab.SelectedItem = "Settings - Button 10") Then
            txtnr.Text = "s9"
        End If
        If (listtab.SelectedItem = "Settings - Button 11") Then
            txtnr.Text = "s10"
        End If
        If (listtab.SelectedItem = "Settings - Button 12") Then
            txtnr.Text = "s11"
        End If
        If (listtab.SelectedItem = "Settings - Button 13") Then
            txtnr.Text = "s12"
        End If
        If (listtab.SelectedItem = "Settings - Button 14") Then
            txtnr.Text = "s13"
        End If
        If (listtab.SelectedItem = "Favorites - Button 1") Then
            txtnr.Text = "f0"
        End If
        If (listtab.SelectedItem = "Favorites - Button 2") Then
            txtnr.Text = "f1"
        End If
        If (listtab.SelectedItem = "Favorites - Button 3") Then
            txtnr.Text = "f2"
        End If
        If (listtab.SelectedItem = "Favorites - Button 4") Then
            txtnr.Text = "f3"
        End If
        If (listtab.SelectedItem = "Favorites - Button 5") Then
            txtnr.Text = "f4"
        End If
        If (listtab.SelectedItem = "Favorites - Button 6") Then
            txtnr.Text = "f5"
        End If
        If (listtab.SelectedItem = "Favorites - Button 7") Then
            txtnr.Text = "f6"
        End If
        If (listtab.SelectedItem = "Favorites - Button 8") Then
            txtnr.Text = "f7"
        End If
        If (listtab.SelectedItem = "Favorites - Button 9") Then
            txtnr.Text = "f8"
        End If
        If (listtab.SelectedItem = "Favorites - Button 10") Then
            txtnr.Text = "f9"
        End If
        If (listtab.SelectedItem = "Favorites - Button 11") Then
            txtnr.Text = "f10"
        End If
        If (listtab.SelectedItem = "Favorites - Button 12") Then
            txtnr.Text = "f11"
        End If
        If (listtab.SelectedItem = "Favorites - Button 13") Then
            txtnr.Text = "f12"
        End If
        If (listtab.SelectedItem = "Favorites - Button 14") Then
            txtnr.Text = "f13"
        End If

    End Sub

    ''' <summary>
    ''' Keeps the two boxes opposite. Changing one sets the other, whose handler then sets this box
    ''' to the value it already has. CheckBox raises CheckedChanged only on a real change, so the
    ''' loop stops after one round.
    ''' </summary>
    Private Sub checkon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkon.CheckedChanged
        If (checkon.Checked) Then
            ' For example, checking checkon clears checkoff; checkoff's handler then sets checkon
            ' to True, which it already is, and nothing more fires.
            checkoff.Checked = False
        Else
            checkoff.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of checkon_CheckedChanged; unchecking checkoff checks checkon, so after any change
    ''' exactly one of the two is checked.
    ''' </summary>
    Private Sub checkoff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkoff.CheckedChanged
        If (checkoff.Checked) Then
            checkon.Checked = False
        Else
            checkon.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Closes the editor without saving; values that were not saved are lost.
    ''' </summary>
    Private Sub btnchancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnchancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the full path or address in a tooltip, since a long entry may not fit in the box.
    ''' </summary>
    Private Sub txtapp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtapp.MouseHover
        ToolTip1.Show(txtapp.Text, txtapp)
    End Sub

    ''' <summary>
    ''' An empty app path locks the caption, the visibility boxes and txtapp itself. After that the
    ''' path can only be refilled by btnfile, btnfolder, btnadress or a load.
    ''' </summary>
    Private Sub txtapp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtapp.TextChanged
        If txtapp.Text = "" Then
            txtname.Enabled = False
            checkon.Enabled = False
            checkoff.Enabled = False
            txtapp.Enabled = False
            txtapp.BackColor = Color.WhiteSmoke
        Else
            ' The visibility boxes are not unlocked here; that happens in txticon_TextChanged once
            ' an icon path is set.
            txtname.Enabled = True
            txtname.BackColor = Color.White
            txtapp.Enabled = True
            txtapp.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Tests txtapp, not txtname, so the caption field and the icon button follow the app path. An
    ''' empty caption by itself locks nothing.
    ''' </summary>
    Private Sub txtname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtname.TextChanged
        If txtapp.Text = "" Then
            txtname.Enabled = False
            btnico.Enabled = False
            checkon.Enabled = False
            checkoff.Enabled = False
            txtname.BackColor = Color.WhiteSmoke
        Else
            txtname.Enabled = True
            ' The icon picker becomes usable only while an app path is present.
            btnico.Enabled = True
            txtname.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Same as txtapp_MouseHover, for the icon path.
    ''' </summary>
    Private Sub txticon_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txticon.MouseHover
        ToolTip1.Show(txticon.Text, txticon)
    End Sub

    ''' <summary>
    ''' The visibility boxes and the delete button follow the icon path. They are usable only while
    ''' it holds text, so an entry can be deleted only after it has an icon path.
    ''' </summary>
    Private Sub txticon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txticon.TextChanged
        If txticon.Text = "" Then
            checkon.Enabled = False
            checkoff.Enabled = False
            txticon.BackColor = Color.WhiteSmoke
            txticon.Enabled = False
            btndelete.Enabled = False
        Else
            checkon.Enabled = True
            checkoff.Enabled = True
            txticon.BackColor = Color.White
            txticon.Enabled = True
            btndelete.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation in the current language, using key msgboxdel, and on Yes removes the
    ''' whole section named by txtnr.Text. That section matches txtnr.Tag once a slot has been
    ''' loaded. With an unknown language code nothing is asked and nothing is deleted.
    ''' </summary>
    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        '****************DeleteButton*************************************
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "de" Then
            Dim msgSet As MsgBoxResult = _
MsgBox(GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "msgboxdel"), MsgBoxStyle.YesNo, "Easy Mode Editor")
            If msgSet = MsgBoxResult.Yes Then
                ' Only the section is passed, so Key and Value stay Nothing and the whole entry is
                ' removed from settings.ini.
                WriteINI(Application.StartupPath & "\settings.ini", txtnr.Text)
                ' Clearing the three fields raises their TextChanged handlers, which lock the
                ' caption, the path, the icon box and the visibility boxes again.
                txtname.Text = ""
                txtapp.Text = ""
                txticon.Text = ""
                checkon.Enabled = False
                checkoff.Enabled = False
                ' txticon is already empty here, so the preview is cleared along with the entry.
                PictureBox1.ImageLocation = txticon.Text
                btndelete.Enabled = False
            Else
                ' On No, the file is left unchanged and a notice is shown from key msgboxnodel.
                MsgBox(GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "msgboxnodel"), MsgBoxStyle.Information)
            End If
        End If
        '**************************************************************
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "en" Then
            Dim msgSet As MsgBoxResult = _
MsgBox(GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "msgboxdel"), MsgBoxStyle.YesNo, "Easy Mode Editor")
            If msgSet = MsgBoxResult.Yes Then
                ' Same deletion steps as in the de branch, with the texts taken from the English
                ' file.
                WriteINI(Application.StartupPath & "\settings.ini", txtnr.Text)
                txtname.Text = ""
                txtapp.Text = ""
                txticon.Text = ""
                checkon.Enabled = False
                checkoff.Enabled = False
                PictureBox1.ImageLocation = txticon.Text
                btndelete.Enabled = False
            Else
                MsgBox(GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "msgboxnodel"), MsgBoxStyle.Information)
            End If
        End If
        '**************************************************************
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "fr" Then
            Dim msgSet As MsgBoxResult = _
MsgBox(GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "msgboxdel"), MsgBoxStyle.YesNo, "Easy Mode Editor")
            If msgSet = MsgBoxResult.Yes Then
                WriteINI(Application.StartupPath & "\settings.ini", txtnr.Text)
                txtname.Text = ""
                txtapp.Text = ""
                txticon.Text = ""
                checkon.Enabled = False
                checkoff.Enabled = False
                PictureBox1.ImageLocation = txticon.Text
                btndelete.Enabled = False
            Else
                MsgBox(GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "msgboxnodel"), MsgBoxStyle.Information)
            End If
        End If
        '**************************************************************
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "it" Then
            Dim msgSet As MsgBoxResult = _
MsgBox(GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "msgboxdel"), MsgBoxStyle.YesNo, "Easy Mode Editor")
            If msgSet = MsgBoxResult.Yes Then
                WriteINI(Application.StartupPath & "\settings.ini", txtnr.Text)
                txtname.Text = ""
                txtapp.Text = ""
                txticon.Text = ""
                checkon.Enabled = False
                checkoff.Enabled = False
                PictureBox1.ImageLocation = txticon.Text
                btndelete.Enabled = False
            Else
                MsgBox(GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "msgboxnodel"), MsgBoxStyle.Information)
            End If
        End If
        '**************************************************************
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "sp" Then
            Dim msgSet As MsgBoxResult = _
MsgBox(GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "msgboxdel"), MsgBoxStyle.YesNo, "Easy Mode Editor")
            If msgSet = MsgBoxResult.Yes Then
                WriteINI(Application.StartupPath & "\settings.ini", txtnr.Text)
                txtname.Text = ""
                txtapp.Text = ""
                txticon.Text = ""
                checkon.Enabled = False
                checkoff.Enabled = False
                PictureBox1.ImageLocation = txticon.Text
                btndelete.Enabled = False
            Else
                MsgBox(GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "msgboxnodel"), MsgBoxStyle.Information)
            End If
        End If
        '**************************************************************
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "ru" Then
            Dim msgSet As MsgBoxResult = _
MsgBox(GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "msgboxdel"), MsgBoxStyle.YesNo, "Easy Mode Editor")
            If msgSet = MsgBoxResult.Yes Then
                WriteINI(Application.StartupPath & "\settings.ini", txtnr.Text)
                txtname.Text = ""
                txtapp.Text = ""
                txticon.Text = ""
                checkon.Enabled = False
                checkoff.Enabled = False
                PictureBox1.ImageLocation = txticon.Text
                btndelete.Enabled = False
            Else
                MsgBox(GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "msgboxnodel"), MsgBoxStyle.Information)
            End If
        End If
        '**************************************************************
    End Sub

    ''' <summary>
    ''' Closes the application and starts it again. A new Editor then reads settings.ini and the
    ''' language file from the start.
    ''' </summary>
    Private Sub btnrestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrestart.Click
        Application.Restart()
    End Sub

    ''' <summary>
    ''' The dialog is shown only inside the language branches, so with an unknown Lang code no
    ''' dialog appears. SelectedPath is copied to txtapp after the branches only when a folder is
    ''' picked; Cancel keeps txtapp as it is.
    ''' </summary>
    Private Sub btnfolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfolder.Click
        ' Starts as DialogResult.None (0), so when no language branch runs, the OK test below
        ' fails and txtapp is left untouched.
        Dim picked As DialogResult
        With fbd
            ' Lets the user create a new folder from inside the dialog.
            .ShowNewFolderButton = True

            '****************Folderbrowser Desctription****************
            If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "de" Then
                ' The dialog's prompt text comes from the btnfolder key of the selected language
                ' file.
                .Description = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "btnfolder")
                picked = .ShowDialog()
            End If
            '**********************************************************
            If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "fr" Then
                .Description = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "btnfolder")
                picked = .ShowDialog()
            End If
            '********************************************************
            If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "it" Then
                .Description = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "btnfolder")
                picked = .ShowDialog()
            End If
            '********************************************************
            If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "en" Then
                .Description = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "btnfolder")
                picked = .ShowDialog()
            End If
            '********************************************************
            If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "sp" Then
                .Description = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "btnfolder")
                picked = .ShowDialog()
            End If
            '********************************************************
            If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "ru" Then
                .Description = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "btnfolder")
                picked = .ShowDialog()
            End If
            '********************************************************
            If picked = DialogResult.OK Then txtapp.Text = .SelectedPath
        End With

        Exit Sub
    End Sub

    Private Sub btnadress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadress.Click
        txtapp.Text = "http://"
        Exit Sub
    End Sub

    '*************** Form - Backcolor ***************
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The rectangle uses the form's outer Width and Height, which include the border and title
        ' bar. That is larger than the client area, so part of the gradient's far end falls
        ' outside the visible area.
        Dim theRectangle As New Rectangle(0, 0, Me.Width, Me.Height)
        ' ForwardDiagonal runs the gradient from White at the upper left to LightSteelBlue at the
        ' lower right. The transparent controls set up in Editor_Load show this through.
        Dim theBrush As New Drawing2D.LinearGradientBrush(theRectangle, Color.White, Color.LightSteelBlue, Drawing2D.LinearGradientMode.ForwardDiagonal)
        ' MyBase.OnPaint is not called, so no Paint event is raised for this form; any drawing
        ' added through a Paint handler would not run.
        e.Graphics.FillRectangle(theBrush, theRectangle)
        ' The brush holds a GDI+ resource, so it is released on every paint instead of waiting for
        ' garbage collection.
        theBrush.Dispose()
    End Sub
    '************************************************

End Class
