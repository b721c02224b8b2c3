Imports System.IO

''' <summary>
''' The files beside the program that a test writes, and the main window as the program makes it.
''' </summary>
Module TestFiles

    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Public Function InProgramFolder(ByVal name As String) As String
        Return Path.Combine(Application.StartupPath, name)
    End Function

    ''' <summary>Writes settings.ini beside the program: the given lines and nothing else.</summary>
    Public Sub WriteSettings(ByVal ParamArray lines() As String)
        File.WriteAllText(InProgramFolder("settings.ini"), String.Join(vbLf, lines) & vbLf)
    End Sub

    Public Function ReadIni(ByVal file As String, ByVal section As String, ByVal key As String) As String
        Dim buffer As String = Space(512)
        Dim length As Integer = GetPrivateProfileString(section, key, "", buffer, buffer.Length, InProgramFolder(file))
        Return Left(buffer, length)
    End Function

    ''' <summary>A small picture of one colour under the program folder, e.g. for an icon or a skin.</summary>
    Public Function WritePicture(ByVal name As String, ByVal colour As Color) As String
        Dim file As String = InProgramFolder(name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Using picture As New Bitmap(8, 8)
            Using g As Graphics = Graphics.FromImage(picture)
                g.Clear(colour)
            End Using
            picture.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ''' <summary>A shell script that leaves the file named by marker behind when it runs.</summary>
    Public Function WriteScript(ByVal marker As String) As String
        Dim script As String = InProgramFolder("tile-program.sh")
        If File.Exists(marker) Then File.Delete(marker)
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch '" & marker & "'" & vbLf)
        Process.Start("chmod", "+x '" & script & "'").WaitForExit()
        Return script
    End Function

    Public Function WaitForFile(ByVal file As String) As Boolean
        For i As Integer = 1 To 100
            If IO.File.Exists(file) Then Return True
            Threading.Thread.Sleep(50)
        Next
        Return False
    End Function

    ''' <summary>The main window as the program opens it, loaded and shown.</summary>
    Public Function OpenMain() As frmmain
        Dim main As frmmain = Easy_Mode_XP.My.MyProject.Forms.frmmain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Answers the next message boxes, in order, by closing each with that result.</summary>
    Public Sub AnswerMessageBoxes(ByVal ParamArray answers() As DialogResult)
        Dim waiting As New Queue(Of DialogResult)(answers)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                    If waiting.Count > 0 Then box.DialogResult = waiting.Dequeue()
                Next
                If waiting.Count = 0 Then timer.Dispose()
            End Sub
        timer.Start()
    End Sub

    Public Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        Application.DoEvents()
    End Sub

End Module
