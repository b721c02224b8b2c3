' Builds the main window's startup state while a separate loader window shows progress. It reads
' the language code from settings.ini and, for the six codes it knows, fills the captions of the
' seven tab pages, buttons and menu items from that language's INI file under lang. It then starts
' a one-second clock timer, applies the skin, and loads entries 0 to 13 for six of the tabs.
' Finally it applies the style and background layout options from settings.ini and closes the
' loader. Once On Error Resume Next is active, any failing statement is skipped and the next one
' runs, so missing files or keys never stop startup.
Partial Public Class frmmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once on the form's Load event, which fires before the window is first shown. The whole
    ''' startup sequence therefore happens behind the loader window, and the user only sees the main
    ''' form after this procedure returns. The order of the steps is fixed: captions, clock, skin,
    ''' item values, style, layout, then closing the loader. ProgressBar1 values are set at fixed
    ''' checkpoints. They are not computed from the work done.
    ''' </summary>
    Private Sub frmmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The loader is shown and raised before anything slow happens, so its progress bar is
        ' visible while the INI files are read. These two calls come before On Error Resume Next,
        ' so an error raised here is not suppressed by it.
        loader.Show()
        loader.BringToFront()
        ' From here to the end of the procedure, a runtime error in any statement is swallowed and
        ' execution resumes at the next statement. If a caption read fails, the assignment never
        ' happens and that control keeps the text it already had.
        On Error Resume Next
        ' Each language is tested by its own If block rather than ElseIf, so settings.ini is read
        ' again for every test. Only one block can match, because each compares against a
        ' different literal. If the value is not de, fr, it, en, sp or ru, no block runs: every
        ' caption keeps its designer text, and the bar stays where it was until it jumps to 40.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "de" Then
            ' The German block uses 10 and 20 as its checkpoints, while every other language block
            ' uses 25 and 30. Whichever block runs, the next checkpoint is 40, so the bar only
            ' ever moves forward.
            loader.ProgressBar1.Value = 10
            ' Every caption in this block comes from lang\langde.ini, section Language_DE. TAB1 to
            ' TAB7 map in order onto the seven tab pages, from Internet through Help. Those same
            ' seven pages get their background layout set at the end of this procedure.
            Internet.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB1", "")
            Work.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB2", "")
            Learn.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB3", "")
            Play.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB4", "")
            Settings.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB5", "")
            Favorites.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB6", "")
            Help.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TAB7", "")

            ' Key names in the language file do not match control names; for example, EMXPFDM
            ' fills btnfdm. This block is the only mapping between them, and all six language
            ' blocks repeat it, so a new key must be added to every block and every language file.
            btnfdm.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "EMXPFDM", "")
            btnemie.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "EMXPIE", "")
            btns.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "EMXPS", "")
            btna.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "EMXPI", "")

            ' Two of these keys, asuss and btndonate, share the control's name, while HIEMXP and
            ' TRANSEMXP do not. Read the key from the call itself, not from the control it fills.
            asuss.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "asuss", "")
            btnaemxp.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "HIEMXP", "")
            btndonate.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "btndonate", "")
            transemxp.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "TRANSEMXP", "")

            ' The menu keys are numbered mnu1 to mnu3 and fill the close, easy-mode and about
            ' items in that order.
            btnclose.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "mnu1", "")
            btneasymode.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "mnu2", "")
            btnabout.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "mnu3", "")

            ' Most context-menu captions use keys beginning with contextright, but
            ' btncontexteditor and btnqsg use their own names. HideTaskbarToolStripMenuItem reads
            ' contextrighttaskon.
            btncontexteditor.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "btncontexteditor", "")
            rcfdm.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "contextrightfdm", "")
            rcse.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "contextrightes", "")
            rcsw.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "contextrightsw", "")
            btnshowall.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "contextrightsa", "")
            btnqsg.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "btnqsg", "")
            HideTaskbarToolStripMenuItem.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "contextrighttaskon", "")
            btnupdate.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "btnupdate", "")
            bgimg.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "contextrightbgimg", "")
            stretch.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "contextrightstretch", "")
            center.Text = GetINI(Application.StartupPath & "\lang\langde.ini", "Language_DE", "contextrightcenter", "")
            ' German caption loading ends at 20; the shared steps after the language blocks
            ' continue from 40.
            loader.ProgressBar1.Value = 20
        End If
        ' The French block reads the same keys in the same order as the German one, from
        ' lang\langfr.ini, section Language_FR.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "fr" Then
            ' This is the first checkpoint used by the French, Italian, English, Spanish and
            ' Russian blocks.
            loader.ProgressBar1.Value = 25
            Internet.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB1", "")
            Work.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB2", "")
            Learn.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB3", "")
            Play.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB4", "")
            Settings.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB5", "")
            Favorites.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB6", "")
            Help.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TAB7", "")

            btnfdm.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "EMXPFDM", "")
            btnemie.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "EMXPIE", "")
            btns.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "EMXPS", "")
            btna.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "EMXPI", "")

            asuss.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "asuss", "")
            btnaemxp.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "HIEMXP", "")
            btndonate.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "btndonate", "")
            transemxp.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "TRANSEMXP", "")

            btnclose.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "mnu1", "")
            btneasymode.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "mnu2", "")
            btnabout.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "mnu3", "")

            btncontexteditor.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "btncontexteditor", "")
            rcfdm.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "contextrightfdm", "")
            rcse.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "contextrightes", "")
            rcsw.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "contextrightsw", "")
            btnshowall.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "contextrightsa", "")
            btnqsg.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "btnqsg", "")
            HideTaskbarToolStripMenuItem.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "contextrighttaskon", "")
            btnupdate.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "btnupdate", "")
            bgimg.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "contextrightbgimg", "")
            stretch.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "contextrightstretch", "")
            center.Text = GetINI(Application.StartupPath & "\lang\langfr.ini", "Language_FR", "contextrightcenter", "")
            ' This is the end checkpoint shared by every language block except the German one.
            loader.ProgressBar1.Value = 30
        End If
        ' Italian captions come from lang\langit.ini, section Language_IT. The file name and
        ' section both follow the code in settings.ini.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "it" Then
            loader.ProgressBar1.Value = 25
            ' As in every block, the full path is rebuilt from Application.StartupPath on each
            ' call, so the language files must stay in the lang folder beside the program.
            Internet.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB1", "")
            Work.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB2", "")
            Learn.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB3", "")
            Play.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB4", "")
            Settings.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB5", "")
            Favorites.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB6", "")
            Help.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TAB7", "")

            btnfdm.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "EMXPFDM", "")
            btnemie.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "EMXPIE", "")
            btns.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "EMXPS", "")
            btna.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "EMXPI", "")

            asuss.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "asuss", "")
            btnaemxp.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "HIEMXP", "")
            btndonate.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "btndonate", "")
            transemxp.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "TRANSEMXP", "")

            btnclose.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "mnu1", "")
            btneasymode.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "mnu2", "")
            btnabout.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "mnu3", "")

            btncontexteditor.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "btncontexteditor", "")
            rcfdm.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "contextrightfdm", "")
            rcse.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "contextrightes", "")
            rcsw.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "contextrightsw", "")
            btnshowall.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "contextrightsa", "")
            btnqsg.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "btnqsg", "")
            HideTaskbarToolStripMenuItem.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "contextrighttaskon", "")
            btnupdate.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "btnupdate", "")
            bgimg.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "contextrightbgimg", "")
            stretch.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "contextrightstretch", "")
            center.Text = GetINI(Application.StartupPath & "\lang\langit.ini", "Language_IT", "contextrightcenter", "")
            loader.ProgressBar1.Value = 30
        End If
        ' English captions come from lang\langen.ini, section Language_EN. Apart from the path and
        ' section, the block is identical to the others.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "en" Then
            loader.ProgressBar1.Value = 25
            Internet.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB1", "")
            Work.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB2", "")
            Learn.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB3", "")
            Play.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB4", "")
            Settings.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB5", "")
            Favorites.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB6", "")
            Help.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TAB7", "")

            btnfdm.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "EMXPFDM", "")
            btnemie.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "EMXPIE", "")
            btns.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "EMXPS", "")
            btna.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "EMXPI", "")

            asuss.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "asuss", "")
            btnaemxp.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "HIEMXP", "")
            btndonate.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "btndonate", "")
            transemxp.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "TRANSEMXP", "")

            btnclose.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "mnu1", "")
            btneasymode.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "mnu2", "")
            btnabout.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "mnu3", "")


            ' The key set here matches the other blocks exactly. A language file missing one of
            ' these keys affects only the control that key fills.
            btncontexteditor.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "btncontexteditor", "")
            rcfdm.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "contextrightfdm", "")
            rcse.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "contextrightes", "")
            rcsw.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "contextrightsw", "")
            btnshowall.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "contextrightsa", "")
            btnqsg.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "btnqsg", "")
            HideTaskbarToolStripMenuItem.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "contextrighttaskon", "")
            btnupdate.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "btnupdate", "")
            bgimg.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "contextrightbgimg", "")
            stretch.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "contextrightstretch", "")
            center.Text = GetINI(Application.StartupPath & "\lang\langen.ini", "Language_EN", "contextrightcenter", "")
            loader.ProgressBar1.Value = 30
        End If
        ' The Spanish code is sp, not es, and the file and section are named from it: langsp.ini
        ' and Language_SP. Changing the code in settings.ini means renaming both.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "sp" Then
            loader.ProgressBar1.Value = 25
            Internet.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB1", "")
            Work.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB2", "")
            Learn.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB3", "")
            Play.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB4", "")
            Settings.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB5", "")
            Favorites.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB6", "")
            Help.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TAB7", "")

            btnfdm.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "EMXPFDM", "")
            btnemie.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "EMXPIE", "")
            btns.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "EMXPS", "")
            btna.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "EMXPI", "")

            asuss.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "asuss", "")
            btnaemxp.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "HIEMXP", "")
            btndonate.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "btndonate", "")
            transemxp.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "TRANSEMXP", "")

            btnclose.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "mnu1", "")
            btneasymode.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "mnu2", "")
            btnabout.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "mnu3", "")


            btncontexteditor.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "btncontexteditor", "")
            rcfdm.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "contextrightfdm", "")
            rcse.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "contextrightes", "")
            rcsw.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "contextrightsw", "")
            btnshowall.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "contextrightsa", "")
            btnqsg.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "btnqsg", "")
            HideTaskbarToolStripMenuItem.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "contextrighttaskon", "")
            btnupdate.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "btnupdate", "")
            bgimg.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "contextrightbgimg", "")
            stretch.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "contextrightstretch", "")
            center.Text = GetINI(Application.StartupPath & "\lang\langsp.ini", "Language_SP", "contextrightcenter", "")
            ' Spanish caption loading ends at the same checkpoint as the other non-German
            ' languages.
            loader.ProgressBar1.Value = 30
        End If
        ' Russian captions come from lang\langru.ini, section Language_RU. This is the last
        ' language tested. Any code after it in settings.ini that did not match an earlier block
        ' is ignored.
        If GetINI(Application.StartupPath & "\settings.ini", "Lang_Setting", "Lang", "") = "ru" Then
            loader.ProgressBar1.Value = 25
            Internet.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB1", "")
            Work.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB2", "")
            Learn.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB3", "")
            Play.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB4", "")
            Settings.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB5", "")
            Favorites.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB6", "")
            Help.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TAB7", "")

            btnfdm.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "EMXPFDM", "")
            btnemie.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "EMXPIE", "")
            btns.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "EMXPS", "")
            btna.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "EMXPI", "")

            asuss.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "asuss", "")
            btnaemxp.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "HIEMXP", "")
            btndonate.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "btndonate", "")
            transemxp.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "TRANSEMXP", "")

            btnclose.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "mnu1", "")
            btneasymode.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "mnu2", "")
            btnabout.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "mnu3", "")

            btncontexteditor.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "btncontexteditor", "")
            rcfdm.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "contextrightfdm", "")
            rcse.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "contextrightes", "")
            rcsw.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "contextrightsw", "")
            btnshowall.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "contextrightsa", "")
            btnqsg.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "btnqsg", "")
            HideTaskbarToolStripMenuItem.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "contextrighttaskon", "")
            btnupdate.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "btnupdate", "")
            bgimg.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "contextrightbgimg", "")
            stretch.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "contextrightstretch", "")
            center.Text = GetINI(Application.StartupPath & "\lang\langru.ini", "Language_RU", "contextrightcenter", "")
            ' After this, all paths converge, whether or not a language block ran.
            loader.ProgressBar1.Value = 30
        End If

        On Error Resume Next
        ' This checkpoint is reached on every path, including when no language matched.
        loader.ProgressBar1.Value = 40
        ' The clock label is filled immediately in 24-hour form; for example, 9:05 in the evening
        ' shows as 21:05.
        ToolStripLabel1.Text = Format(Now, "HH:mm")
        ' The interval is in milliseconds, so 1000 means one tick per second. Enabling the timer
        ' here lets it start ticking once the form's message loop is running.
        timeruhr.Interval = 1000
        timeruhr.Enabled = True
        On Error Resume Next
        loader.ProgressBar1.Value = 50
        ' Skinengine runs after the captions and before the tab entries load. If it raises an
        ' error it does not handle itself, the error reaches this procedure. Because of On Error
        ' Resume Next, the rest of Skinengine is abandoned and execution continues with the next
        ' line here.
        Skinengine()
        On Error Resume Next
        ' Each tab group loads fourteen entries, keys 0 through 13, with one prefix letter per
        ' group: i, w, l, p, s and f. The same rule as for Skinengine applies to every call. A
        ' call that fails stops only that call, and the next key is still loaded.
        LoadValuesInternet("i0")
        LoadValuesInternet("i1")
        LoadValuesInternet("i2")
        LoadValuesInternet("i3")
        LoadValuesInternet("i4")
        LoadValuesInternet("i5")
        LoadValuesInternet("i6")
        LoadValuesInternet("i7")
        LoadValuesInternet("i8")
        LoadValuesInternet("i9")
        LoadValuesInternet("i10")
        LoadValuesInternet("i11")
        LoadValuesInternet("i12")
        LoadValuesInternet("i13")
        On Error Resume Next
        ' The Work tab uses the prefix w with the same fourteen keys.
        LoadValuesWork("w0")
        LoadValuesWork("w1")
        LoadValuesWork("w2")
        LoadValuesWork("w3")
        LoadValuesWork("w4")
        LoadValuesWork("w5")
        LoadValuesWork("w6")
        LoadValuesWork("w7")
        LoadValuesWork("w8")
        LoadValuesWork("w9")
        LoadValuesWork("w10")
        LoadValuesWork("w11")
        LoadValuesWork("w12")
        LoadValuesWork("w13")
        ' The bar reaches 60 after the Internet and Work groups, 70 after Learn, Play and
        ' Settings, and 80 after Favorites.
        loader.ProgressBar1.Value = 60
        On Error Resume Next
        ' The Learn tab uses the prefix l, from l0 to l13.
        LoadValuesLearn("l0")
        LoadValuesLearn("l1")
        LoadValuesLearn("l2")
        LoadValuesLearn("l3")
        LoadValuesLearn("l4")
        LoadValuesLearn("l5")
        LoadValuesLearn("l6")
        LoadValuesLearn("l7")
        LoadValuesLearn("l8")
        LoadValuesLearn("l9")
        LoadValuesLearn("l10")
        LoadValuesLearn("l11")
        LoadValuesLearn("l12")
        LoadValuesLearn("l13")
        On Error Resume Next
        ' The Play tab uses the prefix p, from p0 to p13.
        LoadValuesPlay("p0")
        LoadValuesPlay("p1")
        LoadValuesPlay("p2")
        LoadValuesPlay("p3")
        LoadValuesPlay("p4")
        LoadValuesPlay("p5")
        LoadValuesPlay("p6")
        LoadValuesPlay("p7")
        LoadValuesPlay("p8")
        LoadValuesPlay("p9")
        LoadValuesPlay("p10")
        LoadValuesPlay("p11")
        LoadValuesPlay("p12")
        LoadValuesPlay("p13")
        On Error Resume Next
        ' The Settings tab uses the prefix s, from s0 to s13.
        LoadValuesSettings("s0")
        LoadValuesSettings("s1")
        LoadValuesSettings("s2")
        LoadValuesSettings("s3")
        LoadValuesSettings("s4")
        LoadValuesSettings("s5")
        LoadValuesSettings("s6")
        LoadValuesSettings("s7")
        LoadValuesSettings("s8")
        LoadValuesSettings("s9")
        LoadValuesSettings("s10")
        LoadValuesSettings("s11")
        LoadValuesSettings("s12")
        LoadValuesSettings("s13")
        loader.ProgressBar1.Value = 70
        On Error Resume Next
        ' The Favorites tab uses the prefix f, from f0 to f13. It is the last group loaded before
        ' the style step.
        LoadValuesFavorites("f0")
        LoadValuesFavorites("f1")
        LoadValuesFavorites("f2")
        LoadValuesFavorites("f3")
        LoadValuesFavorites("f4")
        LoadValuesFavorites("f5")
        LoadValuesFavorites("f6")
        LoadValuesFavorites("f7")
        LoadValuesFavorites("f8")
        LoadValuesFavorites("f9")
        LoadValuesFavorites("f10")
        LoadValuesFavorites("f11")
        LoadValuesFavorites("f12")
        LoadValuesFavorites("f13")
        loader.ProgressBar1.Value = 80
        ' The empty Then branch means styleloader is skipped only when btnmoreon reads exactly
        ' false. Any other result, such as true or an unexpected value, runs styleloader.
        If GetINI(Application.StartupPath & "\settings.ini", "Specials", "btnmoreon", "") = "false" Then

        Else
            ' This runs after all entries are loaded, so it sees their loaded state.
            styleloader()
        End If
        ' Stretch Off selects centered backgrounds. Both menu items are set so that exactly one
        ' shows as checked, and the same layout is applied to all seven tab pages.
        If GetINI(Application.StartupPath & "\settings.ini", "Specials", "Stretch", "") = "Off" Then
            center.Checked = True
            stretch.Checked = False
            Internet.BackgroundImageLayout = ImageLayout.Center
            Work.BackgroundImageLayout = ImageLayout.Center
            Learn.BackgroundImageLayout = ImageLayout.Center
            Play.BackgroundImageLayout = ImageLayout.Center
            Settings.BackgroundImageLayout = ImageLayout.Center
            Favorites.BackgroundImageLayout = ImageLayout.Center
            Help.BackgroundImageLayout = ImageLayout.Center
        End If
        ' Stretch On is the reverse case. Any value other than On or Off matches neither block, so
        ' both checkmarks and every page layout keep their designer settings.
        If GetINI(Application.StartupPath & "\settings.ini", "Specials", "Stretch", "") = "On" Then
            center.Checked = False
            stretch.Checked = True
            Internet.BackgroundImageLayout = ImageLayout.Stretch
            Work.BackgroundImageLayout = ImageLayout.Stretch
            Learn.BackgroundImageLayout = ImageLayout.Stretch
            Play.BackgroundImageLayout = ImageLayout.Stretch
            Settings.BackgroundImageLayout = ImageLayout.Stretch
            Favorites.BackgroundImageLayout = ImageLayout.Stretch
            Help.BackgroundImageLayout = ImageLayout.Stretch
        End If
        ' The bar is filled just before closing the loader; whatever checkpoints ran earlier, this
        ' is the final value shown.
        loader.ProgressBar1.Value = 100
        ' Because this happens inside Load, the loader is gone before the main window first
        ' appears. If it stayed open it would remain on screen beside the main form.
        loader.Close()
    End Sub
End Class
