' A Windows Forms webcam window that lists video capture drivers through avicap32, shows a live
' preview inside a picture box, and saves a still frame as a bitmap file. On load it reads a
' language code from settings.ini and, if the code matches one of six values, sets control
' captions from that language's INI file; it then fills the device list and sets the starting
' button states. Start stores the selected list index in iDevice and creates a capture child
' window whose handle is kept in hHwnd; Stop, Save and form closing all tear that window down
' through ClosePreviewWindow. Save has the driver copy the current frame to the clipboard, reads
' it back as a Bitmap and offers a save dialog. The enabled state of btnStop doubles as the flag
' for whether a preview window is open.
Imports Microsoft, System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.ComponentModel


Public Class webcam
    ''' <summary>
    ''' iDevice is the capture driver index used by connect and disconnect; hHwnd holds the handle
    ''' of the most recently created capture window and is shared by the open, close and save paths.
    ''' </summary>
    Dim iDevice As Integer = 0, hHwnd As Integer
    ''' <summary>
    ''' Every capture message below is an offset from this base, e.g. WM_CAP_DRIVER_CONNECT = 1024 +
    ''' 10 = 1034.
    ''' </summary>
    Private Const WM_CAP As Short = &H400S
    Private Const WM_CAP_DRIVER_CONNECT As Integer = WM_CAP + 10
    Private Const WM_CAP_DRIVER_DISCONNECT As Integer = WM_CAP + 11
    Private Const WM_CAP_EDIT_COPY As Integer = WM_CAP + 30
    Private Const WM_CAP_SET_PREVIEW As Integer = WM_CAP + 50
    Private Const WM_CAP_SET_PREVIEWRATE As Integer = WM_CAP + 52
    Private Const WM_CAP_SET_SCALE As Integer = WM_CAP + 53
    ''' <summary>
    ''' Combined with Or so the capture window is created as a visible child of picCapture and is
    ''' clipped to it.
    ''' </summary>
    Private Const WS_CHILD As Integer = &H40000000
    Private Const WS_VISIBLE As Integer = &H10000000
    ''' <summary>
    ''' SetWindowPos flags; OpenPreviewWindow passes SWP_NOMOVE Or SWP_NOZORDER = 2 Or 4 = 6, so
    ''' only the size changes and the HWND_BOTTOM argument has no effect.
    ''' </summary>
    Private Const SWP_NOMOVE As Short = &H2S
    Private Const SWP_NOSIZE As Short = 1
    Private Const SWP_NOZORDER As Short = &H4S
    Private Const HWND_BOTTOM As Short = 1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' ANSI INI reader: it writes into the preallocated string buffer and returns the number of
    ''' characters copied, not counting the terminator.
    ''' </summary>
    Private Declare Function GetPrivateProfileString% Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName$, ByVal lpKeyName$, ByVal lpDefault$, ByVal lpReturnedString$, ByVal nSize%, ByVal lpFileName$)
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Public Declare Function DestroyWindow Lib "user32" (ByVal hndw As Integer) As Boolean
    Public Declare Function capCreateCaptureWindowA Lib "avicap32.dll" (ByVal lpszWindowName As String, ByVal dwStyle As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Short, ByVal hWndParent As Integer, ByVal nID As Integer) As Integer
    Public Declare Function capGetDriverDescriptionA Lib "avicap32.dll" (ByVal wDriver As Short, ByVal lpszName As String, ByVal cbName As Integer, ByVal lpszVer As String, ByVal cbVer As Integer) As Boolean

    ''' <summary>
    ''' Reads one INI value into a 100-space buffer and cuts it to the returned length, e.g. a
    ''' stored value of "de" gives nSize 2 and the result "de". Values longer than the buffer are
    ''' truncated, and a missing file, section or key yields DefaultValue.
    ''' </summary>
    Private Function GetINI(ByVal Pfad As String, ByVal Sektion As String, ByVal Key As String, Optional ByVal DefaultValue As String = "") As String
        Dim ReturnedString As String, nSize As Integer

        ReturnedString = Space$(100)
        nSize = GetPrivateProfileString(Sektion, Key, DefaultValue, ReturnedString, ReturnedString.Length, Pfad)
        GetINI = Strings.Left(ReturnedString, nSize)
    End Function


    Private Sub webcam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The language code is read again for each If and must match exactly in lowercase; any
        ' other code, or no settings file, leaves the designer captions in place. A key missing
        ' from a language file sets that caption to an empty string, because the default passed is
        ' "".
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "de" Then
            lblDevice.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "frmwebcamdev", "")
            GroupBox1.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "frmwebcamgb", "")
            btnSave.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "frmwebcambtnsave", "")
            Button1.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "frmwebcambtnclose", "")
            Label3.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "frmwebcaml3", "")
            Label1.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "frmwebcameeepcwc", "")
            btnStart.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "frmwebcambtnstart", "")
            btnStop.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "frmwebcambtnstop", "")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "fr" Then
            lblDevice.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "frmwebcamdev", "")
            GroupBox1.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "frmwebcamgb", "")
            btnSave.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "frmwebcambtnsave", "")
            Button1.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "frmwebcambtnclose", "")
            Label3.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "frmwebcaml3", "")
            Label1.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "frmwebcameeepcwc", "")
            btnStart.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "frmwebcambtnstart", "")
            btnStop.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "frmwebcambtnstop", "")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "it" Then
            lblDevice.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "frmwebcamdev", "")
            GroupBox1.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "frmwebcamgb", "")
            btnSave.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "frmwebcambtnsave", "")
            Button1.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "frmwebcambtnclose", "")
            Label3.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "frmwebcaml3", "")
            Label1.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "frmwebcameeepcwc", "")
            btnStart.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "frmwebcambtnstart", "")
            btnStop.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "frmwebcambtnstop", "")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "en" Then
            lblDevice.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "frmwebcamdev", "")
            GroupBox1.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "frmwebcamgb", "")
            btnSave.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "frmwebcambtnsave", "")
            Button1.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "frmwebcambtnclose", "")
            Label3.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "frmwebcaml3", "")
            Label1.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "frmwebcameeepcwc", "")
            btnStart.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "frmwebcambtnstart", "")
            btnStop.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "frmwebcambtnstop", "")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "sp" Then
            lblDevice.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "frmwebcamdev", "")
            GroupBox1.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "frmwebcamgb", "")
            btnSave.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "frmwebcambtnsave", "")
            Button1.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "frmwebcambtnclose", "")
            Label3.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "frmwebcaml3", "")
            Label1.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "frmwebcameeepcwc", "")
            btnStart.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "frmwebcambtnstart", "")
            btnStop.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "frmwebcambtnstop", "")
        End If

        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "ru" Then
            lblDevice.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "frmwebcamdev", "")
            GroupBox1.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "frmwebcamgb", "")
            btnSave.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "frmwebcambtnsave", "")
            Button1.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "frmwebcambtnclose", "")
            Label3.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "frmwebcaml3", "")
            Label1.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "frmwebcameeepcwc", "")
            btnStart.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "frmwebcambtnstart", "")
            btnStop.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "frmwebcambtnstop", "")
        End If
        'Populate the list of available capture devices
        LoadDeviceList()
        ' A count above zero means LoadDeviceList found at least one driver, so the first one is
        ' preselected. Otherwise a placeholder item is added and Start stays disabled, so the
        ' placeholder's index is never used as a driver index.
        If lstDevices.Items.Count > 0 Then
            btnStart.Enabled = True
            lstDevices.SelectedIndex = 0
        Else
            lstDevices.Items.Add("No Capture Device")
            btnStart.Enabled = False
        End If
        ' No preview window exists yet, so Stop and Save start disabled; webcam_Closing relies on
        ' btnStop being disabled here.
        btnStop.Enabled = False
        btnSave.Enabled = False
        picCapture.SizeMode = PictureBoxSizeMode.StretchImage
        ' Moving these controls onto the form with transparent backgrounds lets the gradient drawn
        ' in OnPaint show through behind them.
        Label1.Parent = Me
        Label1.BackColor = Color.Transparent
        PictureBox1.Parent = Me
        PictureBox1.BackColor = Color.Transparent
        Label3.Parent = Me
        Label3.BackColor = Color.Transparent
        lblDevice.Parent = Me
        lblDevice.BackColor = Color.Transparent
        GroupBox1.BackColor = Color.Transparent
        ' picCapture is moved into GroupBox1, and the capture window is later created as its
        ' child.
        picCapture.Parent = GroupBox1
    End Sub

    ''' <summary>
    ''' Asks for driver descriptions at index 0, 1, 2 and so on until the call returns False, so
    ''' list positions match driver indexes, which btnStart_Click relies on. The same buffers are
    ''' reused for each index, and Trim removes the padding spaces.
    ''' </summary>
    Private Sub LoadDeviceList()
        Dim DriverName As String = Space(100)
        Dim DriverVersion As String = Space(100)
        Dim i As Integer = 0
        Dim hasnextdriver As Boolean
        Do
            hasnextdriver = capGetDriverDescriptionA(i, DriverName, 100, DriverVersion, 100)
            If hasnextdriver Then
                lstDevices.Items.Add(DriverName.Trim())
            End If
            i += 1
        Loop While hasnextdriver
    End Sub

    ''' <summary>
    ''' Creates a 640x480 capture window inside picCapture and connects it to driver iDevice. On
    ''' success it turns on scaling, sets a 66 ms preview rate (about 1000 / 66 = 15 frames per
    ''' second), starts the preview and resizes the window to the picture box; then only Save and
    ''' Stop are enabled. On failure the window is destroyed at once and Start stays enabled so the
    ''' user can pick another device.
    ''' </summary>
    Private Sub OpenPreviewWindow()
        Dim iHeight As Integer = picCapture.Height
        Dim iWidth As Integer = picCapture.Width

        'Open Preview window in picturebox
        hHwnd = capCreateCaptureWindowA(iDevice, WS_VISIBLE Or WS_CHILD, 0, 0, 640, 480, picCapture.Handle.ToInt32, 0)

        'Connect to device
        If SendMessage(hHwnd, WM_CAP_DRIVER_CONNECT, iDevice, 0) Then

            'Set the preview scale
            SendMessage(hHwnd, WM_CAP_SET_SCALE, True, 0)

            'Set the preview rate (ms)
            SendMessage(hHwnd, WM_CAP_SET_PREVIEWRATE, 66, 0)

            'Start previewing the image
            SendMessage(hHwnd, WM_CAP_SET_PREVIEW, True, 0)

            'resize window to fit in picturebox
            SetWindowPos(hHwnd, HWND_BOTTOM, 0, 0, picCapture.Width, picCapture.Height, SWP_NOMOVE Or SWP_NOZORDER)

            ' Enable Save Sample button
            btnSave.Enabled = True


            ' Enable the Stop button
            btnStop.Enabled = True

            ' Disable the Start button
            btnStart.Enabled = False
        Else
            'Error connecting to device close window
            DestroyWindow(hHwnd)

            'Disable the Save button
            btnSave.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The list index is used directly as the driver index, which holds because LoadDeviceList adds
    ''' drivers in index order.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        'Set the device
        iDevice = lstDevices.SelectedIndex
        OpenPreviewWindow()
    End Sub

    ''' <summary>
    ''' Disconnects while the window still exists, then destroys it. hHwnd and the buttons are left
    ''' unchanged, so callers must update the button states themselves.
    ''' </summary>
    Private Sub ClosePreviewWindow()
        'Disconnect from device
        SendMessage(hHwnd, WM_CAP_DRIVER_DISCONNECT, iDevice, 0)
        'close window
        DestroyWindow(hHwnd)
    End Sub

    ''' <summary>
    ''' Restores the idle button state so a new preview can be started.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ClosePreviewWindow()

        'Disable the Save button
        btnSave.Enabled = False

        'Enable the Start button
        btnStart.Enabled = True

        ' Disable the Stop button
        btnStop.Enabled = False
    End Sub

    ''' <summary>
    ''' WM_CAP_EDIT_COPY places the current frame on the clipboard, which replaces whatever the
    ''' clipboard held before.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Copy image to clipboard
        SendMessage(hHwnd, WM_CAP_EDIT_COPY, 0, 0)

        'Get the image from clipboard and convert it to the original bitmap.
        Dim data As IDataObject
        Dim bmap As Image

        'Retrieve the image from clipboard. Mono gives no data object at all for an empty clipboard.
        data = Clipboard.GetDataObject()

        ' With no data object, or no bitmap on the clipboard, nothing happens and the preview
        ' keeps running.
        If data IsNot Nothing AndAlso data.GetDataPresent(GetType(System.Drawing.Bitmap)) Then

            'Convert the format
            bmap = CType(data.GetData(GetType(System.Drawing.Bitmap)), Image)

            'display the image
            picCapture.Image = bmap

            ' The preview is closed so the captured still in picCapture is no longer covered by
            ' the live capture child window.
            ClosePreviewWindow()

            'Disable the Save button until
            'a new image is captured.
            btnSave.Enabled = False
            ' Same idle state that btnStop_Click sets, so Start can open a new preview.
            btnStop.Enabled = False
            btnStart.Enabled = True

            ' Save the image on disk.
            If sfdImage.ShowDialog = DialogResult.OK Then

                'Save as bitmap only
                bmap.Save(sfdImage.FileName, Imaging.ImageFormat.Bmp)
            End If

        End If
    End Sub

    ''' <summary>
    ''' btnStop is enabled only while a preview window is open, so the disconnect happens only after
    ''' a successful OpenPreviewWindow.
    ''' </summary>
    Private Sub webcam_Closing(ByVal sender As Object, _
    ByVal e As CancelEventArgs) Handles MyBase.Closing
        If btnStop.Enabled Then ClosePreviewWindow()

    End Sub


    ''' <summary>
    ''' The handler never sets e.Cancel, so every file name chosen in the dialog is accepted.
    ''' </summary>
    Private Sub sfdImage_FileOk(ByVal sender As Object, _
    ByVal e As CancelEventArgs) Handles sfdImage.FileOk
        ' Empty
    End Sub

    ''' <summary>
    ''' Closing the form raises webcam_Closing, which shuts down any open preview.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the whole form with a diagonal gradient from white to LightSteelBlue; the brush is
    ''' disposed after each paint.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim r As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim b As New LinearGradientBrush(r, Color.White, Color.LightSteelBlue, LinearGradientMode.ForwardDiagonal)
        e.Graphics.FillRectangle(b, r)
        b.Dispose()
    End Sub

End Class
