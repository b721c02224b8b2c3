<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmconfig
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblthemetxt = New System.Windows.Forms.Label
        Me.btnsave = New System.Windows.Forms.Button
        Me.btnclose = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtstyle = New System.Windows.Forms.TextBox
        Me.ofd1 = New System.Windows.Forms.OpenFileDialog
        Me.listwall = New System.Windows.Forms.ListBox
        Me.lbltheme = New System.Windows.Forms.Label
        Me.groupbox = New System.Windows.Forms.GroupBox
        Me.checkru = New System.Windows.Forms.CheckBox
        Me.checksp = New System.Windows.Forms.CheckBox
        Me.checkit = New System.Windows.Forms.CheckBox
        Me.checkfr = New System.Windows.Forms.CheckBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.checkde = New System.Windows.Forms.CheckBox
        Me.checken = New System.Windows.Forms.CheckBox
        Me.lbllang = New System.Windows.Forms.Label
        Me.group0 = New System.Windows.Forms.GroupBox
        Me.btnmytheme = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.txtstylenr = New System.Windows.Forms.Label
        Me.txtnrskin = New System.Windows.Forms.TextBox
        Me.groupinterface = New System.Windows.Forms.GroupBox
        Me.chcreset = New System.Windows.Forms.CheckBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.checkborder = New System.Windows.Forms.CheckBox
        Me.piccolor2 = New System.Windows.Forms.PictureBox
        Me.llcaptioncolor = New System.Windows.Forms.LinkLabel
        Me.piccolor = New System.Windows.Forms.PictureBox
        Me.llbackcolor = New System.Windows.Forms.LinkLabel
        Me.color = New System.Windows.Forms.ColorDialog
        Me.tabconfig = New System.Windows.Forms.TabControl
        Me.tabtheme = New System.Windows.Forms.TabPage
        Me.tablang = New System.Windows.Forms.TabPage
        Me.tabinterface = New System.Windows.Forms.TabPage
        Me.tabconfi = New System.Windows.Forms.TabPage
        Me.grouptabs = New System.Windows.Forms.GroupBox
        Me.btnrename = New System.Windows.Forms.Button
        Me.ltab7 = New System.Windows.Forms.Label
        Me.txttab7 = New System.Windows.Forms.TextBox
        Me.ltab6 = New System.Windows.Forms.Label
        Me.ltab5 = New System.Windows.Forms.Label
        Me.ltab4 = New System.Windows.Forms.Label
        Me.ltab3 = New System.Windows.Forms.Label
        Me.txttab3 = New System.Windows.Forms.TextBox
        Me.txttab6 = New System.Windows.Forms.TextBox
        Me.txttab5 = New System.Windows.Forms.TextBox
        Me.txttab4 = New System.Windows.Forms.TextBox
        Me.txttab2 = New System.Windows.Forms.TextBox
        Me.ltab2 = New System.Windows.Forms.Label
        Me.txttab1 = New System.Windows.Forms.TextBox
        Me.ltab1 = New System.Windows.Forms.Label
        Me.lbltabs = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.groupbox.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.group0.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupinterface.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piccolor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piccolor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabconfig.SuspendLayout()
        Me.tabtheme.SuspendLayout()
        Me.tablang.SuspendLayout()
        Me.tabinterface.SuspendLayout()
        Me.tabconfi.SuspendLayout()
        Me.grouptabs.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblthemetxt
        '
        Me.lblthemetxt.AutoSize = True
        Me.lblthemetxt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblthemetxt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblthemetxt.Location = New System.Drawing.Point(6, 48)
        Me.lblthemetxt.Name = "lblthemetxt"
        Me.lblthemetxt.Size = New System.Drawing.Size(218, 13)
        Me.lblthemetxt.TabIndex = 3
        Me.lblthemetxt.Text = "Select new theme for Easy Mode XP:"
        '
        'btnsave
        '
        Me.btnsave.Location = New System.Drawing.Point(12, 324)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(75, 23)
        Me.btnsave.TabIndex = 5
        Me.btnsave.Text = "Save"
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'btnclose
        '
        Me.btnclose.Location = New System.Drawing.Point(254, 324)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(75, 23)
        Me.btnclose.TabIndex = 6
        Me.btnclose.Text = "Close"
        Me.btnclose.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(36, 451)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Skinname:"
        '
        'txtstyle
        '
        Me.txtstyle.Enabled = False
        Me.txtstyle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstyle.Location = New System.Drawing.Point(111, 443)
        Me.txtstyle.Name = "txtstyle"
        Me.txtstyle.Size = New System.Drawing.Size(149, 21)
        Me.txtstyle.TabIndex = 8
        '
        'ofd1
        '
        Me.ofd1.FileName = "OpenFileDialog1"
        '
        'listwall
        '
        Me.listwall.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listwall.FormattingEnabled = True
        Me.listwall.Location = New System.Drawing.Point(6, 64)
        Me.listwall.Name = "listwall"
        Me.listwall.Size = New System.Drawing.Size(285, 95)
        Me.listwall.TabIndex = 31
        '
        'lbltheme
        '
        Me.lbltheme.AutoSize = True
        Me.lbltheme.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltheme.Location = New System.Drawing.Point(28, 23)
        Me.lbltheme.Name = "lbltheme"
        Me.lbltheme.Size = New System.Drawing.Size(51, 13)
        Me.lbltheme.TabIndex = 33
        Me.lbltheme.Text = "Theme"
        '
        'groupbox
        '
        Me.groupbox.Controls.Add(Me.checkru)
        Me.groupbox.Controls.Add(Me.checksp)
        Me.groupbox.Controls.Add(Me.checkit)
        Me.groupbox.Controls.Add(Me.checkfr)
        Me.groupbox.Controls.Add(Me.PictureBox3)
        Me.groupbox.Controls.Add(Me.checkde)
        Me.groupbox.Controls.Add(Me.checken)
        Me.groupbox.Controls.Add(Me.lbllang)
        Me.groupbox.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupbox.Location = New System.Drawing.Point(6, 6)
        Me.groupbox.Name = "groupbox"
        Me.groupbox.Size = New System.Drawing.Size(297, 268)
        Me.groupbox.TabIndex = 34
        Me.groupbox.TabStop = False
        Me.groupbox.Text = "Language settings"
        '
        'checkru
        '
        Me.checkru.AutoSize = True
        Me.checkru.Location = New System.Drawing.Point(31, 213)
        Me.checkru.Name = "checkru"
        Me.checkru.Size = New System.Drawing.Size(70, 17)
        Me.checkru.TabIndex = 7
        Me.checkru.Text = "Russian"
        Me.checkru.UseVisualStyleBackColor = True
        '
        'checksp
        '
        Me.checksp.AutoSize = True
        Me.checksp.Location = New System.Drawing.Point(31, 180)
        Me.checksp.Name = "checksp"
        Me.checksp.Size = New System.Drawing.Size(71, 17)
        Me.checksp.TabIndex = 6
        Me.checksp.Text = "Spanish"
        Me.checksp.UseVisualStyleBackColor = True
        '
        'checkit
        '
        Me.checkit.AutoSize = True
        Me.checkit.Location = New System.Drawing.Point(31, 147)
        Me.checkit.Name = "checkit"
        Me.checkit.Size = New System.Drawing.Size(62, 17)
        Me.checkit.TabIndex = 5
        Me.checkit.Text = "Italian"
        Me.checkit.UseVisualStyleBackColor = True
        '
        'checkfr
        '
        Me.checkfr.AutoSize = True
        Me.checkfr.Location = New System.Drawing.Point(31, 114)
        Me.checkfr.Name = "checkfr"
        Me.checkfr.Size = New System.Drawing.Size(64, 17)
        Me.checkfr.TabIndex = 4
        Me.checkfr.Text = "French"
        Me.checkfr.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.lang
        Me.PictureBox3.Location = New System.Drawing.Point(6, 20)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'checkde
        '
        Me.checkde.AutoSize = True
        Me.checkde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkde.Location = New System.Drawing.Point(31, 81)
        Me.checkde.Name = "checkde"
        Me.checkde.Size = New System.Drawing.Size(72, 17)
        Me.checkde.TabIndex = 2
        Me.checkde.Text = "German"
        Me.checkde.UseVisualStyleBackColor = True
        '
        'checken
        '
        Me.checken.AutoSize = True
        Me.checken.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checken.Location = New System.Drawing.Point(31, 48)
        Me.checken.Name = "checken"
        Me.checken.Size = New System.Drawing.Size(66, 17)
        Me.checken.TabIndex = 1
        Me.checken.Text = "English"
        Me.checken.UseVisualStyleBackColor = True
        '
        'lbllang
        '
        Me.lbllang.AutoSize = True
        Me.lbllang.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllang.Location = New System.Drawing.Point(28, 23)
        Me.lbllang.Name = "lbllang"
        Me.lbllang.Size = New System.Drawing.Size(195, 13)
        Me.lbllang.TabIndex = 0
        Me.lbllang.Text = "Please select your language:"
        '
        'group0
        '
        Me.group0.Controls.Add(Me.btnmytheme)
        Me.group0.Controls.Add(Me.listwall)
        Me.group0.Controls.Add(Me.PictureBox2)
        Me.group0.Controls.Add(Me.lbltheme)
        Me.group0.Controls.Add(Me.lblthemetxt)
        Me.group0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.group0.Location = New System.Drawing.Point(6, 6)
        Me.group0.Name = "group0"
        Me.group0.Size = New System.Drawing.Size(297, 268)
        Me.group0.TabIndex = 35
        Me.group0.TabStop = False
        Me.group0.Text = "Theme settings"
        '
        'btnmytheme
        '
        Me.btnmytheme.Location = New System.Drawing.Point(182, 165)
        Me.btnmytheme.Name = "btnmytheme"
        Me.btnmytheme.Size = New System.Drawing.Size(109, 23)
        Me.btnmytheme.TabIndex = 35
        Me.btnmytheme.Text = "Edit..."
        Me.btnmytheme.UseVisualStyleBackColor = True
        Me.btnmytheme.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.themes
        Me.PictureBox2.Location = New System.Drawing.Point(6, 20)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 34
        Me.PictureBox2.TabStop = False
        '
        'txtstylenr
        '
        Me.txtstylenr.AutoSize = True
        Me.txtstylenr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstylenr.Location = New System.Drawing.Point(9, 425)
        Me.txtstylenr.Name = "txtstylenr"
        Me.txtstylenr.Size = New System.Drawing.Size(96, 13)
        Me.txtstylenr.TabIndex = 32
        Me.txtstylenr.Text = "Skin-Number:"
        '
        'txtnrskin
        '
        Me.txtnrskin.Enabled = False
        Me.txtnrskin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnrskin.Location = New System.Drawing.Point(111, 417)
        Me.txtnrskin.Name = "txtnrskin"
        Me.txtnrskin.Size = New System.Drawing.Size(30, 21)
        Me.txtnrskin.TabIndex = 31
        '
        'groupinterface
        '
        Me.groupinterface.Controls.Add(Me.chcreset)
        Me.groupinterface.Controls.Add(Me.PictureBox4)
        Me.groupinterface.Controls.Add(Me.checkborder)
        Me.groupinterface.Controls.Add(Me.piccolor2)
        Me.groupinterface.Controls.Add(Me.llcaptioncolor)
        Me.groupinterface.Controls.Add(Me.piccolor)
        Me.groupinterface.Controls.Add(Me.llbackcolor)
        Me.groupinterface.Location = New System.Drawing.Point(6, 6)
        Me.groupinterface.Name = "groupinterface"
        Me.groupinterface.Size = New System.Drawing.Size(297, 268)
        Me.groupinterface.TabIndex = 36
        Me.groupinterface.TabStop = False
        Me.groupinterface.Text = "Interface settings"
        '
        'chcreset
        '
        Me.chcreset.AutoSize = True
        Me.chcreset.Location = New System.Drawing.Point(6, 245)
        Me.chcreset.Name = "chcreset"
        Me.chcreset.Size = New System.Drawing.Size(116, 17)
        Me.chcreset.TabIndex = 8
        Me.chcreset.Text = "Reset to default"
        Me.chcreset.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.interfacer
        Me.PictureBox4.Location = New System.Drawing.Point(6, 20)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        '
        'checkborder
        '
        Me.checkborder.AutoSize = True
        Me.checkborder.Location = New System.Drawing.Point(31, 69)
        Me.checkborder.Name = "checkborder"
        Me.checkborder.Size = New System.Drawing.Size(146, 17)
        Me.checkborder.TabIndex = 4
        Me.checkborder.Text = "Enable button border"
        Me.checkborder.UseVisualStyleBackColor = True
        '
        'piccolor2
        '
        Me.piccolor2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.piccolor2.Location = New System.Drawing.Point(256, 44)
        Me.piccolor2.Name = "piccolor2"
        Me.piccolor2.Size = New System.Drawing.Size(16, 14)
        Me.piccolor2.TabIndex = 3
        Me.piccolor2.TabStop = False
        '
        'llcaptioncolor
        '
        Me.llcaptioncolor.AutoSize = True
        Me.llcaptioncolor.Location = New System.Drawing.Point(28, 44)
        Me.llcaptioncolor.Name = "llcaptioncolor"
        Me.llcaptioncolor.Size = New System.Drawing.Size(148, 13)
        Me.llcaptioncolor.TabIndex = 2
        Me.llcaptioncolor.TabStop = True
        Me.llcaptioncolor.Text = "Set button caption color:"
        '
        'piccolor
        '
        Me.piccolor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.piccolor.Location = New System.Drawing.Point(256, 24)
        Me.piccolor.Name = "piccolor"
        Me.piccolor.Size = New System.Drawing.Size(16, 14)
        Me.piccolor.TabIndex = 1
        Me.piccolor.TabStop = False
        '
        'llbackcolor
        '
        Me.llbackcolor.AutoSize = True
        Me.llbackcolor.Location = New System.Drawing.Point(28, 23)
        Me.llbackcolor.Name = "llbackcolor"
        Me.llbackcolor.Size = New System.Drawing.Size(174, 13)
        Me.llbackcolor.TabIndex = 0
        Me.llbackcolor.TabStop = True
        Me.llbackcolor.Text = "Set button background color:"
        '
        'tabconfig
        '
        Me.tabconfig.Controls.Add(Me.tabtheme)
        Me.tabconfig.Controls.Add(Me.tablang)
        Me.tabconfig.Controls.Add(Me.tabinterface)
        Me.tabconfig.Controls.Add(Me.tabconfi)
        Me.tabconfig.Location = New System.Drawing.Point(12, 12)
        Me.tabconfig.Name = "tabconfig"
        Me.tabconfig.SelectedIndex = 0
        Me.tabconfig.Size = New System.Drawing.Size(317, 306)
        Me.tabconfig.TabIndex = 38
        '
        'tabtheme
        '
        Me.tabtheme.BackColor = System.Drawing.Color.Transparent
        Me.tabtheme.Controls.Add(Me.group0)
        Me.tabtheme.Location = New System.Drawing.Point(4, 22)
        Me.tabtheme.Name = "tabtheme"
        Me.tabtheme.Padding = New System.Windows.Forms.Padding(3)
        Me.tabtheme.Size = New System.Drawing.Size(309, 280)
        Me.tabtheme.TabIndex = 0
        Me.tabtheme.Text = "Theme"
        Me.tabtheme.UseVisualStyleBackColor = True
        '
        'tablang
        '
        Me.tablang.Controls.Add(Me.groupbox)
        Me.tablang.Location = New System.Drawing.Point(4, 22)
        Me.tablang.Name = "tablang"
        Me.tablang.Padding = New System.Windows.Forms.Padding(3)
        Me.tablang.Size = New System.Drawing.Size(309, 280)
        Me.tablang.TabIndex = 1
        Me.tablang.Text = "Language"
        Me.tablang.UseVisualStyleBackColor = True
        '
        'tabinterface
        '
        Me.tabinterface.Controls.Add(Me.groupinterface)
        Me.tabinterface.Location = New System.Drawing.Point(4, 22)
        Me.tabinterface.Name = "tabinterface"
        Me.tabinterface.Padding = New System.Windows.Forms.Padding(3)
        Me.tabinterface.Size = New System.Drawing.Size(309, 280)
        Me.tabinterface.TabIndex = 2
        Me.tabinterface.Text = "Interface"
        Me.tabinterface.UseVisualStyleBackColor = True
        '
        'tabconfi
        '
        Me.tabconfi.Controls.Add(Me.grouptabs)
        Me.tabconfi.Location = New System.Drawing.Point(4, 22)
        Me.tabconfi.Name = "tabconfi"
        Me.tabconfi.Padding = New System.Windows.Forms.Padding(3)
        Me.tabconfi.Size = New System.Drawing.Size(309, 280)
        Me.tabconfi.TabIndex = 3
        Me.tabconfi.Text = "Tabs"
        Me.tabconfi.UseVisualStyleBackColor = True
        '
        'grouptabs
        '
        Me.grouptabs.Controls.Add(Me.btnrename)
        Me.grouptabs.Controls.Add(Me.ltab7)
        Me.grouptabs.Controls.Add(Me.txttab7)
        Me.grouptabs.Controls.Add(Me.ltab6)
        Me.grouptabs.Controls.Add(Me.ltab5)
        Me.grouptabs.Controls.Add(Me.ltab4)
        Me.grouptabs.Controls.Add(Me.ltab3)
        Me.grouptabs.Controls.Add(Me.txttab3)
        Me.grouptabs.Controls.Add(Me.txttab6)
        Me.grouptabs.Controls.Add(Me.txttab5)
        Me.grouptabs.Controls.Add(Me.txttab4)
        Me.grouptabs.Controls.Add(Me.txttab2)
        Me.grouptabs.Controls.Add(Me.ltab2)
        Me.grouptabs.Controls.Add(Me.txttab1)
        Me.grouptabs.Controls.Add(Me.ltab1)
        Me.grouptabs.Controls.Add(Me.lbltabs)
        Me.grouptabs.Controls.Add(Me.PictureBox1)
        Me.grouptabs.Location = New System.Drawing.Point(6, 6)
        Me.grouptabs.Name = "grouptabs"
        Me.grouptabs.Size = New System.Drawing.Size(297, 268)
        Me.grouptabs.TabIndex = 9
        Me.grouptabs.TabStop = False
        Me.grouptabs.Text = "Tab settings"
        '
        'btnrename
        '
        Me.btnrename.Location = New System.Drawing.Point(190, 239)
        Me.btnrename.Name = "btnrename"
        Me.btnrename.Size = New System.Drawing.Size(101, 23)
        Me.btnrename.TabIndex = 24
        Me.btnrename.Text = "Rename"
        Me.btnrename.UseVisualStyleBackColor = True
        '
        'ltab7
        '
        Me.ltab7.AutoSize = True
        Me.ltab7.Location = New System.Drawing.Point(6, 212)
        Me.ltab7.Name = "ltab7"
        Me.ltab7.Size = New System.Drawing.Size(44, 13)
        Me.ltab7.TabIndex = 23
        Me.ltab7.Text = "Tab 7:"
        '
        'txttab7
        '
        Me.txttab7.Location = New System.Drawing.Point(117, 209)
        Me.txttab7.Name = "txttab7"
        Me.txttab7.Size = New System.Drawing.Size(174, 21)
        Me.txttab7.TabIndex = 7
        '
        'ltab6
        '
        Me.ltab6.AutoSize = True
        Me.ltab6.Location = New System.Drawing.Point(6, 185)
        Me.ltab6.Name = "ltab6"
        Me.ltab6.Size = New System.Drawing.Size(44, 13)
        Me.ltab6.TabIndex = 21
        Me.ltab6.Text = "Tab 6:"
        '
        'ltab5
        '
        Me.ltab5.AutoSize = True
        Me.ltab5.Location = New System.Drawing.Point(6, 158)
        Me.ltab5.Name = "ltab5"
        Me.ltab5.Size = New System.Drawing.Size(44, 13)
        Me.ltab5.TabIndex = 20
        Me.ltab5.Text = "Tab 5:"
        '
        'ltab4
        '
        Me.ltab4.AutoSize = True
        Me.ltab4.Location = New System.Drawing.Point(6, 131)
        Me.ltab4.Name = "ltab4"
        Me.ltab4.Size = New System.Drawing.Size(44, 13)
        Me.ltab4.TabIndex = 19
        Me.ltab4.Text = "Tab 4:"
        '
        'ltab3
        '
        Me.ltab3.AutoSize = True
        Me.ltab3.Location = New System.Drawing.Point(6, 104)
        Me.ltab3.Name = "ltab3"
        Me.ltab3.Size = New System.Drawing.Size(44, 13)
        Me.ltab3.TabIndex = 18
        Me.ltab3.Text = "Tab 3:"
        '
        'txttab3
        '
        Me.txttab3.Location = New System.Drawing.Point(117, 101)
        Me.txttab3.Name = "txttab3"
        Me.txttab3.Size = New System.Drawing.Size(174, 21)
        Me.txttab3.TabIndex = 3
        '
        'txttab6
        '
        Me.txttab6.Location = New System.Drawing.Point(117, 182)
        Me.txttab6.Name = "txttab6"
        Me.txttab6.Size = New System.Drawing.Size(174, 21)
        Me.txttab6.TabIndex = 6
        '
        'txttab5
        '
        Me.txttab5.Location = New System.Drawing.Point(117, 155)
        Me.txttab5.Name = "txttab5"
        Me.txttab5.Size = New System.Drawing.Size(174, 21)
        Me.txttab5.TabIndex = 5
        '
        'txttab4
        '
        Me.txttab4.Location = New System.Drawing.Point(117, 128)
        Me.txttab4.Name = "txttab4"
        Me.txttab4.Size = New System.Drawing.Size(174, 21)
        Me.txttab4.TabIndex = 4
        '
        'txttab2
        '
        Me.txttab2.Location = New System.Drawing.Point(117, 74)
        Me.txttab2.Name = "txttab2"
        Me.txttab2.Size = New System.Drawing.Size(174, 21)
        Me.txttab2.TabIndex = 2
        '
        'ltab2
        '
        Me.ltab2.AutoSize = True
        Me.ltab2.Location = New System.Drawing.Point(6, 77)
        Me.ltab2.Name = "ltab2"
        Me.ltab2.Size = New System.Drawing.Size(44, 13)
        Me.ltab2.TabIndex = 12
        Me.ltab2.Text = "Tab 2:"
        '
        'txttab1
        '
        Me.txttab1.Location = New System.Drawing.Point(117, 47)
        Me.txttab1.Name = "txttab1"
        Me.txttab1.Size = New System.Drawing.Size(174, 21)
        Me.txttab1.TabIndex = 1
        '
        'ltab1
        '
        Me.ltab1.AutoSize = True
        Me.ltab1.Location = New System.Drawing.Point(6, 50)
        Me.ltab1.Name = "ltab1"
        Me.ltab1.Size = New System.Drawing.Size(44, 13)
        Me.ltab1.TabIndex = 10
        Me.ltab1.Text = "Tab 1:"
        '
        'lbltabs
        '
        Me.lbltabs.AutoSize = True
        Me.lbltabs.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltabs.Location = New System.Drawing.Point(29, 23)
        Me.lbltabs.Name = "lbltabs"
        Me.lbltabs.Size = New System.Drawing.Size(124, 13)
        Me.lbltabs.TabIndex = 9
        Me.lbltabs.Text = "Change tab name:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.tab
        Me.PictureBox1.Location = New System.Drawing.Point(6, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'frmconfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(341, 359)
        Me.Controls.Add(Me.tabconfig)
        Me.Controls.Add(Me.txtstylenr)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtnrskin)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.txtstyle)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "frmconfig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Easy Mode XP Configuration"
        Me.groupbox.ResumeLayout(False)
        Me.groupbox.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.group0.ResumeLayout(False)
        Me.group0.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupinterface.ResumeLayout(False)
        Me.groupinterface.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piccolor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piccolor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabconfig.ResumeLayout(False)
        Me.tabtheme.ResumeLayout(False)
        Me.tablang.ResumeLayout(False)
        Me.tabinterface.ResumeLayout(False)
        Me.tabconfi.ResumeLayout(False)
        Me.grouptabs.ResumeLayout(False)
        Me.grouptabs.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblthemetxt As System.Windows.Forms.Label
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtstyle As System.Windows.Forms.TextBox
    Friend WithEvents ofd1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents listwall As System.Windows.Forms.ListBox
    Friend WithEvents lbltheme As System.Windows.Forms.Label
    Friend WithEvents groupbox As System.Windows.Forms.GroupBox
    Friend WithEvents lbllang As System.Windows.Forms.Label
    Friend WithEvents checkde As System.Windows.Forms.CheckBox
    Friend WithEvents checken As System.Windows.Forms.CheckBox
    Friend WithEvents group0 As System.Windows.Forms.GroupBox
    Friend WithEvents txtnrskin As System.Windows.Forms.TextBox
    Friend WithEvents txtstylenr As System.Windows.Forms.Label
    Friend WithEvents groupinterface As System.Windows.Forms.GroupBox
    Friend WithEvents color As System.Windows.Forms.ColorDialog
    Friend WithEvents llbackcolor As System.Windows.Forms.LinkLabel
    Friend WithEvents piccolor As System.Windows.Forms.PictureBox
    Friend WithEvents piccolor2 As System.Windows.Forms.PictureBox
    Friend WithEvents llcaptioncolor As System.Windows.Forms.LinkLabel
    Friend WithEvents checkborder As System.Windows.Forms.CheckBox
    Friend WithEvents tabconfig As System.Windows.Forms.TabControl
    Friend WithEvents tabtheme As System.Windows.Forms.TabPage
    Friend WithEvents tablang As System.Windows.Forms.TabPage
    Friend WithEvents tabinterface As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents checkfr As System.Windows.Forms.CheckBox
    Friend WithEvents checkit As System.Windows.Forms.CheckBox
    Friend WithEvents tabconfi As System.Windows.Forms.TabPage
    Friend WithEvents grouptabs As System.Windows.Forms.GroupBox
    Friend WithEvents lbltabs As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txttab2 As System.Windows.Forms.TextBox
    Friend WithEvents ltab2 As System.Windows.Forms.Label
    Friend WithEvents txttab1 As System.Windows.Forms.TextBox
    Friend WithEvents ltab1 As System.Windows.Forms.Label
    Friend WithEvents ltab6 As System.Windows.Forms.Label
    Friend WithEvents ltab5 As System.Windows.Forms.Label
    Friend WithEvents ltab4 As System.Windows.Forms.Label
    Friend WithEvents ltab3 As System.Windows.Forms.Label
    Friend WithEvents txttab3 As System.Windows.Forms.TextBox
    Friend WithEvents txttab6 As System.Windows.Forms.TextBox
    Friend WithEvents txttab5 As System.Windows.Forms.TextBox
    Friend WithEvents txttab4 As System.Windows.Forms.TextBox
    Friend WithEvents ltab7 As System.Windows.Forms.Label
    Friend WithEvents txttab7 As System.Windows.Forms.TextBox
    Friend WithEvents chcreset As System.Windows.Forms.CheckBox
    Friend WithEvents btnrename As System.Windows.Forms.Button
    Friend WithEvents btnmytheme As System.Windows.Forms.Button
    Friend WithEvents checkru As System.Windows.Forms.CheckBox
    Friend WithEvents checksp As System.Windows.Forms.CheckBox
End Class
