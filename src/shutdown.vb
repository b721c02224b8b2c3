''' <summary>
''' Shows a localized dialog of power and session choices and carries each one out on click. On
''' load, it reads a language code from settings.ini next to the executable. For a known code it
''' fills the button and label captions from the matching file under the lang folder, using GetINI
''' and the Win32 profile-string API, and then re-parents both labels onto PictureBox1 so they draw
''' over its image. Each button pairs a MouseHover handler, which darkens the text and swaps in a
''' blue image, with a MouseLeave handler that restores the idle look, so each pair must be edited
''' together.
''' </summary>
Public Class shutdown
    ''' <summary>
    ''' ANSI profile reader from kernel32: it copies the value of a key in an INI section into the
    ''' caller's preallocated string buffer and returns the count of characters written, not
    ''' counting the terminating null.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias _
    "GetPrivateProfileStringA" (ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, ByVal lpDefault As String, _
    ByVal lpReturnedString As String, ByVal nSize As Integer, _
    ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileSection Lib "kernel32" Alias _
    "GetPrivateProfileSectionA" (ByVal lpAppName As String, _
    ByVal lpReturnedString As String, ByVal nSize As Long, _
    ByVal lpFileName As String) As Long
    ''' <summary>
    ''' Returns the value of Key in Sektion of the INI file at Pfad, or DefaultValue when the file,
    ''' section or key is missing; every caller passes Application.StartupPath plus a file name.
    ''' </summary>
    Private Function GetINI(ByVal Pfad As String, ByVal Sektion As String, _
ByVal Key As String, Optional ByVal DefaultValue As String = "") As String
        Dim sTmp As String
        Dim sReturn As String
        Dim iRet As Integer
        ' The API writes into this buffer in place, so it must already be filled to its length;
        ' with 100 spaces, any longer value is cut to at most 99 characters, leaving room for the
        ' null.
        sTmp = Space$(100)
        iRet = GetPrivateProfileString(Sektion, Key, DefaultValue,
        sTmp, sTmp.Length, Pfad)
        ' Keeping only the first iRet characters drops the null and the leftover padding: a value
        ' "de" gives iRet = 2 and returns "de", while a missing key with default "" gives iRet = 0
        ' and returns "".
        sReturn = Strings.Left(sTmp, iRet)
        Return sReturn
    End Function

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub shutdown_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each block rereads the Lang key and compares it with one code; at most one matches, so
        ' at most one language file is applied. The code "fr", for example, selects
        ' lang\langfr.ini with section Language_FR. For an empty or unknown code no block runs and
        ' the designer captions stay. A key missing from the chosen language file sets that
        ' control's text to "".
        If GetINI(Application.StartupPath + "\settings.ini", "Lang_Setting", "Lang", "") = "de" Then
            btntasks.Text = GetINI(Application.StartupPath + "\lang\langde.ini", "Language_DE", "shuttask", "")
            btnrestart.Text = GetINI(Application.StartupPath + "\lang\langde.ini", "Language_DE", "shutrestart", "")
            btnstandby.Text = GetINI(Application.StartupPath + "\lang\langde.ini", "Language_DE", "shutdownstby", "")
            btnshutexit.Text = GetINI(Application.StartupPath + "\lang\langde.ini", "Language_DE", "shutexit", "")
            Label1.Text = GetINI(Application.StartupPath + "\lang\langde.ini", "Language_DE", "shutask", "")
            Label2.Text = GetINI(Application.StartupPath + "\lang\langde.ini", "Language_DE", "shutchancel", "")
        End If
        If GetINI(Application.StartupPath + "\settings.ini", "Lang_Setting", "Lang", "") = "fr" Then
            btntasks.Text = GetINI(Application.StartupPath + "\lang\langfr.ini", "Language_FR", "shuttask", "")
            btnrestart.Text = GetINI(Application.StartupPath + "\lang\langfr.ini", "Language_FR", "shutrestart", "")
            btnstandby.Text = GetINI(Application.StartupPath + "\lang\langfr.ini", "Language_FR", "shutdownstby", "")
            btnshutexit.Text = GetINI(Application.StartupPath + "\lang\langfr.ini", "Language_FR", "shutexit", "")
            Label1.Text = GetINI(Application.StartupPath + "\lang\langfr.ini", "Language_FR", "shutask", "")
            Label2.Text = GetINI(Application.StartupPath + "\lang\langfr.ini", "Language_FR", "shutchancel", "")
        End If
        If GetINI(Application.StartupPath + "\settings.ini", "Lang_Setting", "Lang", "") = "it" Then
            btntasks.Text = GetINI(Application.StartupPath + "\lang\langit.ini", "Language_IT", "shuttask", "")
            btnrestart.Text = GetINI(Application.StartupPath + "\lang\langit.ini", "Language_IT", "shutrestart", "")
            btnstandby.Text = GetINI(Application.StartupPath + "\lang\langit.ini", "Language_IT", "shutdownstby", "")
            btnshutexit.Text = GetINI(Application.StartupPath + "\lang\langit.ini", "Language_IT", "shutexit", "")
            Label1.Text = GetINI(Application.StartupPath + "\lang\langit.ini", "Language_IT", "shutask", "")
            Label2.Text = GetINI(Application.StartupPath + "\lang\langit.ini", "Language_IT", "shutchancel", "")
        End If
        If GetINI(Application.StartupPath + "\settings.ini", "Lang_Setting", "Lang", "") = "en" Then
            btntasks.Text = GetINI(Application.StartupPath + "\lang\langen.ini", "Language_EN", "shuttask", "")
            btnrestart.Text = GetINI(Application.StartupPath + "\lang\langen.ini", "Language_EN", "shutrestart", "")
            btnstandby.Text = GetINI(Application.StartupPath + "\lang\langen.ini", "Language_EN", "shutdownstby", "")
            btnshutexit.Text = GetINI(Application.StartupPath + "\lang\langen.ini", "Language_EN", "shutexit", "")
            Label1.Text = GetINI(Application.StartupPath + "\lang\langen.ini", "Language_EN", "shutask", "")
            Label2.Text = GetINI(Application.StartupPath + "\lang\langen.ini", "Language_EN", "shutchancel", "")
        End If
        If GetINI(Application.StartupPath + "\settings.ini", "Lang_Setting", "Lang", "") = "sp" Then
            btntasks.Text = GetINI(Application.StartupPath + "\lang\langsp.ini", "Language_SP", "shuttask", "")
            btnrestart.Text = GetINI(Application.StartupPath + "\lang\langsp.ini", "Language_SP", "shutrestart", "")
            btnstandby.Text = GetINI(Application.StartupPath + "\lang\langsp.ini", "Language_SP", "shutdownstby", "")
            btnshutexit.Text = GetINI(Application.StartupPath + "\lang\langsp.ini", "Language_SP", "shutexit", "")
            Label1.Text = GetINI(Application.StartupPath + "\lang\langsp.ini", "Language_SP", "shutask", "")
            Label2.Text = GetINI(Application.StartupPath + "\lang\langsp.ini", "Language_SP", "shutchancel", "")
        End If
        If GetINI(Application.StartupPath + "\settings.ini", "Lang_Setting", "Lang", "") = "ru" Then
            btntasks.Text = GetINI(Application.StartupPath + "\lang\langru.ini", "Language_RU", "shuttask", "")
            btnrestart.Text = GetINI(Application.StartupPath + "\lang\langru.ini", "Language_RU", "shutrestart", "")
            btnstandby.Text = GetINI(Application.StartupPath + "\lang\langru.ini", "Language_RU", "shutdownstby", "")
            btnshutexit.Text = GetINI(Application.StartupPath + "\lang\langru.ini", "Language_RU", "shutexit", "")
            Label1.Text = GetINI(Application.StartupPath + "\lang\langru.ini", "Language_RU", "shutask", "")
            Label2.Text = GetINI(Application.StartupPath + "\lang\langru.ini", "Language_RU", "shutchancel", "")
        End If
        ' A Transparent BackColor on a WinForms label shows its parent's background, so making
        ' PictureBox1 the parent lets each label show the picture underneath; the label's existing
        ' Location is then measured from PictureBox1's corner rather than the form's.
        Label1.Parent = PictureBox1
        Label1.BackColor = Color.Transparent
        Label2.Parent = PictureBox1
        Label2.BackColor = Color.Transparent
    End Sub


    ''' <summary>
    ''' Closes only this form, while the rest of the application keeps running, unlike btnshutexit.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' MouseHover fires once the pointer rests over the label, not on entry; MouseLeave below sets
    ''' White back as the idle color.
    ''' </summary>
    Private Sub Label2_MouseHover(sender As Object, e As EventArgs) Handles Label2.MouseHover
        Label2.ForeColor = Color.Black
        Label2.Cursor = Cursors.Hand
    End Sub

    Private Sub Label2_MouseLeave(sender As Object, e As EventArgs) Handles Label2.MouseLeave
        Label2.ForeColor = Color.White
        Label2.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Ends the whole application, closing its forms and message loops, not just this dialog.
    ''' </summary>
    Private Sub btnshutexit_Click(sender As Object, e As EventArgs) Handles btnshutexit.Click
        Application.Exit()
    End Sub

    Private Sub btnshutexit_MouseHover(sender As Object, e As EventArgs) Handles btnshutexit.MouseHover
        btnshutexit.ForeColor = Color.Black
        btnshutexit.Image = My.Resources.shutdownblue
        btnshutexit.Cursor = Cursors.Hand
    End Sub

    Private Sub btnshutexit_MouseLeave(sender As Object, e As EventArgs) Handles btnshutexit.MouseLeave
        btnshutexit.ForeColor = Color.DimGray
        btnshutexit.Image = My.Resources.shutdownbtn
        btnshutexit.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shuts this application down and starts a new instance of it; the computer itself is not
    ''' restarted.
    ''' </summary>
    Private Sub btnrestart_Click(sender As Object, e As EventArgs) Handles btnrestart.Click
        Application.Restart()
    End Sub

    Private Sub btnrestart_MouseHover(sender As Object, e As EventArgs) Handles btnrestart.MouseHover
        btnrestart.ForeColor = Color.Black
        btnrestart.Image = My.Resources.restartblue
        btnrestart.Cursor = Cursors.Hand
    End Sub

    Private Sub btnrestart_MouseLeave(sender As Object, e As EventArgs) Handles btnrestart.MouseLeave
        btnrestart.ForeColor = Color.DimGray
        btnrestart.Image = My.Resources.restartbtn
        btnrestart.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Requests suspend rather than hibernate, without forcing it and with wake events disabled;
    ''' the Boolean result of the call is not checked.
    ''' </summary>
    Private Sub btnstandby_Click(sender As Object, e As EventArgs) Handles btnstandby.Click
        Application.SetSuspendState(PowerState.Suspend, False, True)
    End Sub

    Private Sub btnstandby_MouseHover(sender As Object, e As EventArgs) Handles btnstandby.MouseHover
        btnstandby.ForeColor = Color.Black
        btnstandby.Image = My.Resources.standbyblue
        btnstandby.Cursor = Cursors.Hand
    End Sub

    Private Sub btnstandby_MouseLeave(sender As Object, e As EventArgs) Handles btnstandby.MouseLeave
        btnstandby.ForeColor = Color.DimGray
        btnstandby.Image = My.Resources.standbybtn
        btnstandby.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Starts Task Manager from a fixed path, so this relies on Windows being installed under
    ''' C:\Windows.
    ''' </summary>
    Private Sub btntasks_Click(sender As Object, e As EventArgs) Handles btntasks.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\taskmgr.exe")
    End Sub

    ''' <summary>
    ''' Same hover and leave pair as the other buttons: hover shows taskmanblue, and leave restores
    ''' taskmanbtn with DimGray text.
    ''' </summary>
    Private Sub btntasks_MouseHover(sender As Object, e As EventArgs) Handles btntasks.MouseHover
        btntasks.ForeColor = Color.Black
        btntasks.Image = My.Resources.taskmanblue
        btntasks.Cursor = Cursors.Hand
    End Sub

    Private Sub btntasks_MouseLeave(sender As Object, e As EventArgs) Handles btntasks.MouseLeave
        btntasks.ForeColor = Color.DimGray
        btntasks.Image = My.Resources.taskmanbtn
        btntasks.Cursor = Cursors.Default
    End Sub
End Class
