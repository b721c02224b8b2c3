' Window switcher form: on load it sets its captions from language INI files, then lists each
' running process that has a main window handle. Clicking an entry restores that window if it is
' minimized, brings it to the foreground and closes the form. Button1 rebuilds the list from a
' fresh process snapshot, Button2 closes the form, and OnPaint fills the background with a
' gradient that the transparent controls show through.
Imports System.Runtime.InteropServices

Public Class easyswitcher


    Private Declare Function GetPrivateProfileString Lib "kernel32" _
    Alias "GetPrivateProfileStringA" _
    (ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, _
    ByVal lpDefault As String, _
    ByVal lpReturnedString As String, _
    ByVal nSize As Integer, _
    ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Reads one key into a 100-character buffer filled with spaces; the API returns how many
    ''' characters it copied, so Left drops the padding and the terminating null. Values longer than
    ''' 99 characters are cut off, and a missing file or key gives DefaultValue.
    ''' </summary>
    Private Function GetINI(ByVal Pfad As String, ByVal Sektion As String, ByVal Key As String, Optional ByVal DefaultValue As String = "") As String

        Dim Value As String = Space(100)
        Dim RCount As Integer = GetPrivateProfileString(Sektion, Key, DefaultValue, Value, Value.Length, Pfad)
        Return Strings.Left(Value, RCount)

    End Function

    ''' <summary>
    ''' Wraps a Process so the list box shows a readable label while SelectedItem still hands back
    ''' the Process itself.
    ''' </summary>
    Private Class MyProcInfo
        Public ProcInfo As Process

        Public Sub New(ByVal objProcInfo As Process)
            Me.ProcInfo = objProcInfo
        End Sub

        Public Overrides Function ToString() As String
            ' A leading "* " marks a nonzero main window handle when the label is built; e.g. a
            ' process "notepad" titled "a.txt" shows as "* a.txt (notepad)".
            Return CStr(IIf(ProcInfo.MainWindowHandle = IntPtr.Zero, "", "* ")) & _
            ProcInfo.MainWindowTitle & " (" & ProcInfo.ProcessName & ")"
        End Function
    End Class

    Private Sub ListBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.Click


        ' Nothing selected, for example a click on empty list space, means there is nothing to
        ' switch to.
        If ListBox1.SelectedItem Is Nothing Then
            Exit Sub
        End If

        Dim selectedInfo As MyProcInfo
        selectedInfo = ListBox1.SelectedItem
        ' Without a main window handle there is no window to activate.
        If selectedInfo.ProcInfo.MainWindowHandle = IntPtr.Zero Then
            Exit Sub
        End If

       
        Dim hWnd As IntPtr
        hWnd = selectedInfo.ProcInfo.MainWindowHandle
        ' A minimized window is restored first so that it becomes visible rather than only
        ' activated while still iconic.
        If IsIconic(hWnd) Then
            APICalls.ShowWindowAsync(hWnd, SW_RESTORE)
        End If
        APICalls.SetForegroundWindow(hWnd)
        ' The switcher closes after each switch attempt.
        Me.Close()
    End Sub



    Private Sub easyswitcher_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Lang is read again from settings.ini for each check. Each code maps to lang<code>.ini,
        ' section Language_<CODE>, with the same three keys. An unmatched or missing code keeps
        ' the designer captions, and a missing key blanks that caption.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "de" Then
            Me.Label2.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "EASYFRMTXT", "")
            Me.Button1.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "btneasyrf", "")
            Me.Button2.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "btneasyclose", "")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "fr" Then
            Me.Label2.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "EASYFRMTXT", "")
            Me.Button1.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "btneasyrf", "")
            Me.Button2.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "btneasyclose", "")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "it" Then
            Me.Label2.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "EASYFRMTXT", "")
            Me.Button1.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "btneasyrf", "")
            Me.Button2.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "btneasyclose", "")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "en" Then
            Me.Label2.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "EASYFRMTXT", "")
            Me.Button1.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "btneasyrf", "")
            Me.Button2.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "btneasyclose", "")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "sp" Then
            Me.Label2.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "EASYFRMTXT", "")
            Me.Button1.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "btneasyrf", "")
            Me.Button2.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "btneasyclose", "")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "ru" Then
            Me.Label2.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "EASYFRMTXT", "")
            Me.Button1.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "btneasyrf", "")
            Me.Button2.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "btneasyclose", "")
        End If

        ' Parenting these controls to the form with a transparent background lets the gradient
        ' from OnPaint show behind them.
        Me.PictureBox1.Parent = Me
        Me.PictureBox1.BackColor = Color.Transparent
        Me.Label1.Parent = Me
        Me.Label1.BackColor = Color.Transparent
        Me.Label2.Parent = Me
        Me.Label2.BackColor = Color.Transparent
        
        Me.listprocesses()
    End Sub


    ''' <summary>
    ''' Builds a fresh snapshot each call and clears the old items first, so a refresh never
    ''' duplicates entries. Processes whose main window handle is zero are skipped.
    ''' </summary>
    Private Sub listprocesses()
        Dim i As Integer
        Dim objProcess As Process
        Dim aProcesses() As Process

        aProcesses = Process.GetProcesses()


        Me.ListBox1.Items.Clear()
        For i = 0 To aProcesses.Length - 1
            objProcess = aProcesses(i)
            If objProcess.MainWindowHandle <> IntPtr.Zero Then
                Me.ListBox1.Items.Add(New MyProcInfo(objProcess))
            End If
        Next


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Refresh re-reads the running processes, picking up windows opened or closed since load.
        Call listprocesses()


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Me.Close()

    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        ' Uses the form's full outer size; the brush runs white at the top-left to LightSteelBlue
        ' at the bottom-right and is disposed after its single fill.
        Dim r As New Rectangle(0, 0, Width, Height)
        Dim b As New System.Drawing.Drawing2D.LinearGradientBrush(r, Color.White, Color.LightSteelBlue, System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal)
        e.Graphics.FillRectangle(b, r)
        b.Dispose()

    End Sub


End Class
