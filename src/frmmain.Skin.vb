' Reads the active skin name from settings.ini in the application's startup folder and loads one
' background image into each of seven controls: Internet, Work, Learn, Play, Settings, Favorites
' and Help. Skinengine compares the value of key "Skin" in section "Current Style" against a fixed
' list of skin names. A matching branch reads the keys iwall, wwall, lwall, pwall, swall, fwall
' and hwall from that skin's own section and passes each result to Image.FromFile. Built-in skins
' store paths relative to the startup folder, while "My Theme" stores full paths. If the name
' matches none of the listed skins, no control is changed.
Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every test and every image lookup calls GetINI again, so the settings file is read once per
    ''' comparison and once per image. A skin change written to the file therefore takes effect on
    ''' the next call, with nothing cached in between. The checks are separate If blocks rather than
    ''' ElseIf, so all eleven comparisons run on every call, but at most one can match because they
    ''' all test the same single value.
    ''' </summary>
    Private Sub Skinengine()
        ' The skin name tested here is not always the section name read below. Only the four "Asus
        ' …" skins and "My Theme" use their display name as the section. The others map to
        ' different section names, for example "Bliss" to "bliss" and "Easy Mode XP - Blue" to
        ' "emxpblue", so a new skin needs both a branch here and a section in the file.
        If GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "") = "Asus Blue" Then
            ' StartupPath has no trailing backslash, so the stored value must begin with one. For
            ' example, a value of "\skins\blue\i.jpg" with a startup folder of "C:\App" gives
            ' "C:\App\skins\blue\i.jpg". Image.FromFile throws if the file is missing or is not a
            ' valid image, and the file stays locked while the image is in use.
            Internet.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Blue", "iwall", ""))
            Work.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Blue", "wwall", ""))
            Learn.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Blue", "lwall", ""))
            Play.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Blue", "pwall", ""))
            Settings.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Blue", "swall", ""))
            Favorites.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Blue", "fwall", ""))
            Help.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Blue", "hwall", ""))

        End If
        ' This block follows the same pattern as the one above, with paths read from section "Asus
        ' Green". The seven assignments run in a fixed order. If one image fails to load, the
        ' exception leaves the controls before it on the new skin and the rest on the previous
        ' one.
        If GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "") = "Asus Green" Then
            Internet.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Green", "iwall", ""))
            Work.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Green", "wwall", ""))
            Learn.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Green", "lwall", ""))
            Play.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Green", "pwall", ""))
            Settings.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Green", "swall", ""))
            Favorites.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Green", "fwall", ""))
            Help.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Green", "hwall", ""))


        End If
        ' Loads the "Asus Silver" skin from the section of the same name, using the same
        ' startup-relative paths.
        If GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "") = "Asus Silver" Then
            Internet.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Silver", "iwall", ""))
            Work.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Silver", "wwall", ""))
            Learn.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Silver", "lwall", ""))
            Play.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Silver", "pwall", ""))
            Settings.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Silver", "swall", ""))
            Favorites.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Silver", "fwall", ""))
            Help.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Silver", "hwall", ""))

        End If
        ' Loads the "Asus Sunset" skin from the section of the same name, using the same
        ' startup-relative paths.
        If GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "") = "Asus Sunset" Then
            Internet.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Sunset", "iwall", ""))
            Work.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Sunset", "wwall", ""))
            Learn.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Sunset", "lwall", ""))
            Play.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Sunset", "pwall", ""))
            Settings.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Sunset", "swall", ""))
            Favorites.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Sunset", "fwall", ""))
            Help.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "Asus Sunset", "hwall", ""))

        End If
        ' The display name "Bliss" is capitalised, but the section read is "bliss". A rename must
        ' keep the comparison string and the section name consistent with what is written to
        ' settings.ini.
        If GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "") = "Bliss" Then
            Internet.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "bliss", "iwall", ""))
            Work.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "bliss", "wwall", ""))
            Learn.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "bliss", "lwall", ""))
            Play.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "bliss", "pwall", ""))
            Settings.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "bliss", "swall", ""))
            Favorites.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "bliss", "fwall", ""))
            Help.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "bliss", "hwall", ""))
        End If
        ' Matches "Aurora" and reads image paths from section "aurora".
        If GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "") = "Aurora" Then
            Internet.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "aurora", "iwall", ""))
            Work.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "aurora", "wwall", ""))
            Learn.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "aurora", "lwall", ""))
            Play.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "aurora", "pwall", ""))
            Settings.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "aurora", "swall", ""))
            Favorites.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "aurora", "fwall", ""))
            Help.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "aurora", "hwall", ""))
        End If
        ' Matches "Leopard" and reads image paths from section "leopard".
        If GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "") = "Leopard" Then
            Internet.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "leopard", "iwall", ""))
            Work.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "leopard", "wwall", ""))
            Learn.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "leopard", "lwall", ""))
            Play.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "leopard", "pwall", ""))
            Settings.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "leopard", "swall", ""))
            Favorites.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "leopard", "fwall", ""))
            Help.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "leopard", "hwall", ""))
        End If
        ' Matches "Vista" and reads image paths from section "vista".
        If GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "") = "Vista" Then
            Internet.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "vista", "iwall", ""))
            Work.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "vista", "wwall", ""))
            Learn.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "vista", "lwall", ""))
            Play.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "vista", "pwall", ""))
            Settings.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "vista", "swall", ""))
            Favorites.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "vista", "fwall", ""))
            Help.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "vista", "hwall", ""))
        End If
        ' Matches the full display string "Easy Mode XP - Blue", including spaces and hyphen, and
        ' reads image paths from the short section "emxpblue".
        If GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "") = "Easy Mode XP - Blue" Then
            Internet.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "emxpblue", "iwall", ""))
            Work.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "emxpblue", "wwall", ""))
            Learn.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "emxpblue", "lwall", ""))
            Play.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "emxpblue", "pwall", ""))
            Settings.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "emxpblue", "swall", ""))
            Favorites.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "emxpblue", "fwall", ""))
            Help.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "emxpblue", "hwall", ""))
        End If
        ' Matches "Easy Mode XP - Rose" and reads image paths from section "emxprose".
        If GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "") = "Easy Mode XP - Rose" Then
            Internet.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "emxprose", "iwall", ""))
            Work.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "emxprose", "wwall", ""))
            Learn.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "emxprose", "lwall", ""))
            Play.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "emxprose", "pwall", ""))
            Settings.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "emxprose", "swall", ""))
            Favorites.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "emxprose", "fwall", ""))
            Help.BackgroundImage = Image.FromFile(Application.StartupPath & GetINI(Application.StartupPath & "\settings.ini", "emxprose", "hwall", ""))
        End If
        ' This is the only branch whose stored values are used as full paths. It does not prepend
        ' StartupPath, so these entries can point anywhere on disk, such as "D:\Pictures\net.png".
        If GetINI(Application.StartupPath & "\settings.ini", "Current Style", "Skin", "") = "My Theme" Then
            ' Because no folder is added, a relative value here resolves against the process's
            ' current directory rather than the startup folder.
            Internet.BackgroundImage = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "My Theme", "iwall", ""))
            Work.BackgroundImage = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "My Theme", "wwall", ""))
            Learn.BackgroundImage = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "My Theme", "lwall", ""))
            Play.BackgroundImage = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "My Theme", "pwall", ""))
            Settings.BackgroundImage = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "My Theme", "swall", ""))
            Favorites.BackgroundImage = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "My Theme", "fwall", ""))
            ' Help is assigned last in every branch, so it is the last control to switch when a
            ' skin loads.
            Help.BackgroundImage = Image.FromFile(GetINI(Application.StartupPath & "\settings.ini", "My Theme", "hwall", ""))
        End If
    End Sub
    Private Sub frmmain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub
End Class
