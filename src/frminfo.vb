' Shows an info dialog whose captions come from a per-language INI file, whose system lines come
' from the environment and the registry, and whose background is a painted gradient. On load,
' frminfo_Load reads the chosen language code from settings.ini through GetINI and fills the
' captions from the matching lang file. It then writes the platform, CPU speed and user lines, and
' finally reparents the controls and clears their backgrounds so OnPaint's gradient shows through
' them. GetINI wraps the Win32 profile API through the Declare statements, and GetCPUSpeed reads
' the first processor's registry entry. Closing the dialog and clicking the link are the only user
' actions.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D


Public Class frminfo

    ''' <summary>
    ''' ANSI entry point; VB marshals the ByVal String lpReturnedString as a writable buffer, so the
    ''' caller must pass a string already sized to at least nSize characters.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileSection Lib "kernel32" Alias "GetPrivateProfileSectionA" (ByVal lpAppName As String, ByVal lpReturnedString As String, ByVal nSize As Long, ByVal lpFileName As String) As Long

    ''' <summary>
    ''' Returns the value of Key in section Sektion of the INI file at Pfad, or DefaultValue when
    ''' the file, section or key is absent.
    ''' </summary>
    Private Function GetINI(ByVal Pfad As String, ByVal Sektion As String, ByVal Key As String, Optional ByVal DefaultValue As String = "") As String
        Dim C_Value As Integer
        Dim Puffer As String
        ' The 100-space buffer caps a read at 99 characters, because the API always reserves one
        ' slot for the terminating null.
        Puffer = Space(100)
        C_Value = GetPrivateProfileString(Sektion, Key, DefaultValue, Puffer, Puffer.Length, Pfad)
        ' C_Value is the number of characters copied, so Left keeps only those and drops the null
        ' and the space padding; a stored "de" gives C_Value 2 and returns "de".
        GetINI = Microsoft.VisualBasic.Left(Puffer, C_Value)
    End Function

    ''' <summary>
    ''' Each of the six blocks handles one code (de, fr, it, en, sp, ru) and reads the same ten keys
    ''' from lang&lt;code&gt;.ini under section Language_&lt;CODE&gt;; settings.ini is read again
    ''' before each test. A code that matches none of the six leaves the captions unchanged, while a
    ''' key missing from the chosen file sets that caption to an empty string, since GetINI defaults
    ''' to "".
    ''' </summary>
    Private Sub frminfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The profile API strips spaces around a stored value, so "de" with surrounding blanks in
        ' settings.ini still matches here.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "de" Then
            Me.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "frminfotxt")
            Label8.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "frmiuser")
            LinkLabel1.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "frmisupp")
            Label10.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "frminote")
            Button1.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "frmiclose")
            lblversion.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lblversion")
            lblbuild.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lblbuild")
            lblosdesign.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lblosdesign")
            groupcredit.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "groupcredit")
            lblcredits.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "lblcredits")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "fr" Then
            Me.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "frminfotxt")
            Label8.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "frmiuser")
            LinkLabel1.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "frmisupp")
            Label10.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "frminote")
            Button1.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "frmiclose")
            lblversion.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lblversion")
            lblbuild.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lblbuild")
            lblosdesign.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lblosdesign")
            groupcredit.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "groupcredit")
            lblcredits.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "lblcredits")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "it" Then
            Me.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "frminfotxt")
            Label8.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "frmiuser")
            LinkLabel1.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "frmisupp")
            Label10.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "frminote")
            Button1.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "frmiclose")
            lblversion.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lblversion")
            lblbuild.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lblbuild")
            lblosdesign.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lblosdesign")
            groupcredit.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "groupcredit")
            lblcredits.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "lblcredits")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "en" Then
            Me.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "frminfotxt")
            Label8.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "frmiuser")
            LinkLabel1.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "frmisupp")
            Label10.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "frminote")
            Button1.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "frmiclose")
            lblversion.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lblversion")
            lblbuild.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lblbuild")
            lblosdesign.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lblosdesign")
            groupcredit.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "groupcredit")
            lblcredits.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "lblcredits")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "sp" Then
            Me.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "frminfotxt")
            Label8.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "frmiuser")
            LinkLabel1.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "frmisupp")
            Label10.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "frminote")
            Button1.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "frmiclose")
            lblversion.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lblversion")
            lblbuild.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lblbuild")
            lblosdesign.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lblosdesign")
            groupcredit.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "groupcredit")
            lblcredits.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "lblcredits")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang") = "ru" Then
            Me.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "frminfotxt")
            Label8.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "frmiuser")
            LinkLabel1.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "frmisupp")
            Label10.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "frminote")
            Button1.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "frmiclose")
            lblversion.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lblversion")
            lblbuild.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lblbuild")
            lblosdesign.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lblosdesign")
            groupcredit.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "groupcredit")
            lblcredits.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "lblcredits")
        End If

        ' Platform is an enum and ToString gives its name, so a typical line reads "Win32NT | 2.4
        ' GHz".
        Dim OS As OperatingSystem = System.Environment.OSVersion
        Label7.Text = OS.Platform.ToString & " | " & GetCPUSpeed()
        ' Shows the logon name and its domain joined as user@domain.
        Label9.Text = Environment.UserName & "@" & Environment.UserDomainName

        ' A control with a Transparent BackColor paints its parent's background behind itself, so
        ' these labels and picture boxes are made direct children of the form to let the OnPaint
        ' gradient show through them.
        Label1.Parent = Me
        lblversion.Parent = Me
        lblbuild.Parent = Me
        lblosdesign.Parent = Me
        Label5.Parent = Me
        Label6.Parent = Me
        Label7.Parent = Me
        Label8.Parent = Me
        Label9.Parent = Me
        LinkLabel1.Parent = Me
        Label10.Parent = Me
        PictureBox1.Parent = Me
        PictureBox2.Parent = Me

        Label1.BackColor = Color.Transparent
        lblversion.BackColor = Color.Transparent
        lblbuild.BackColor = Color.Transparent
        lblosdesign.BackColor = Color.Transparent
        Label5.BackColor = Color.Transparent
        Label6.BackColor = Color.Transparent
        Label7.BackColor = Color.Transparent
        Label8.BackColor = Color.Transparent
        Label9.BackColor = Color.Transparent
        PictureBox1.BackColor = Color.Transparent
        PictureBox2.BackColor = Color.Transparent
        LinkLabel1.BackColor = Color.Transparent
        Label10.BackColor = Color.Transparent
        groupcredit.BackColor = Color.Transparent
        ' lblcredits is kept inside groupcredit, so its transparency reveals the group box, which
        ' in turn is transparent to the form.
        lblcredits.Parent = groupcredit
        lblcredits.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Closing is the dialog's only button action; nothing is saved or returned to the caller.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks the shell to open a mailto URI, which starts the user's default mail client with the
    ''' support mailbox as recipient.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("mailto:support@emxp-team.example")
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    ''' <summary>
    ''' Fills the form with a diagonal gradient on every repaint, from white at the top-left to
    ''' LightSteelBlue at the bottom-right. The rectangle uses Width and Height, the outer size
    ''' including borders, so any part beyond the client area is clipped by the Graphics. The brush
    ''' is disposed right after the fill because it holds a GDI+ handle.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim br As LinearGradientBrush

        Dim r As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)

        br = New LinearGradientBrush(r, Color.White, Color.LightSteelBlue, LinearGradientMode.ForwardDiagonal)

        e.Graphics.FillRectangle(br, r)
        br.Dispose()
    End Sub

    ''' <summary>
    ''' Reads the "~MHz" value of processor 0 under HKEY_LOCAL_MACHINE, falling back to 0 when the
    ''' value is absent. Values below 1000 stay in MHz, so 800 gives "800 MHz". Larger values are
    ''' divided by 1000 into a Double and shown with up to two decimals, so 2400 gives "2.4 GHz" and
    ''' 3193 gives "3.19 GHz".
    ''' </summary>
    Public Function GetCPUSpeed() As String
        Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\0")
        Dim Speed As Integer = CInt(rk.GetValue("~MHz", 0))
        rk.Close()
        Return If(Speed < 1000, Format(Speed, "##0.##") & " MHz", Format(Speed / 1000, "##0.##") & " GHz")
    End Function
End Class
