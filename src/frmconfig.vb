' A settings window that reads and writes INI files in the executable's folder through the Win32
' profile-string API. settings.ini holds the skin, the language code, two colours and the border
' flag, and the lang\langXX.ini files hold the captions for each language. On load the form reads
' the saved language code and fills its captions from the matching language file. It then lists
' the keys of the Styles section as skins and restores the colour swatches and checkboxes. Saving
' writes the choices back and restarts the application. Renaming writes the seven tab captions
' into the current language file and copies them onto the main form's tabs.
Imports System.Runtime.InteropServices
Public Class frmconfig

    ''' <summary>
    ''' This is the ANSI Win32 writer. A Nothing key deletes the whole section, and a Nothing value
    ''' deletes only that key. The file and the section are created if they are missing. The Integer
    ''' result is nonzero on success, but no caller in this form checks it.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' With a real key this reads one value. With a Nothing key it returns every key name in the
    ''' section instead. The result is the number of characters copied, without the final null. The
    ''' caller must pass a string that is already long enough, because the API writes into it from
    ''' the start.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileSection Lib "kernel32" Alias "GetPrivateProfileSectionA" (ByVal lpAppName As String, ByVal lpReturnedString As String, ByVal nSize As Long, ByVal lpFileName As String) As Long

    ''' <summary>
    ''' Writes Key=Value into section Sektion of settings.ini. The file is always settings.ini under
    ''' Application.StartupPath, whatever path the caller passes. If Key is left at vbNullString the
    ''' whole section is removed, and if Value is left at vbNullString only the key is removed,
    ''' following the API rules above.
    ''' </summary>
    Private Sub WriteINI(ByVal Pfad As String, ByVal Sektion As String, Optional ByVal Key As String = vbNullString, Optional ByVal Value As String = vbNullString)
        Dim FileName As String

        ' The path is built from the executable's folder, not the working directory, so settings
        ' follow the install location.
        FileName = Application.StartupPath & "\settings.ini"

        ' If settings.ini does not exist yet, this call creates it, together with the section.
        WritePrivateProfileString(Sektion, Key, Value, FileName)

    End Sub

    ''' <summary>
    ''' Works like WriteINI but always targets lang\langde.ini. btnrename_Click uses it to store
    ''' TAB1 to TAB7 in the Language_DE section.
    ''' </summary>
    Private Sub WriteINIDE(ByVal Pfad As String, ByVal Sektion As String, Optional ByVal Key As String = vbNullString, Optional ByVal Value As String = vbNullString)
        Dim FileName As String

        FileName = Application.StartupPath & "\lang\langde.ini"

        WritePrivateProfileString(Sektion, Key, Value, FileName)

    End Sub

    ''' <summary>
    ''' Works like WriteINI but always targets lang\langfr.ini. btnrename_Click uses it for the
    ''' Language_FR tab captions.
    ''' </summary>
    Private Sub WriteINIFR(ByVal Pfad As String, ByVal Sektion As String, Optional ByVal Key As String = vbNullString, Optional ByVal Value As String = vbNullString)
        Dim FileName As String

        FileName = Application.StartupPath & "\lang\langfr.ini"

        WritePrivateProfileString(Sektion, Key, Value, FileName)

    End Sub

    ''' <summary>
    ''' Works like WriteINI but always targets lang\langit.ini. btnrename_Click uses it for the
    ''' Language_IT tab captions.
    ''' </summary>
    Private Sub WriteINIIT(ByVal Pfad As String, ByVal Sektion As String, Optional ByVal Key As String = vbNullString, Optional ByVal Value As String = vbNullString)
        Dim FileName As String

        FileName = Application.StartupPath & "\lang\langit.ini"

        WritePrivateProfileString(Sektion, Key, Value, FileName)

    End Sub

    ''' <summary>
    ''' Works like WriteINI but always targets lang\langen.ini. btnrename_Click uses it for the
    ''' Language_EN tab captions.
    ''' </summary>
    Private Sub WriteINIEN(ByVal Pfad As String, ByVal Sektion As String, Optional ByVal Key As String = vbNullString, Optional ByVal Value As String = vbNullString)
        Dim FileName As String

        FileName = Application.StartupPath & "\lang\langen.ini"

        WritePrivateProfileString(Sektion, Key, Value, FileName)

    End Sub

    ''' <summary>
    ''' Works like WriteINI but always targets lang\langsp.ini. btnrename_Click uses it for the
    ''' Language_SP tab captions.
    ''' </summary>
    Private Sub WriteINISP(ByVal Pfad As String, ByVal Sektion As String, Optional ByVal Key As String = vbNullString, Optional ByVal Value As String = vbNullString)
        Dim FileName As String

        FileName = Application.StartupPath & "\lang\langsp.ini"

        WritePrivateProfileString(Sektion, Key, Value, FileName)

    End Sub

    ''' <summary>
    ''' Works like WriteINI but always targets lang\langru.ini. btnrename_Click uses it for the
    ''' Language_RU tab captions.
    ''' </summary>
    Private Sub WriteINIRU(ByVal Pfad As String, ByVal Sektion As String, Optional ByVal Key As String = vbNullString, Optional ByVal Value As String = vbNullString)
        Dim FileName As String

        FileName = Application.StartupPath & "\lang\langru.ini"

        WritePrivateProfileString(Sektion, Key, Value, FileName)

    End Sub

    ''' <summary>
    ''' Reads one value from the file named in Pfad. Unlike the writers, it uses the path it is
    ''' given. A missing file, section or key yields DefaultValue. A value longer than 99 characters
    ''' comes back cut to 99, because the API keeps one of the 100 slots for the terminating null.
    ''' Every caption and setting on this form passes through here, so that limit applies to all of
    ''' them.
    ''' </summary>
    Private Function GetINI(ByVal Pfad As String, ByVal Sektion As String, ByVal Key As String, Optional ByVal DefaultValue As String = "") As String
        Dim Buffer As String
        Dim BufferLen As Integer
        ' The 100 spaces are only room for the API to write into; it overwrites them from the
        ' start.
        Buffer = Space(100)
        ' Buffer.Length is 100, which tells the API how much room it has. The return value is the
        ' number of characters actually written.
        BufferLen = GetPrivateProfileString(Sektion, Key, DefaultValue, Buffer, Buffer.Length, Pfad)
        ' Only the reported characters are kept, which drops the null and the leftover spaces.
        ' Example: Skin=Blue gives BufferLen 4 and the result "Blue". A missing key with default
        ' "" gives 0 and an empty string.
        GetINI = Strings.Left(Buffer, BufferLen)
    End Function



    ''' <summary>
    ''' Writes the form state to settings.ini in a fixed order: skin name, language code, the two
    ''' colours, then the border flag. It then closes the main form and restarts the application.
    ''' Each value is taken straight from the controls; nothing is validated before it is written.
    ''' </summary>
    Private Sub SaveConfig(ByVal Number As String)
        ' The save button stays greyed while the writes run, so a second click cannot start
        ' another save.
        btnsave.Enabled = False
        ' From here on, a failing statement is skipped and execution moves to the next one. A
        ' failed write leaves that key as it was, and the remaining keys are still written.
        On Error Resume Next
        ' Saves whatever text is in txtstyle, which is normally the last skin picked in listwall.
        ' If the user typed into the box, the typed text is saved instead.
        WriteINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", txtstyle.Text) 'Save Skinname
        ' The six language checks are separate Ifs. The checkbox handlers keep at most one box
        ' ticked, so at most one code is written. If none is ticked, Lang keeps its previous
        ' value. If several were ever ticked, the last in this order would win: en, de, fr, it,
        ' sp, ru.
        If checken.Checked = True Then
            'Language EN
            WriteINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "en")
        End If

        If checkde.Checked = True Then
            'Language DE
            WriteINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "de")
        End If

        If checkfr.Checked = True Then
            'Language FR
            WriteINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "fr")
        End If


        If checkit.Checked = True Then
            'Language IT
            WriteINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "it")
        End If

        If checksp.Checked = True Then
            'Language SP
            WriteINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "sp")
        End If

        If checkru.Checked = True Then
            'Language RU
            WriteINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "ru")
        End If


        'save Settings
        If chcreset.Checked = True Then


            ' The reset branch writes fixed colours as signed ARGB integers. This is the same form
            ' Color.ToArgb produces, and frmconfig_Load reads it back with Color.FromArgb.
            WriteINI(Application.StartupPath & "\settings.ini", "Color_Settings", "FAMOBC", "-1052689")
            WriteINI(Application.StartupPath & "\settings.ini", "Color_Settings", "BCC", "-10395295")
            ' This showborder value never survives. The checkborder block below runs on both
            ' branches and writes showborder again.
            WriteINI(Application.StartupPath & "\settings.ini", "Color_Settings", "showborder", "false")

        Else

            ' ToArgb returns a signed 32-bit ARGB integer, which becomes decimal text when passed
            ' as Value. For example, opaque white is 0xFFFFFFFF and is stored as -1.
            WriteINI(Application.StartupPath & "\settings.ini", "Color_Settings", "FAMOBC", piccolor.BackColor.ToArgb)
            WriteINI(Application.StartupPath & "\settings.ini", "Color_Settings", "BCC", piccolor2.BackColor.ToArgb)
        End If
        ' This block runs whether or not reset is ticked, so it decides the final showborder
        ' value. Ticking chcreset clears checkborder, so a reset saves false unless the user
        ' ticked the border box again afterwards.
        If checkborder.Checked = True Then

            WriteINI(Application.StartupPath & "\settings.ini", "Color_Settings", "showborder", "true")
        Else

            WriteINI(Application.StartupPath & "\settings.ini", "Color_Settings", "showborder", "false")

        End If


        btnsave.Enabled = True
        ' frmmain is the project's default instance of that form and is closed first.
        ' Application.Restart then shuts the application down and starts a new instance with the
        ' same command line.
        frmmain.Close()
        Application.Restart()

    End Sub
    ''' <summary>
    ''' Looks up the key named by Number in the Styles section and shows its value in txtnrskin. A
    ''' skin name with no Styles entry leaves the box empty. txtstyle_TextChanged calls this on
    ''' every change to the skin name, including changes made by code.
    ''' </summary>
    Private Sub LoadValues(ByVal Number As String)

        txtnrskin.Text = GetINI(Application.StartupPath & "\settings.ini", "Styles", Number, "") 'GetINI Function For Ini Reading

    End Sub

    ''' <summary>
    ''' Translates the form first, then restores the saved settings. The code in Lang_Setting picks
    ''' one of six language files. Each block below re-reads the code and runs only on an exact
    ''' match, so an empty or unknown code keeps the designer captions and ticks no language box.
    ''' Inside a block, a key missing from the language file sets that caption to an empty string.
    ''' The blocks list the same controls and keys in the same order, so a new caption must be added
    ''' to all six.
    ''' </summary>
    Private Sub frmconfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failing statement, such as a read from a missing file, is skipped instead of
        ' stopping the load halfway.
        On Error Resume Next
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "de" Then
            Me.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "FRMCONFI", "")

            tabtheme.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "confitabtheme", "")
            tablang.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "confitablang", "")
            tabinterface.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "confitabinterf", "")


            ' The theme label is the translated text, then a space, then the current skin from
            ' settings.ini. Example: lbltheme=Design with Skin=Blue shows "Design Blue".
            lbltheme.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lbltheme", "") & " " & GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "")
            lblthemetxt.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lblthemetxt", "")

            btnsave.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "btnsave", "")
            btnclose.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "btnclose", "")
            group0.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "group0", "")
            lbllang.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lbllang", "")
            groupbox.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "group", "")
            groupinterface.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "groupinterface", "")
            llbackcolor.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "llabelbbc", "")
            llcaptioncolor.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "llabelbcc", "")
            checkborder.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "checkborder", "")
            chcreset.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "chcreset", "")
            ' Ticking this box raises checkde_CheckedChanged, which clears the other five boxes.
            ' The group then shows the saved language.
            checkde.Checked = True

            ' txttab1 to txttab7 are filled with the current tab captions. btnrename_Click later
            ' writes the edited values back under the same TAB keys.
            txttab1.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB1", "")
            txttab2.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB2", "")
            txttab3.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB3", "")
            txttab4.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB4", "")
            txttab5.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB5", "")
            txttab6.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB6", "")
            txttab7.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB7", "")
            tabconfi.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "tabconfig", "")
            grouptabs.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "grouptabs", "")
            lbltabs.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lbltabs", "")
            btnrename.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "btnrename", "")
            ltab1.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "ltab1", "")
            ltab2.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "ltab2", "")
            ltab3.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "ltab3", "")
            ltab4.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "ltab4", "")
            ltab5.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "ltab5", "")
            ltab6.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "ltab6", "")
            ltab7.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "ltab7", "")
            btnmytheme.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "btnmytheme", "")

        End If

        ' The French block uses the same keys and controls as the German one, read from section
        ' Language_FR of langfr.ini.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "fr" Then
            Me.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "FRMCONFI", "")

            tabtheme.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "confitabtheme", "")
            tablang.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "confitablang", "")
            tabinterface.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "confitabinterf", "")

            lbltheme.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lbltheme", "") & " " & GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "")
            lblthemetxt.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lblthemetxt", "")

            btnsave.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "btnsave", "")
            btnclose.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "btnclose", "")
            group0.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "group0", "")
            lbllang.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lbllang", "")
            groupbox.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "group", "")
            groupinterface.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "groupinterface", "")
            llbackcolor.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "llabelbbc", "")
            llcaptioncolor.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "llabelbcc", "")
            checkborder.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "checkborder", "")
            chcreset.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "chcreset", "")
            ' Ticking this box clears the other language boxes through checkfr_CheckedChanged.
            checkfr.Checked = True

            txttab1.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB1", "")
            txttab2.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB2", "")
            txttab3.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB3", "")
            txttab4.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB4", "")
            txttab5.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB5", "")
            txttab6.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB6", "")
            txttab7.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB7", "")
            tabconfi.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "tabconfig", "")
            grouptabs.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "grouptabs", "")
            lbltabs.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lbltabs", "")
            btnrename.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "btnrename", "")
            ltab1.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "ltab1", "")
            ltab2.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "ltab2", "")
            ltab3.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "ltab3", "")
            ltab4.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "ltab4", "")
            ltab5.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "ltab5", "")
            ltab6.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "ltab6", "")
            ltab7.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "ltab7", "")
            btnmytheme.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "btnmytheme", "")

        End If

        ' The Italian block uses the same keys, read from section Language_IT of langit.ini.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "it" Then
            Me.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "FRMCONFI", "")

            tabtheme.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "confitabtheme", "")
            tablang.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "confitablang", "")
            tabinterface.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "confitabinterf", "")


            lbltheme.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lbltheme", "") & " " & GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "")
            lblthemetxt.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lblthemetxt", "")

            btnsave.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "btnsave", "")
            btnclose.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "btnclose", "")
            group0.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "group0", "")
            lbllang.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lbllang", "")
            groupbox.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "group", "")
            groupinterface.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "groupinterface", "")
            llbackcolor.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "llabelbbc", "")
            llcaptioncolor.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "llabelbcc", "")
            checkborder.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "checkborder", "")
            chcreset.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "chcreset", "")
            checkit.Checked = True

            txttab1.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB1", "")
            txttab2.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB2", "")
            txttab3.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB3", "")
            txttab4.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB4", "")
            txttab5.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB5", "")
            txttab6.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB6", "")
            txttab7.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB7", "")
            tabconfi.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "tabconfig", "")
            grouptabs.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "grouptabs", "")
            lbltabs.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lbltabs", "")
            btnrename.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "btnrename", "")
            ltab1.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "ltab1", "")
            ltab2.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "ltab2", "")
            ltab3.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "ltab3", "")
            ltab4.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "ltab4", "")
            ltab5.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "ltab5", "")
            ltab6.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "ltab6", "")
            ltab7.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "ltab7", "")
            btnmytheme.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "btnmytheme", "")
        End If
        ' The English block uses the same keys, read from section Language_EN of langen.ini.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "en" Then
            Me.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "FRMCONFI", "")

            tabtheme.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "confitabtheme", "")
            tablang.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "confitablang", "")
            tabinterface.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "confitabinterf", "")

            lbltheme.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lbltheme", "") & " " & GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "")
            lblthemetxt.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lblthemetxt", "")

            btnsave.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "btnsave", "")
            btnclose.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "btnclose", "")
            group0.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "group0", "")
            lbllang.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lbllang", "")
            groupbox.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "group", "")
            groupinterface.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "groupinterface", "")
            llbackcolor.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "llabelbbc", "")
            llcaptioncolor.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "llabelbcc", "")
            checkborder.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "checkborder", "")
            chcreset.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "chcreset", "")
            checken.Checked = True

            txttab1.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB1", "")
            txttab2.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB2", "")
            txttab3.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB3", "")
            txttab4.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB4", "")
            txttab5.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB5", "")
            txttab6.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB6", "")
            txttab7.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB7", "")
            tabconfi.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "tabconfig", "")
            grouptabs.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "grouptabs", "")
            lbltabs.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lbltabs", "")
            btnrename.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "btnrename", "")
            ltab1.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "ltab1", "")
            ltab2.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "ltab2", "")
            ltab3.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "ltab3", "")
            ltab4.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "ltab4", "")
            ltab5.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "ltab5", "")
            ltab6.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "ltab6", "")
            ltab7.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "ltab7", "")
            btnmytheme.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "btnmytheme", "")
        End If

        ' The Spanish block uses the same keys, read from section Language_SP of langsp.ini. The
        ' saved code for it is "sp".
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "sp" Then
            Me.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "FRMCONFI", "")

            tabtheme.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "confitabtheme", "")
            tablang.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "confitablang", "")
            tabinterface.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "confitabinterf", "")

            lbltheme.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lbltheme", "") & " " & GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "")
            lblthemetxt.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lblthemetxt", "")

            btnsave.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "btnsave", "")
            btnclose.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "btnclose", "")
            group0.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "group0", "")
            lbllang.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lbllang", "")
            groupbox.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "group", "")
            groupinterface.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "groupinterface", "")
            llbackcolor.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "llabelbbc", "")
            llcaptioncolor.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "llabelbcc", "")
            checkborder.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "checkborder", "")
            chcreset.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "chcreset", "")
            checksp.Checked = True

            txttab1.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB1", "")
            txttab2.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB2", "")
            txttab3.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB3", "")
            txttab4.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB4", "")
            txttab5.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB5", "")
            txttab6.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB6", "")
            txttab7.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB7", "")
            tabconfi.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "tabconfig", "")
            grouptabs.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "grouptabs", "")
            lbltabs.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lbltabs", "")
            btnrename.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "btnrename", "")
            ltab1.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "ltab1", "")
            ltab2.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "ltab2", "")
            ltab3.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "ltab3", "")
            ltab4.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "ltab4", "")
            ltab5.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "ltab5", "")
            ltab6.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "ltab6", "")
            ltab7.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "ltab7", "")
            btnmytheme.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "btnmytheme", "")
        End If

        ' The Russian block uses the same keys, read from section Language_RU of langru.ini.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "ru" Then
            Me.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "FRMCONFI", "")

            tabtheme.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "confitabtheme", "")
            tablang.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "confitablang", "")
            tabinterface.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "confitabinterf", "")

            lbltheme.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lbltheme", "") & " " & GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "")
            lblthemetxt.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lblthemetxt", "")

            btnsave.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "btnsave", "")
            btnclose.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "btnclose", "")
            group0.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "group0", "")
            lbllang.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lbllang", "")
            groupbox.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "group", "")
            groupinterface.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "groupinterface", "")
            llbackcolor.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "llabelbbc", "")
            llcaptioncolor.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "llabelbcc", "")
            checkborder.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "checkborder", "")
            chcreset.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "chcreset", "")
            checkru.Checked = True

            txttab1.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB1", "")
            txttab2.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB2", "")
            txttab3.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB3", "")
            txttab4.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB4", "")
            txttab5.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB5", "")
            txttab6.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB6", "")
            txttab7.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB7", "")
            tabconfi.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "tabconfig", "")
            grouptabs.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "grouptabs", "")
            lbltabs.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lbltabs", "")
            btnrename.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "btnrename", "")
            ltab1.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "ltab1", "")
            ltab2.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "ltab2", "")
            ltab3.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "ltab3", "")
            ltab4.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "ltab4", "")
            ltab5.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "ltab5", "")
            ltab6.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "ltab6", "")
            ltab7.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "ltab7", "")
            btnmytheme.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "btnmytheme", "")
        End If


        'ini config loading
        On Error Resume Next
        Dim tempconf As Long
        Dim tempconf2 As Long
        Dim configuration As String = Application.StartupPath & "\settings.ini"
        Dim configtext As String
        Dim configarray() As String
        ' Preallocates the buffer for the list of key names that the API call fills.
        configtext = Space(8192)
        ' A Nothing key makes the API return every key name in Styles. Each name ends in a null,
        ' and an extra null follows the last one. The 8192-character buffer caps the list, and a
        ' longer list comes back cut short. A result of zero means the section is empty or
        ' missing, and listwall stays empty.
        tempconf2 = GetPrivateProfileString("Styles", Nothing, Nothing, configtext, Len(configtext), configuration)
        If tempconf2 <> 0 Then
            ' Example: keys Blue and Red fill the buffer as Blue, null, Red, null, null, then the
            ' unused spaces. Split gives "Blue", "Red", "" and a run of spaces, so UBound is 3.
            configarray = Split(configtext, Chr(0))
            ' Stopping at UBound - 2 skips the empty piece between the two final nulls and the
            ' trailing spaces. With the example above, the loop runs for 0 and 1 and adds only the
            ' two names.
            For tempconf = 0 To UBound(configarray) - 2 Step 1
                listwall.Items.Add(configarray(tempconf))
            Next
        End If
        ' Assigning txtstyle raises txtstyle_TextChanged, which fills txtnrskin from Styles just
        ' as picking a skin would.
        txtstyle.Text = GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "") 'Load Skin
        ' The stored text is converted to Integer for FromArgb. If the key is missing, the empty
        ' string fails to convert. The statement is then skipped under On Error Resume Next, and
        ' the swatch keeps its designer colour.
        piccolor.BackColor = System.Drawing.Color.FromArgb(GetINI(Application.StartupPath & "\settings.ini", "Color_Settings", "FAMOBC", ""))
        piccolor2.BackColor = System.Drawing.Color.FromArgb(GetINI(Application.StartupPath & "\settings.ini", "Color_Settings", "BCC", ""))
        ' Only the exact text "true" ticks the border box; a missing key or any other value leaves
        ' it unticked.
        If GetINI(Application.StartupPath & "\settings.ini", "Color_Settings", "showborder", "") = "true" Then
            Me.checkborder.Checked = True
        Else
            Me.checkborder.Checked = False
        End If

        ' The interface group, which holds the colour and border controls, is enabled only when
        ' Specials/btnmoreon is exactly "true". Otherwise those controls are shown greyed out.
        If GetINI(Application.StartupPath & "\settings.ini", "Specials", "btnmoreon", "") = "true" Then
            Me.groupinterface.Enabled = True
        Else
            Me.groupinterface.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Closes the window without writing anything, so any unsaved choices are lost.
    ''' </summary>
    Private Sub btnclose_Click(ByVal Sender As Object, ByVal e As EventArgs) Handles btnclose.Click
        Close()
    End Sub

    ''' <summary>
    ''' This fires when the user types and also when listwall_SelectedIndexChanged or frmconfig_Load
    ''' sets the text, so txtnrskin follows every change. The latest text is also copied into Tag.
    ''' </summary>
    Private Sub txtstyle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtstyle.TextChanged
        LoadValues(txtstyle.Text) 'Load Values in Text
        txtstyle.Tag = txtstyle.Text
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        ' SaveConfig also closes the main form and restarts the application, so nothing after this
        ' call runs in the current session.
        SaveConfig(txtstyle.Text) 'Save Config in Ini
    End Sub

    ''' <summary>
    ''' Copies the picked skin name into txtstyle, which leads on to LoadValues. The My Theme button
    ''' shows only while the entry with exactly that text is selected.
    ''' </summary>
    Private Sub listwall_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listwall.SelectedIndexChanged
        txtstyle.Text = listwall.Text
        If listwall.SelectedItem.ToString = "My Theme" Then
            btnmytheme.Visible = True
        Else
            btnmytheme.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Together with the other five language handlers, this makes the checkboxes act like radio
    ''' buttons: ticking one clears the rest. Clearing a box raises that box's handler, but the
    ''' handler does nothing for an unticked box, so the handlers do not loop. Unticking a box never
    ''' ticks another, so no box may end up ticked. In that case SaveConfig leaves Lang as it was.
    ''' </summary>
    Private Sub checkde_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkde.CheckedChanged
        If checkde.Checked = True Then
            Me.checken.Checked = False
            Me.checkfr.Checked = False
            Me.checkit.Checked = False
            Me.checksp.Checked = False
            Me.checkru.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule as checkde_CheckedChanged: ticking English clears the other five
    ''' boxes.
    ''' </summary>
    Private Sub checken_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checken.CheckedChanged
        If checken.Checked = True Then
            Me.checkde.Checked = False
            Me.checkfr.Checked = False
            Me.checkit.Checked = False
            Me.checksp.Checked = False
            Me.checkru.Checked = False
        End If
    End Sub

    Private Sub llbackcolor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbackcolor.LinkClicked
        ' One ColorDialog serves both swatches, so it opens on whichever colour was last chosen
        ' for either. Cancel keeps the swatch's own colour.
        If color.ShowDialog() = DialogResult.OK Then piccolor.BackColor = color.Color
    End Sub

    ''' <summary>
    ''' Uses the same shared colour dialog as the background link, here for the caption-colour
    ''' swatch. Cancel keeps the current colour.
    ''' </summary>
    Private Sub llcaptioncolor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llcaptioncolor.LinkClicked
        If color.ShowDialog() = DialogResult.OK Then piccolor2.BackColor = color.Color
    End Sub

    Private Sub checkborder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkborder.CheckedChanged

    End Sub

    ''' <summary>
    ''' Applies the same rule as checkde_CheckedChanged: ticking French clears the other five boxes.
    ''' </summary>
    Private Sub checkfr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkfr.CheckedChanged
        If checkfr.Checked = True Then
            Me.checken.Checked = False
            Me.checkde.Checked = False
            Me.checkit.Checked = False
            Me.checksp.Checked = False
            Me.checkru.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule as checkde_CheckedChanged: ticking Italian clears the other five
    ''' boxes.
    ''' </summary>
    Private Sub checkit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkit.CheckedChanged
        If checkit.Checked = True Then
            Me.checken.Checked = False
            Me.checkde.Checked = False
            Me.checkfr.Checked = False
            Me.checksp.Checked = False
            Me.checkru.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the form with a diagonal gradient from white at the top-left to LightSteelBlue at the
    ''' bottom-right. The rectangle uses the form's outer Width and Height. A new brush is made on
    ''' every paint and disposed right after filling.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim rect As New Rectangle(0, 0, Width, Height)
        Dim lgb As New System.Drawing.Drawing2D.LinearGradientBrush(rect, System.Drawing.Color.White, System.Drawing.Color.LightSteelBlue, System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal)
        e.Graphics.FillRectangle(lgb, rect)
        lgb.Dispose()
    End Sub

    ''' <summary>
    ''' Any change to the reset box, ticking or unticking, clears the border box. SaveConfig then
    ''' writes showborder=false unless the user ticks the border box again.
    ''' </summary>
    Private Sub chcreset_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chcreset.CheckedChanged
        checkborder.Checked = False
    End Sub

    ''' <summary>
    ''' Writes the seven edited tab captions into the language file chosen by the saved Lang code,
    ''' not by the language boxes ticked now. It then reads them back and applies them to the main
    ''' form's tabs. An empty or unknown code writes nothing and changes no tab. A language picked
    ''' but not yet saved therefore receives nothing.
    ''' </summary>
    Private Sub btnrename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrename.Click
        On Error Resume Next
        ' The save button is disabled only while the captions are written, so a save cannot
        ' restart the application in the middle.
        btnsave.Enabled = False
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "de" Then

            ' Each caption goes under key TABn, the same keys frmconfig_Load reads into txttab1 to
            ' txttab7. An empty text box stores an empty value; it does not delete the key.
            WriteINIDE(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB1", txttab1.Text) 'Save Tabtexts
            WriteINIDE(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB2", txttab2.Text)
            WriteINIDE(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB3", txttab3.Text)
            WriteINIDE(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB4", txttab4.Text)
            WriteINIDE(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB5", txttab5.Text)
            WriteINIDE(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB6", txttab6.Text)
            WriteINIDE(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB7", txttab7.Text)
        End If
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "fr" Then

            WriteINIFR(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB1", txttab1.Text) 'Save Tabtexts
            WriteINIFR(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB2", txttab2.Text)
            WriteINIFR(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB3", txttab3.Text)
            WriteINIFR(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB4", txttab4.Text)
            WriteINIFR(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB5", txttab5.Text)
            WriteINIFR(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB6", txttab6.Text)
            WriteINIFR(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB7", txttab7.Text)
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "it" Then

            WriteINIIT(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB1", txttab1.Text) 'Save Tabtexts
            WriteINIIT(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB2", txttab2.Text)
            WriteINIIT(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB3", txttab3.Text)
            WriteINIIT(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB4", txttab4.Text)
            WriteINIIT(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB5", txttab5.Text)
            WriteINIIT(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB6", txttab6.Text)
            WriteINIIT(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB7", txttab7.Text)
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "en" Then

            WriteINIEN(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB1", txttab1.Text) 'Save Tabtexts
            WriteINIEN(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB2", txttab2.Text)
            WriteINIEN(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB3", txttab3.Text)
            WriteINIEN(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB4", txttab4.Text)
            WriteINIEN(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB5", txttab5.Text)
            WriteINIEN(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB6", txttab6.Text)
            WriteINIEN(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB7", txttab7.Text)
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "sp" Then

            WriteINISP(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB1", txttab1.Text) 'Save Tabtexts
            WriteINISP(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB2", txttab2.Text)
            WriteINISP(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB3", txttab3.Text)
            WriteINISP(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB4", txttab4.Text)
            WriteINISP(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB5", txttab5.Text)
            WriteINISP(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB6", txttab6.Text)
            WriteINISP(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB7", txttab7.Text)
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "ru" Then

            WriteINIRU(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB1", txttab1.Text) 'Save Tabtexts
            WriteINIRU(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB2", txttab2.Text)
            WriteINIRU(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB3", txttab3.Text)
            WriteINIRU(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB4", txttab4.Text)
            WriteINIRU(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB5", txttab5.Text)
            WriteINIRU(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB6", txttab6.Text)
            WriteINIRU(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB7", txttab7.Text)
        End If


        btnsave.Enabled = True

        'Rename Tab
        Dim x As frmmain = frmmain
        ' The captions are read back through GetINI, so one longer than 99 characters reaches the
        ' tab cut to 99. Any failing assignment to the main form is skipped.
        On Error Resume Next
        ' TAB1 to TAB7 map, in order, to the main form's Internet, Work, Learn, Play, Settings,
        ' Favorites and Help tabs.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "de" Then


            x.Internet.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB1", "")
            x.Work.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB2", "")
            x.Learn.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB3", "")
            x.Play.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB4", "")
            x.Settings.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB5", "")
            x.Favorites.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB6", "")
            x.Help.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB7", "")

        End If

        ' Same mapping, read from Language_FR in langfr.ini.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "fr" Then

            x.Internet.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB1", "")
            x.Work.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB2", "")
            x.Learn.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB3", "")
            x.Play.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB4", "")
            x.Settings.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB5", "")
            x.Favorites.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB6", "")
            x.Help.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB7", "")

        End If
        ' Same mapping, read from Language_IT in langit.ini.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "it" Then

            x.Internet.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB1", "")
            x.Work.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB2", "")
            x.Learn.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB3", "")
            x.Play.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB4", "")
            x.Settings.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB5", "")
            x.Favorites.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB6", "")
            x.Help.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB7", "")


        End If

        ' Same mapping, read from Language_EN in langen.ini.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "en" Then

            x.Internet.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB1", "")
            x.Work.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB2", "")
            x.Learn.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB3", "")
            x.Play.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB4", "")
            x.Settings.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB5", "")
            x.Favorites.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB6", "")
            x.Help.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB7", "")

        End If

        ' Same mapping, read from Language_SP in langsp.ini.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "sp" Then

            x.Internet.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB1", "")
            x.Work.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB2", "")
            x.Learn.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB3", "")
            x.Play.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB4", "")
            x.Settings.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB5", "")
            x.Favorites.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB6", "")
            x.Help.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB7", "")

        End If

        ' Same mapping, read from Language_RU in langru.ini.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "ru" Then

            x.Internet.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB1", "")
            x.Work.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB2", "")
            x.Learn.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB3", "")
            x.Play.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB4", "")
            x.Settings.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB5", "")
            x.Favorites.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB6", "")
            x.Help.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB7", "")

        End If
        ' This drops only the local reference; the main form itself stays open with its new
        ' captions.
        x = Nothing
    End Sub

    Private Sub btnmytheme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmytheme.Click
        ' Shows the project's default mytheme form modelessly, so this settings window stays
        ' usable beside it.
        mytheme.Show()
    End Sub

    ''' <summary>
    ''' Applies the same rule as checkde_CheckedChanged: ticking Spanish clears the other five
    ''' boxes.
    ''' </summary>
    Private Sub checksp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checksp.CheckedChanged
        If checksp.Checked = True Then
            Me.checkde.Checked = False
            Me.checken.Checked = False
            Me.checkfr.Checked = False
            Me.checkit.Checked = False
            Me.checkru.Checked = False

        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule as checkde_CheckedChanged: ticking Russian clears the other five
    ''' boxes.
    ''' </summary>
    Private Sub checkru_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkru.CheckedChanged
        If checkru.Checked = True Then
            Me.checkde.Checked = False
            Me.checken.Checked = False
            Me.checkfr.Checked = False
            Me.checkit.Checked = False
            Me.checksp.Checked = False

        End If
    End Sub
End Class
