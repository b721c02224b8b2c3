' Handles clicks on the main window. There are 84 launcher handlers, one for each control in the
' letter groups i, w, l, p, s and f, numbered 0 to 13. Each one reads the app_path value from the
' settings.ini section named after its control and passes it to Process.Start. Every launcher,
' plus asuss and btnaemxp, first checks btnmove and does nothing while it is checked, so that
' toggle is the state they all share. The remaining handlers open secondary forms behind a Focus
' comparison, refresh a toolstrip clock from a timer, and switch the window between its visible
' state and the noti tray icon.
Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Editor.Show()
    End Sub
    ''' <summary>
    ''' This is the template every launcher below repeats. It guards on btnmove, builds the settings
    ''' file path, reads the section whose name matches this control, and starts whatever app_path
    ''' holds.
    ''' </summary>
    Private Sub i0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i0.Click
        ' This is placed before the btnmove check, so it covers the whole body. An error from
        ' GetINI or from Process.Start, such as an empty or missing path, is dropped and the
        ' handler just ends without a message.
        On Error Resume Next
        ' While btnmove is checked the handler returns before reading any settings, so clicking a
        ' tile in that state starts nothing.
        If btnmove.Checked = True Then
            Exit Sub
        End If

        ' Application.StartupPath has no trailing backslash, so the literal supplies it, giving
        ' the executable's folder followed by \settings.ini. For example, a click on i0 reads key
        ' app_path in section [i0]. The string is passed to Process.Start as a single file name,
        ' and the returned Process object is discarded, so nothing waits for the program.
        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "i0", "app_path", ""))

    End Sub
    ''' <summary>
    ''' Same steps as i0, but the section name is the literal "i1". The string must match the
    ''' Handles target, or the click would launch another tile's program.
    ''' </summary>
    Private Sub i1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i1.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "i1", "app_path", ""))

    End Sub
    Private Sub i2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i2.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "i2", "app_path", ""))

    End Sub
    Private Sub i3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i3.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        ' The path is rebuilt on every click, and this handler keeps no copy of the value it
        ' reads. Each click therefore asks GetINI again.
        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "i3", "app_path", ""))

    End Sub
    Private Sub i4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i4.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "i4", "app_path", ""))

    End Sub
    Private Sub i5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i5.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "i5", "app_path", ""))

    End Sub
    Private Sub i6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i6.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        ' Because the whole app_path string goes to Process.Start as a file name, command-line
        ' arguments stored after the path are not split off. They become part of the name looked
        ' up on disk.
        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "i6", "app_path", ""))

    End Sub
    Private Sub i7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i7.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "i7", "app_path", ""))

    End Sub
    Private Sub i8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i8.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "i8", "app_path", ""))

    End Sub
    Private Sub i9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i9.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "i9", "app_path", ""))

    End Sub
    ''' <summary>
    ''' "i10" is its own section name, separate from "i1". When copying a handler, the method name,
    ''' the Handles clause and this literal all have to change together.
    ''' </summary>
    Private Sub i10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i10.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "i10", "app_path", ""))

    End Sub
    Private Sub i11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i11.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "i11", "app_path", ""))

    End Sub
    Private Sub i12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i12.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "i12", "app_path", ""))

    End Sub
    ''' <summary>
    ''' i13 ends the i group. The groups here run from 0 to 13, 14 controls each, and adding a tile
    ''' needs a new handler with its own matching section string.
    ''' </summary>
    Private Sub i13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i13.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "i13", "app_path", ""))

    End Sub
    ''' <summary>
    ''' The w group starts here. The logic is identical to the i group; only the section-name prefix
    ''' differs, so [w0] in settings.ini supplies this tile's path.
    ''' </summary>
    Private Sub w0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w0.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "w0", "app_path", ""))

    End Sub
    Private Sub w1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w1.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "w1", "app_path", ""))

    End Sub
    Private Sub w2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w2.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "w2", "app_path", ""))

    End Sub
    Private Sub w3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w3.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "w3", "app_path", ""))

    End Sub
    Private Sub w4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w4.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        ' For example, if section [w4] has no app_path entry, whatever GetINI returns is passed on
        ' unchanged. Any error Process.Start raises is swallowed by On Error Resume Next.
        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "w4", "app_path", ""))

    End Sub
    Private Sub w5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w5.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "w5", "app_path", ""))

    End Sub
    Private Sub w6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w6.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "w6", "app_path", ""))

    End Sub
    Private Sub w7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w7.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        ' Clicking w7 twice calls Process.Start twice. Nothing here checks whether the program is
        ' already running.
        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "w7", "app_path", ""))

    End Sub
    Private Sub w8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w8.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "w8", "app_path", ""))

    End Sub
    Private Sub w9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w9.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "w9", "app_path", ""))

    End Sub
    Private Sub w10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w10.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "w10", "app_path", ""))

    End Sub
    Private Sub w11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w11.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "w11", "app_path", ""))

    End Sub
    Private Sub w12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w12.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "w12", "app_path", ""))

    End Sub
    Private Sub w13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles w13.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "w13", "app_path", ""))

    End Sub
    ''' <summary>
    ''' The l group starts here, reading sections [l0] through [l13] in the same way.
    ''' </summary>
    Private Sub l0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l0.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "l0", "app_path", ""))

    End Sub
    Private Sub l1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l1.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "l1", "app_path", ""))

    End Sub
    Private Sub l2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l2.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "l2", "app_path", ""))

    End Sub
    Private Sub l3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l3.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "l3", "app_path", ""))

    End Sub
    Private Sub l4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l4.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        ' A relative app_path is not combined with StartupPath by this code, so only the settings
        ' file location is tied to the executable's folder.
        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "l4", "app_path", ""))

    End Sub
    Private Sub l5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l5.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "l5", "app_path", ""))

    End Sub
    Private Sub l6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l6.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "l6", "app_path", ""))

    End Sub
    Private Sub l7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l7.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "l7", "app_path", ""))

    End Sub
    Private Sub l8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l8.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "l8", "app_path", ""))

    End Sub
    Private Sub l9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l9.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        ' The btnmove check comes before the file read, so a checked btnmove also means
        ' settings.ini is not touched on a click.
        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "l9", "app_path", ""))

    End Sub
    Private Sub l10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l10.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "l10", "app_path", ""))

    End Sub
    Private Sub l11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l11.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "l11", "app_path", ""))

    End Sub
    Private Sub l12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l12.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "l12", "app_path", ""))

    End Sub
    Private Sub l13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l13.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "l13", "app_path", ""))

    End Sub
    ''' <summary>
    ''' p1 is declared before p0. Order has no effect, because each Handles clause binds the method
    ''' to its own control wherever it appears.
    ''' </summary>
    Private Sub p1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p1.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "p1", "app_path", ""))
    End Sub
    ''' <summary>
    ''' p0 reads section [p0]. Apart from its position in the file, it matches every other launcher.
    ''' </summary>
    Private Sub p0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p0.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "p0", "app_path", ""))
    End Sub
    Private Sub p2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p2.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "p2", "app_path", ""))

    End Sub
    Private Sub p3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p3.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "p3", "app_path", ""))

    End Sub
    Private Sub p4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p4.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "p4", "app_path", ""))

    End Sub
    Private Sub p5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p5.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        ' When app_path names a document rather than a program, Process.Start hands it to the
        ' shell, which opens it with the program associated with its file type.
        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "p5", "app_path", ""))

    End Sub
    Private Sub p6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p6.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "p6", "app_path", ""))

    End Sub
    Private Sub p7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p7.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "p7", "app_path", ""))

    End Sub
    Private Sub p8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p8.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "p8", "app_path", ""))

    End Sub
    Private Sub p9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p9.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "p9", "app_path", ""))

    End Sub
    ''' <summary>
    ''' As with i10, the literal "p10" must stay distinct from "p1". A shortened string would
    ''' silently launch p1's program.
    ''' </summary>
    Private Sub p10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p10.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "p10", "app_path", ""))

    End Sub
    Private Sub p11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p11.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "p11", "app_path", ""))

    End Sub
    Private Sub p12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p12.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "p12", "app_path", ""))

    End Sub
    Private Sub p13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p13.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "p13", "app_path", ""))

    End Sub
    ''' <summary>
    ''' The s group starts here, mapping controls s0 to s13 onto sections with the same names.
    ''' </summary>
    Private Sub s0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s0.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "s0", "app_path", ""))

    End Sub
    Private Sub s1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s1.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "s1", "app_path", ""))

    End Sub
    Private Sub s2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s2.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "s2", "app_path", ""))

    End Sub
    Private Sub s3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s3.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "s3", "app_path", ""))


    End Sub
    ''' <summary>
    ''' s4 differs from its neighbours only in blank lines; the guard, the lookup and the launch are
    ''' identical.
    ''' </summary>
    Private Sub s4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s4.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "s4", "app_path", ""))
    End Sub
    Private Sub s5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s5.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "s5", "app_path", ""))
    End Sub
    Private Sub s6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s6.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "s6", "app_path", ""))
    End Sub
    Private Sub s7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s7.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "s7", "app_path", ""))
    End Sub
    Private Sub s8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s8.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "s8", "app_path", ""))
    End Sub
    ''' <summary>
    ''' If settings.ini does not exist in the startup folder, the failure comes from GetINI or
    ''' Process.Start. Either way it is swallowed, and the click has no visible effect.
    ''' </summary>
    Private Sub s9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s9.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "s9", "app_path", ""))
    End Sub
    Private Sub s10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s10.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "s10", "app_path", ""))
    End Sub
    Private Sub s11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s11.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "s11", "app_path", ""))
    End Sub
    Private Sub s12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s12.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "s12", "app_path", ""))
    End Sub
    Private Sub s13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s13.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "s13", "app_path", ""))
    End Sub
    ''' <summary>
    ''' The f group starts here, with sections [f0] through [f13]. It is the last of the six
    ''' launcher groups.
    ''' </summary>
    Private Sub f0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f0.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "f0", "app_path", ""))
    End Sub
    Private Sub f1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f1.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "f1", "app_path", ""))
    End Sub
    Private Sub f2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f2.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "f2", "app_path", ""))
    End Sub
    Private Sub f3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f3.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "f3", "app_path", ""))

    End Sub
    Private Sub f4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f4.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "f4", "app_path", ""))

    End Sub
    Private Sub f5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f5.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "f5", "app_path", ""))

    End Sub
    Private Sub f6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f6.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "f6", "app_path", ""))

    End Sub
    Private Sub f7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f7.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "f7", "app_path", ""))

    End Sub
    Private Sub f8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f8.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        ' Like every launcher, f8 relies only on btnmove and settings.ini. It reads no other state
        ' of the form.
        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "f8", "app_path", ""))

    End Sub
    Private Sub f9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f9.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "f9", "app_path", ""))

    End Sub
    Private Sub f10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f10.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "f10", "app_path", ""))

    End Sub
    Private Sub f11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f11.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "f11", "app_path", ""))

    End Sub
    Private Sub f12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f12.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "f12", "app_path", ""))

    End Sub
    ''' <summary>
    ''' f13 is the last generated launcher. The handlers after it open forms or links directly
    ''' instead of reading settings.ini.
    ''' </summary>
    Private Sub f13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f13.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        Process.Start(GetINI(Application.StartupPath & "\settings.ini", "f13", "app_path", ""))
    End Sub


    ''' <summary>
    ''' Each timer tick rewrites the clock label. The displayed time lags real time by at most one
    ''' timer interval.
    ''' </summary>
    Private Sub timeruhr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timeruhr.Tick

        ' "HH:mm" gives a 24-hour clock with leading zeros and no seconds, so 2:05 in the
        ' afternoon shows as 14:05.
        ToolStripLabel1.Text = Format(Now, "HH:mm")

    End Sub

    ''' <summary>
    ''' This menu handler for emxpi has no btnmove check, so it opens the info form even while
    ''' btnmove is checked.
    ''' </summary>
    Private Sub AboutEasyModeXPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emxpi.Click
        ' Focus() is called for its side effect and returns whether frminfo took input focus. That
        ' result is compared with this form's MaximizeBox property. For example, with MaximizeBox
        ' True, a successful Focus gives True = True, and Show is skipped.
        If frminfo.Focus = MaximizeBox Then
            Exit Sub
        End If
        frminfo.Show()
    End Sub


    ''' <summary>
    ''' This link button honours btnmove like the launchers, so it is inert while btnmove is
    ''' checked.
    ''' </summary>
    Private Sub asuss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles asuss.Click
        On Error Resume Next
        If btnmove.Checked = True Then
            Exit Sub
        End If

        ' Passing a web address to Process.Start hands it to the shell, which opens it in the
        ' default browser. A failure is swallowed by On Error Resume Next.
        Process.Start("http://eeepc.asus.com/global/")


    End Sub

    ''' <summary>
    ''' btnmove is tested first, so while it is checked frminfo.Focus is never called. The Focus
    ''' comparison then decides whether Show runs, as in the other info handlers.
    ''' </summary>
    Private Sub btnaemxp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnaemxp.Click
        If btnmove.Checked = True Then
            Exit Sub
        End If
        If frminfo.Focus = MaximizeBox Then
            Exit Sub
        End If
        frminfo.Show()
    End Sub

    ''' <summary>
    ''' This pairs with btnfdm_Click. That handler hides the form and shows the tray icon; this one
    ''' reverses both.
    ''' </summary>
    Private Sub noti_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noti.DoubleClick
        ' The form is shown before the icon is hidden, so at no point is neither the window nor
        ' the tray icon available to the user.
        Me.Show()
        noti.Visible = False
    End Sub

    ''' <summary>
    ''' This does the same restore as the tray double-click, but first applies the
    ''' Focus-versus-MaximizeBox comparison to this form itself. When those are equal, the form
    ''' stays as it is and the icon stays visible.
    ''' </summary>
    Private Sub btneasymode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btneasymode.Click
        If Me.Focus = MaximizeBox Then
            Exit Sub
        End If
        Me.Show()
        noti.Visible = False
    End Sub

    ''' <summary>
    ''' Three controls share this handler, so every way of sending the window to the tray runs the
    ''' same two steps.
    ''' </summary>
    Private Sub btnfdm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfdm.Click, rcfdm.Click, ToolStripButton17.Click
        ' The form is hidden, not closed, so its state survives until it is shown again. The tray
        ' icon is made visible as the only way back.
        Me.Hide()
        noti.Visible = True
    End Sub

    ''' <summary>
    ''' This opens the shutdown form behind the same Focus comparison; btnclose_Click below does the
    ''' same.
    ''' </summary>
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        If shutdown.Focus = MaximizeBox Then
            Exit Sub
        End If
        shutdown.Show()
    End Sub


    ''' <summary>
    ''' This link has no btnmove check, so it works even while the launchers are disabled. Errors
    ''' are swallowed.
    ''' </summary>
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        On Error Resume Next
        Process.Start("http://www.netbook-news.example")

    End Sub

    ''' <summary>
    ''' Starts Task Manager from a fixed System32 path. There is neither an On Error Resume Next nor
    ''' a btnmove check, so a failure to start it surfaces as an exception from this handler.
    ''' </summary>
    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        'erste idee wars nicht schlecht ;)
        Process.Start("C:\Windows\System32\taskmgr.exe")
    End Sub

    ''' <summary>
    ''' This opens the Editor form for btnemie, guarded by the Focus comparison.
    ''' ToolStripButton4_Click shows Editor without that guard.
    ''' </summary>
    Private Sub EasyModeXPIconEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnemie.Click
        If Editor.Focus = MaximizeBox Then
            Exit Sub
        End If
        Editor.Show()

    End Sub

    ''' <summary>
    ''' Settings are shown through frmconfig behind the same Focus comparison. This handler does not
    ''' read or write settings.ini itself.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btns.Click
        If frmconfig.Focus = MaximizeBox Then
            Exit Sub
        End If

        frmconfig.Show()
    End Sub

    ''' <summary>
    ''' One of four handlers that show frminfo with the same Focus comparison, alongside emxpi,
    ''' btnaemxp and btnabout. Only btnaemxp also checks btnmove.
    ''' </summary>
    Private Sub btna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btna.Click
        If frminfo.Focus = MaximizeBox Then
            Exit Sub
        End If
        frminfo.Show()

    End Sub

    ''' <summary>
    ''' Identical to btna_Click for a different control. A change to how the info form opens has to
    ''' be repeated in each of these handlers.
    ''' </summary>
    Private Sub btnabout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnabout.Click
        If frminfo.Focus = MaximizeBox Then
            Exit Sub
        End If
        frminfo.Show()

    End Sub

    ''' <summary>
    ''' Shows the same shutdown form as ToolStripButton10, with the same guard. Closing the main
    ''' window does not happen here.
    ''' </summary>
    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        If shutdown.Focus = MaximizeBox Then
            Exit Sub
        End If
        shutdown.Show()
    End Sub

    ''' <summary>
    ''' Handles both a toolstrip button and rcse, so both entry points open easyswitcher in the same
    ''' way.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click, rcse.Click
        If easyswitcher.Focus = MaximizeBox Then
            Exit Sub
        End If
        easyswitcher.Show()
    End Sub

    ''' <summary>
    ''' Handles both ToolStripButton13 and rcsw. It shows the webcam form unless the Focus
    ''' comparison on that form matches MaximizeBox.
    ''' </summary>
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click, rcsw.Click
        If webcam.Focus = MaximizeBox Then
            Exit Sub
        End If
        webcam.Show()
    End Sub

End Class
