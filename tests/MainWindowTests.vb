''' <summary>
''' The main window as the program creates it: My.Forms.frmmain with the loader before it.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub MainWindowLoadsWithTabsAndClock()
        Dim main As frmmain = Easy_Mode_XP.My.MyProject.Forms.frmmain
        main.Show()
        Application.DoEvents()
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is loader)
        Assert.Equal(7, main.easytab.TabPages.Count)
        Assert.Equal(Format(Now, "HH:mm"), main.ToolStripLabel1.Text)
        main.Close()
    End Sub

End Class
