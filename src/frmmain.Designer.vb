Partial Class frmmain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmmain))
        Me.easytab = New System.Windows.Forms.TabControl()
        Me.Internet = New System.Windows.Forms.TabPage()
        Me.i13 = New System.Windows.Forms.Button()
        Me.btncontext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btncontexteditor = New System.Windows.Forms.ToolStripMenuItem()
        Me.i12 = New System.Windows.Forms.Button()
        Me.i11 = New System.Windows.Forms.Button()
        Me.i10 = New System.Windows.Forms.Button()
        Me.i9 = New System.Windows.Forms.Button()
        Me.i8 = New System.Windows.Forms.Button()
        Me.i7 = New System.Windows.Forms.Button()
        Me.i6 = New System.Windows.Forms.Button()
        Me.i5 = New System.Windows.Forms.Button()
        Me.i4 = New System.Windows.Forms.Button()
        Me.i3 = New System.Windows.Forms.Button()
        Me.i2 = New System.Windows.Forms.Button()
        Me.i1 = New System.Windows.Forms.Button()
        Me.i0 = New System.Windows.Forms.Button()
        Me.Work = New System.Windows.Forms.TabPage()
        Me.w13 = New System.Windows.Forms.Button()
        Me.w12 = New System.Windows.Forms.Button()
        Me.w11 = New System.Windows.Forms.Button()
        Me.w10 = New System.Windows.Forms.Button()
        Me.w9 = New System.Windows.Forms.Button()
        Me.w8 = New System.Windows.Forms.Button()
        Me.w7 = New System.Windows.Forms.Button()
        Me.w6 = New System.Windows.Forms.Button()
        Me.w5 = New System.Windows.Forms.Button()
        Me.w4 = New System.Windows.Forms.Button()
        Me.w3 = New System.Windows.Forms.Button()
        Me.w2 = New System.Windows.Forms.Button()
        Me.w1 = New System.Windows.Forms.Button()
        Me.w0 = New System.Windows.Forms.Button()
        Me.Learn = New System.Windows.Forms.TabPage()
        Me.l13 = New System.Windows.Forms.Button()
        Me.l12 = New System.Windows.Forms.Button()
        Me.l11 = New System.Windows.Forms.Button()
        Me.l10 = New System.Windows.Forms.Button()
        Me.l9 = New System.Windows.Forms.Button()
        Me.l8 = New System.Windows.Forms.Button()
        Me.l7 = New System.Windows.Forms.Button()
        Me.l6 = New System.Windows.Forms.Button()
        Me.l5 = New System.Windows.Forms.Button()
        Me.l4 = New System.Windows.Forms.Button()
        Me.l3 = New System.Windows.Forms.Button()
        Me.l2 = New System.Windows.Forms.Button()
        Me.l1 = New System.Windows.Forms.Button()
        Me.l0 = New System.Windows.Forms.Button()
        Me.Play = New System.Windows.Forms.TabPage()
        Me.p13 = New System.Windows.Forms.Button()
        Me.p12 = New System.Windows.Forms.Button()
        Me.p11 = New System.Windows.Forms.Button()
        Me.p10 = New System.Windows.Forms.Button()
        Me.p9 = New System.Windows.Forms.Button()
        Me.p8 = New System.Windows.Forms.Button()
        Me.p7 = New System.Windows.Forms.Button()
        Me.p6 = New System.Windows.Forms.Button()
        Me.p5 = New System.Windows.Forms.Button()
        Me.p4 = New System.Windows.Forms.Button()
        Me.p3 = New System.Windows.Forms.Button()
        Me.p2 = New System.Windows.Forms.Button()
        Me.p1 = New System.Windows.Forms.Button()
        Me.p0 = New System.Windows.Forms.Button()
        Me.Settings = New System.Windows.Forms.TabPage()
        Me.s13 = New System.Windows.Forms.Button()
        Me.s12 = New System.Windows.Forms.Button()
        Me.s11 = New System.Windows.Forms.Button()
        Me.s10 = New System.Windows.Forms.Button()
        Me.s9 = New System.Windows.Forms.Button()
        Me.s8 = New System.Windows.Forms.Button()
        Me.s7 = New System.Windows.Forms.Button()
        Me.s6 = New System.Windows.Forms.Button()
        Me.s5 = New System.Windows.Forms.Button()
        Me.s4 = New System.Windows.Forms.Button()
        Me.s3 = New System.Windows.Forms.Button()
        Me.s2 = New System.Windows.Forms.Button()
        Me.s1 = New System.Windows.Forms.Button()
        Me.s0 = New System.Windows.Forms.Button()
        Me.Favorites = New System.Windows.Forms.TabPage()
        Me.f13 = New System.Windows.Forms.Button()
        Me.f12 = New System.Windows.Forms.Button()
        Me.f11 = New System.Windows.Forms.Button()
        Me.f10 = New System.Windows.Forms.Button()
        Me.f9 = New System.Windows.Forms.Button()
        Me.f8 = New System.Windows.Forms.Button()
        Me.f7 = New System.Windows.Forms.Button()
        Me.f6 = New System.Windows.Forms.Button()
        Me.f5 = New System.Windows.Forms.Button()
        Me.f4 = New System.Windows.Forms.Button()
        Me.f3 = New System.Windows.Forms.Button()
        Me.f2 = New System.Windows.Forms.Button()
        Me.f1 = New System.Windows.Forms.Button()
        Me.f0 = New System.Windows.Forms.Button()
        Me.Help = New System.Windows.Forms.TabPage()
        Me.btnupdate = New System.Windows.Forms.Button()
        Me.btnqsg = New System.Windows.Forms.Button()
        Me.btndonate = New System.Windows.Forms.Button()
        Me.transemxp = New System.Windows.Forms.Button()
        Me.btnaemxp = New System.Windows.Forms.Button()
        Me.asuss = New System.Windows.Forms.Button()
        Me.ImgListTC = New System.Windows.Forms.ImageList(Me.components)
        Me.timeruhr = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.btna = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutEaToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.btns = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnemie = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnfdm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnmove = New System.Windows.Forms.ToolStripButton()
        Me.tsbsavedisk = New System.Windows.Forms.ToolStripButton()
        Me.btncenter = New System.Windows.Forms.ToolStripButton()
        Me.tslx = New System.Windows.Forms.ToolStripLabel()
        Me.tsly = New System.Windows.Forms.ToolStripLabel()
        Me.noti = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.notimnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnabout = New System.Windows.Forms.ToolStripMenuItem()
        Me.sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btneasymode = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnclose = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.contextfrm = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.rcse = New System.Windows.Forms.ToolStripMenuItem()
        Me.rcsw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.rcfdm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnshowall = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.HideTaskbarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.bgimg = New System.Windows.Forms.ToolStripMenuItem()
        Me.stretch = New System.Windows.Forms.ToolStripMenuItem()
        Me.center = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.emxpi = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.emxps = New System.Windows.Forms.ToolStripMenuItem()
        Me.emxpemie = New System.Windows.Forms.ToolStripMenuItem()
        Me.emxpfdm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripLabel()
        Me.easytab.SuspendLayout()
        Me.Internet.SuspendLayout()
        Me.btncontext.SuspendLayout()
        Me.Work.SuspendLayout()
        Me.Learn.SuspendLayout()
        Me.Play.SuspendLayout()
        Me.Settings.SuspendLayout()
        Me.Favorites.SuspendLayout()
        Me.Help.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.notimnu.SuspendLayout()
        Me.contextfrm.SuspendLayout()
        Me.SuspendLayout()
        '
        'easytab
        '
        Me.easytab.Controls.Add(Me.Internet)
        Me.easytab.Controls.Add(Me.Work)
        Me.easytab.Controls.Add(Me.Learn)
        Me.easytab.Controls.Add(Me.Play)
        Me.easytab.Controls.Add(Me.Settings)
        Me.easytab.Controls.Add(Me.Favorites)
        Me.easytab.Controls.Add(Me.Help)
        Me.easytab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.easytab.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.easytab.ImageList = Me.ImgListTC
        Me.easytab.Location = New System.Drawing.Point(0, 0)
        Me.easytab.Name = "easytab"
        Me.easytab.SelectedIndex = 0
        Me.easytab.Size = New System.Drawing.Size(800, 480)
        Me.easytab.TabIndex = 0
        '
        'Internet
        '
        Me.Internet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Internet.Controls.Add(Me.i13)
        Me.Internet.Controls.Add(Me.i12)
        Me.Internet.Controls.Add(Me.i11)
        Me.Internet.Controls.Add(Me.i10)
        Me.Internet.Controls.Add(Me.i9)
        Me.Internet.Controls.Add(Me.i8)
        Me.Internet.Controls.Add(Me.i7)
        Me.Internet.Controls.Add(Me.i6)
        Me.Internet.Controls.Add(Me.i5)
        Me.Internet.Controls.Add(Me.i4)
        Me.Internet.Controls.Add(Me.i3)
        Me.Internet.Controls.Add(Me.i2)
        Me.Internet.Controls.Add(Me.i1)
        Me.Internet.Controls.Add(Me.i0)
        Me.Internet.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Internet.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Internet.ImageIndex = 0
        Me.Internet.Location = New System.Drawing.Point(4, 27)
        Me.Internet.Name = "Internet"
        Me.Internet.Padding = New System.Windows.Forms.Padding(3)
        Me.Internet.Size = New System.Drawing.Size(792, 449)
        Me.Internet.TabIndex = 0
        Me.Internet.Text = "Internet "
        Me.Internet.UseVisualStyleBackColor = True
        '
        'i13
        '
        Me.i13.BackColor = System.Drawing.Color.Transparent
        Me.i13.ContextMenuStrip = Me.btncontext
        Me.i13.FlatAppearance.BorderSize = 0
        Me.i13.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.i13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.i13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.i13.Location = New System.Drawing.Point(476, 283)
        Me.i13.Name = "i13"
        Me.i13.Size = New System.Drawing.Size(128, 128)
        Me.i13.TabIndex = 17
        Me.i13.Text = "13"
        Me.i13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.i13.UseVisualStyleBackColor = False
        Me.i13.Visible = False
        '
        'btncontext
        '
        Me.btncontext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btncontexteditor})
        Me.btncontext.Name = "ContextMenuStrip1"
        Me.btncontext.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.btncontext.ShowItemToolTips = False
        Me.btncontext.Size = New System.Drawing.Size(165, 26)
        '
        'btncontexteditor
        '
        Me.btncontexteditor.Image = My.Resources.Resources.editorm
        Me.btncontexteditor.Name = "btncontexteditor"
        Me.btncontexteditor.Size = New System.Drawing.Size(164, 22)
        Me.btncontexteditor.Text = "Edit this button..."
        '
        'i12
        '
        Me.i12.BackColor = System.Drawing.Color.Transparent
        Me.i12.ContextMenuStrip = Me.btncontext
        Me.i12.FlatAppearance.BorderSize = 0
        Me.i12.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.i12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.i12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.i12.Location = New System.Drawing.Point(328, 283)
        Me.i12.Name = "i12"
        Me.i12.Size = New System.Drawing.Size(128, 128)
        Me.i12.TabIndex = 16
        Me.i12.Text = "12"
        Me.i12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.i12.UseVisualStyleBackColor = False
        Me.i12.Visible = False
        '
        'i11
        '
        Me.i11.BackColor = System.Drawing.Color.Transparent
        Me.i11.ContextMenuStrip = Me.btncontext
        Me.i11.FlatAppearance.BorderSize = 0
        Me.i11.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.i11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.i11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.i11.Location = New System.Drawing.Point(180, 283)
        Me.i11.Name = "i11"
        Me.i11.Size = New System.Drawing.Size(128, 128)
        Me.i11.TabIndex = 15
        Me.i11.Text = "11"
        Me.i11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.i11.UseVisualStyleBackColor = False
        Me.i11.Visible = False
        '
        'i10
        '
        Me.i10.BackColor = System.Drawing.Color.Transparent
        Me.i10.ContextMenuStrip = Me.btncontext
        Me.i10.FlatAppearance.BorderSize = 0
        Me.i10.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.i10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.i10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.i10.Location = New System.Drawing.Point(32, 283)
        Me.i10.Name = "i10"
        Me.i10.Size = New System.Drawing.Size(128, 128)
        Me.i10.TabIndex = 14
        Me.i10.Text = "10"
        Me.i10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.i10.UseVisualStyleBackColor = False
        Me.i10.Visible = False
        '
        'i9
        '
        Me.i9.BackColor = System.Drawing.Color.Transparent
        Me.i9.ContextMenuStrip = Me.btncontext
        Me.i9.FlatAppearance.BorderSize = 0
        Me.i9.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.i9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.i9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.i9.Location = New System.Drawing.Point(624, 149)
        Me.i9.Name = "i9"
        Me.i9.Size = New System.Drawing.Size(128, 128)
        Me.i9.TabIndex = 13
        Me.i9.Text = "9"
        Me.i9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.i9.UseVisualStyleBackColor = False
        Me.i9.Visible = False
        '
        'i8
        '
        Me.i8.BackColor = System.Drawing.Color.Transparent
        Me.i8.ContextMenuStrip = Me.btncontext
        Me.i8.FlatAppearance.BorderSize = 0
        Me.i8.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.i8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.i8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.i8.Location = New System.Drawing.Point(476, 149)
        Me.i8.Name = "i8"
        Me.i8.Size = New System.Drawing.Size(128, 128)
        Me.i8.TabIndex = 12
        Me.i8.Text = "8"
        Me.i8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.i8.UseVisualStyleBackColor = False
        Me.i8.Visible = False
        '
        'i7
        '
        Me.i7.BackColor = System.Drawing.Color.Transparent
        Me.i7.ContextMenuStrip = Me.btncontext
        Me.i7.FlatAppearance.BorderSize = 0
        Me.i7.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.i7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.i7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.i7.Location = New System.Drawing.Point(328, 149)
        Me.i7.Name = "i7"
        Me.i7.Size = New System.Drawing.Size(128, 128)
        Me.i7.TabIndex = 11
        Me.i7.Text = "7"
        Me.i7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.i7.UseVisualStyleBackColor = False
        Me.i7.Visible = False
        '
        'i6
        '
        Me.i6.BackColor = System.Drawing.Color.Transparent
        Me.i6.ContextMenuStrip = Me.btncontext
        Me.i6.FlatAppearance.BorderSize = 0
        Me.i6.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.i6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.i6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.i6.Location = New System.Drawing.Point(180, 149)
        Me.i6.Name = "i6"
        Me.i6.Size = New System.Drawing.Size(128, 128)
        Me.i6.TabIndex = 10
        Me.i6.Text = "6"
        Me.i6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.i6.UseVisualStyleBackColor = False
        Me.i6.Visible = False
        '
        'i5
        '
        Me.i5.BackColor = System.Drawing.Color.Transparent
        Me.i5.ContextMenuStrip = Me.btncontext
        Me.i5.FlatAppearance.BorderSize = 0
        Me.i5.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.i5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.i5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.i5.Location = New System.Drawing.Point(32, 149)
        Me.i5.Name = "i5"
        Me.i5.Size = New System.Drawing.Size(128, 128)
        Me.i5.TabIndex = 9
        Me.i5.Text = "5"
        Me.i5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.i5.UseVisualStyleBackColor = False
        Me.i5.Visible = False
        '
        'i4
        '
        Me.i4.BackColor = System.Drawing.Color.Transparent
        Me.i4.ContextMenuStrip = Me.btncontext
        Me.i4.FlatAppearance.BorderSize = 0
        Me.i4.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.i4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.i4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.i4.Location = New System.Drawing.Point(624, 15)
        Me.i4.Name = "i4"
        Me.i4.Size = New System.Drawing.Size(128, 128)
        Me.i4.TabIndex = 8
        Me.i4.Text = "4"
        Me.i4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.i4.UseVisualStyleBackColor = False
        Me.i4.Visible = False
        '
        'i3
        '
        Me.i3.BackColor = System.Drawing.Color.Transparent
        Me.i3.ContextMenuStrip = Me.btncontext
        Me.i3.FlatAppearance.BorderSize = 0
        Me.i3.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.i3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.i3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.i3.Location = New System.Drawing.Point(476, 15)
        Me.i3.Name = "i3"
        Me.i3.Size = New System.Drawing.Size(128, 128)
        Me.i3.TabIndex = 7
        Me.i3.Text = "3"
        Me.i3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.i3.UseVisualStyleBackColor = False
        Me.i3.Visible = False
        '
        'i2
        '
        Me.i2.BackColor = System.Drawing.Color.Transparent
        Me.i2.ContextMenuStrip = Me.btncontext
        Me.i2.FlatAppearance.BorderSize = 0
        Me.i2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.i2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.i2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.i2.Location = New System.Drawing.Point(328, 15)
        Me.i2.Name = "i2"
        Me.i2.Size = New System.Drawing.Size(128, 128)
        Me.i2.TabIndex = 6
        Me.i2.Text = "2"
        Me.i2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.i2.UseVisualStyleBackColor = False
        Me.i2.Visible = False
        '
        'i1
        '
        Me.i1.BackColor = System.Drawing.Color.Transparent
        Me.i1.ContextMenuStrip = Me.btncontext
        Me.i1.FlatAppearance.BorderSize = 0
        Me.i1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.i1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.i1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.i1.Location = New System.Drawing.Point(180, 15)
        Me.i1.Name = "i1"
        Me.i1.Size = New System.Drawing.Size(128, 128)
        Me.i1.TabIndex = 5
        Me.i1.Text = "1"
        Me.i1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.i1.UseVisualStyleBackColor = False
        Me.i1.Visible = False
        '
        'i0
        '
        Me.i0.BackColor = System.Drawing.Color.Transparent
        Me.i0.ContextMenuStrip = Me.btncontext
        Me.i0.FlatAppearance.BorderSize = 0
        Me.i0.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.i0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.i0.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.i0.Location = New System.Drawing.Point(32, 15)
        Me.i0.Name = "i0"
        Me.i0.Size = New System.Drawing.Size(128, 128)
        Me.i0.TabIndex = 1
        Me.i0.Text = "0"
        Me.i0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.i0.UseVisualStyleBackColor = False
        Me.i0.Visible = False
        '
        'Work
        '
        Me.Work.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Work.Controls.Add(Me.w13)
        Me.Work.Controls.Add(Me.w12)
        Me.Work.Controls.Add(Me.w11)
        Me.Work.Controls.Add(Me.w10)
        Me.Work.Controls.Add(Me.w9)
        Me.Work.Controls.Add(Me.w8)
        Me.Work.Controls.Add(Me.w7)
        Me.Work.Controls.Add(Me.w6)
        Me.Work.Controls.Add(Me.w5)
        Me.Work.Controls.Add(Me.w4)
        Me.Work.Controls.Add(Me.w3)
        Me.Work.Controls.Add(Me.w2)
        Me.Work.Controls.Add(Me.w1)
        Me.Work.Controls.Add(Me.w0)
        Me.Work.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Work.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Work.ImageIndex = 1
        Me.Work.Location = New System.Drawing.Point(4, 27)
        Me.Work.Name = "Work"
        Me.Work.Padding = New System.Windows.Forms.Padding(3)
        Me.Work.Size = New System.Drawing.Size(792, 449)
        Me.Work.TabIndex = 1
        Me.Work.Text = "Work "
        Me.Work.UseVisualStyleBackColor = True
        '
        'w13
        '
        Me.w13.BackColor = System.Drawing.Color.Transparent
        Me.w13.ContextMenuStrip = Me.btncontext
        Me.w13.FlatAppearance.BorderSize = 0
        Me.w13.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.w13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.w13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.w13.Location = New System.Drawing.Point(476, 283)
        Me.w13.Name = "w13"
        Me.w13.Size = New System.Drawing.Size(128, 128)
        Me.w13.TabIndex = 31
        Me.w13.Text = "13"
        Me.w13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.w13.UseVisualStyleBackColor = False
        Me.w13.Visible = False
        '
        'w12
        '
        Me.w12.BackColor = System.Drawing.Color.Transparent
        Me.w12.ContextMenuStrip = Me.btncontext
        Me.w12.FlatAppearance.BorderSize = 0
        Me.w12.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.w12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.w12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.w12.Location = New System.Drawing.Point(328, 283)
        Me.w12.Name = "w12"
        Me.w12.Size = New System.Drawing.Size(128, 128)
        Me.w12.TabIndex = 30
        Me.w12.Text = "12"
        Me.w12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.w12.UseVisualStyleBackColor = False
        Me.w12.Visible = False
        '
        'w11
        '
        Me.w11.BackColor = System.Drawing.Color.Transparent
        Me.w11.ContextMenuStrip = Me.btncontext
        Me.w11.FlatAppearance.BorderSize = 0
        Me.w11.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.w11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.w11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.w11.Location = New System.Drawing.Point(180, 283)
        Me.w11.Name = "w11"
        Me.w11.Size = New System.Drawing.Size(128, 128)
        Me.w11.TabIndex = 29
        Me.w11.Text = "11"
        Me.w11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.w11.UseVisualStyleBackColor = False
        Me.w11.Visible = False
        '
        'w10
        '
        Me.w10.BackColor = System.Drawing.Color.Transparent
        Me.w10.ContextMenuStrip = Me.btncontext
        Me.w10.FlatAppearance.BorderSize = 0
        Me.w10.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.w10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.w10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.w10.Location = New System.Drawing.Point(32, 283)
        Me.w10.Name = "w10"
        Me.w10.Size = New System.Drawing.Size(128, 128)
        Me.w10.TabIndex = 28
        Me.w10.Text = "10"
        Me.w10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.w10.UseVisualStyleBackColor = False
        Me.w10.Visible = False
        '
        'w9
        '
        Me.w9.BackColor = System.Drawing.Color.Transparent
        Me.w9.ContextMenuStrip = Me.btncontext
        Me.w9.FlatAppearance.BorderSize = 0
        Me.w9.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.w9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.w9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.w9.Location = New System.Drawing.Point(624, 149)
        Me.w9.Name = "w9"
        Me.w9.Size = New System.Drawing.Size(128, 128)
        Me.w9.TabIndex = 27
        Me.w9.Text = "9"
        Me.w9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.w9.UseVisualStyleBackColor = False
        Me.w9.Visible = False
        '
        'w8
        '
        Me.w8.BackColor = System.Drawing.Color.Transparent
        Me.w8.ContextMenuStrip = Me.btncontext
        Me.w8.FlatAppearance.BorderSize = 0
        Me.w8.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.w8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.w8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.w8.Location = New System.Drawing.Point(476, 149)
        Me.w8.Name = "w8"
        Me.w8.Size = New System.Drawing.Size(128, 128)
        Me.w8.TabIndex = 26
        Me.w8.Text = "8"
        Me.w8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.w8.UseVisualStyleBackColor = False
        Me.w8.Visible = False
        '
        'w7
        '
        Me.w7.BackColor = System.Drawing.Color.Transparent
        Me.w7.ContextMenuStrip = Me.btncontext
        Me.w7.FlatAppearance.BorderSize = 0
        Me.w7.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.w7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.w7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.w7.Location = New System.Drawing.Point(328, 149)
        Me.w7.Name = "w7"
        Me.w7.Size = New System.Drawing.Size(128, 128)
        Me.w7.TabIndex = 25
        Me.w7.Text = "7"
        Me.w7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.w7.UseVisualStyleBackColor = False
        Me.w7.Visible = False
        '
        'w6
        '
        Me.w6.BackColor = System.Drawing.Color.Transparent
        Me.w6.ContextMenuStrip = Me.btncontext
        Me.w6.FlatAppearance.BorderSize = 0
        Me.w6.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.w6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.w6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.w6.Location = New System.Drawing.Point(180, 149)
        Me.w6.Name = "w6"
        Me.w6.Size = New System.Drawing.Size(128, 128)
        Me.w6.TabIndex = 24
        Me.w6.Text = "6"
        Me.w6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.w6.UseVisualStyleBackColor = False
        Me.w6.Visible = False
        '
        'w5
        '
        Me.w5.BackColor = System.Drawing.Color.Transparent
        Me.w5.ContextMenuStrip = Me.btncontext
        Me.w5.FlatAppearance.BorderSize = 0
        Me.w5.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.w5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.w5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.w5.Location = New System.Drawing.Point(32, 149)
        Me.w5.Name = "w5"
        Me.w5.Size = New System.Drawing.Size(128, 128)
        Me.w5.TabIndex = 23
        Me.w5.Text = "5"
        Me.w5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.w5.UseVisualStyleBackColor = False
        Me.w5.Visible = False
        '
        'w4
        '
        Me.w4.BackColor = System.Drawing.Color.Transparent
        Me.w4.ContextMenuStrip = Me.btncontext
        Me.w4.FlatAppearance.BorderSize = 0
        Me.w4.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.w4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.w4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.w4.Location = New System.Drawing.Point(624, 15)
        Me.w4.Name = "w4"
        Me.w4.Size = New System.Drawing.Size(128, 128)
        Me.w4.TabIndex = 22
        Me.w4.Text = "4"
        Me.w4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.w4.UseVisualStyleBackColor = False
        Me.w4.Visible = False
        '
        'w3
        '
        Me.w3.BackColor = System.Drawing.Color.Transparent
        Me.w3.ContextMenuStrip = Me.btncontext
        Me.w3.FlatAppearance.BorderSize = 0
        Me.w3.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.w3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.w3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.w3.Location = New System.Drawing.Point(476, 15)
        Me.w3.Name = "w3"
        Me.w3.Size = New System.Drawing.Size(128, 128)
        Me.w3.TabIndex = 21
        Me.w3.Text = "3"
        Me.w3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.w3.UseVisualStyleBackColor = False
        Me.w3.Visible = False
        '
        'w2
        '
        Me.w2.BackColor = System.Drawing.Color.Transparent
        Me.w2.ContextMenuStrip = Me.btncontext
        Me.w2.FlatAppearance.BorderSize = 0
        Me.w2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.w2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.w2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.w2.Location = New System.Drawing.Point(328, 15)
        Me.w2.Name = "w2"
        Me.w2.Size = New System.Drawing.Size(128, 128)
        Me.w2.TabIndex = 20
        Me.w2.Text = "2"
        Me.w2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.w2.UseVisualStyleBackColor = False
        Me.w2.Visible = False
        '
        'w1
        '
        Me.w1.BackColor = System.Drawing.Color.Transparent
        Me.w1.ContextMenuStrip = Me.btncontext
        Me.w1.FlatAppearance.BorderSize = 0
        Me.w1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.w1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.w1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.w1.Location = New System.Drawing.Point(180, 15)
        Me.w1.Name = "w1"
        Me.w1.Size = New System.Drawing.Size(128, 128)
        Me.w1.TabIndex = 19
        Me.w1.Text = "1"
        Me.w1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.w1.UseVisualStyleBackColor = False
        Me.w1.Visible = False
        '
        'w0
        '
        Me.w0.BackColor = System.Drawing.Color.Transparent
        Me.w0.ContextMenuStrip = Me.btncontext
        Me.w0.FlatAppearance.BorderSize = 0
        Me.w0.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.w0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.w0.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.w0.Location = New System.Drawing.Point(32, 15)
        Me.w0.Name = "w0"
        Me.w0.Size = New System.Drawing.Size(128, 128)
        Me.w0.TabIndex = 18
        Me.w0.Text = "0"
        Me.w0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.w0.UseVisualStyleBackColor = False
        Me.w0.Visible = False
        '
        'Learn
        '
        Me.Learn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Learn.Controls.Add(Me.l13)
        Me.Learn.Controls.Add(Me.l12)
        Me.Learn.Controls.Add(Me.l11)
        Me.Learn.Controls.Add(Me.l10)
        Me.Learn.Controls.Add(Me.l9)
        Me.Learn.Controls.Add(Me.l8)
        Me.Learn.Controls.Add(Me.l7)
        Me.Learn.Controls.Add(Me.l6)
        Me.Learn.Controls.Add(Me.l5)
        Me.Learn.Controls.Add(Me.l4)
        Me.Learn.Controls.Add(Me.l3)
        Me.Learn.Controls.Add(Me.l2)
        Me.Learn.Controls.Add(Me.l1)
        Me.Learn.Controls.Add(Me.l0)
        Me.Learn.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Learn.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Learn.ImageIndex = 2
        Me.Learn.Location = New System.Drawing.Point(4, 27)
        Me.Learn.Name = "Learn"
        Me.Learn.Size = New System.Drawing.Size(792, 449)
        Me.Learn.TabIndex = 2
        Me.Learn.Text = "Learn "
        Me.Learn.UseVisualStyleBackColor = True
        '
        'l13
        '
        Me.l13.BackColor = System.Drawing.Color.Transparent
        Me.l13.ContextMenuStrip = Me.btncontext
        Me.l13.FlatAppearance.BorderSize = 0
        Me.l13.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.l13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.l13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.l13.Location = New System.Drawing.Point(476, 283)
        Me.l13.Name = "l13"
        Me.l13.Size = New System.Drawing.Size(128, 128)
        Me.l13.TabIndex = 45
        Me.l13.Text = "13"
        Me.l13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.l13.UseVisualStyleBackColor = False
        Me.l13.Visible = False
        '
        'l12
        '
        Me.l12.BackColor = System.Drawing.Color.Transparent
        Me.l12.ContextMenuStrip = Me.btncontext
        Me.l12.FlatAppearance.BorderSize = 0
        Me.l12.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.l12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.l12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.l12.Location = New System.Drawing.Point(328, 283)
        Me.l12.Name = "l12"
        Me.l12.Size = New System.Drawing.Size(128, 128)
        Me.l12.TabIndex = 44
        Me.l12.Text = "12"
        Me.l12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.l12.UseVisualStyleBackColor = False
        Me.l12.Visible = False
        '
        'l11
        '
        Me.l11.BackColor = System.Drawing.Color.Transparent
        Me.l11.ContextMenuStrip = Me.btncontext
        Me.l11.FlatAppearance.BorderSize = 0
        Me.l11.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.l11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.l11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.l11.Location = New System.Drawing.Point(180, 283)
        Me.l11.Name = "l11"
        Me.l11.Size = New System.Drawing.Size(128, 128)
        Me.l11.TabIndex = 43
        Me.l11.Text = "11"
        Me.l11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.l11.UseVisualStyleBackColor = False
        Me.l11.Visible = False
        '
        'l10
        '
        Me.l10.BackColor = System.Drawing.Color.Transparent
        Me.l10.ContextMenuStrip = Me.btncontext
        Me.l10.FlatAppearance.BorderSize = 0
        Me.l10.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.l10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.l10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.l10.Location = New System.Drawing.Point(32, 283)
        Me.l10.Name = "l10"
        Me.l10.Size = New System.Drawing.Size(128, 128)
        Me.l10.TabIndex = 42
        Me.l10.Text = "10"
        Me.l10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.l10.UseVisualStyleBackColor = False
        Me.l10.Visible = False
        '
        'l9
        '
        Me.l9.BackColor = System.Drawing.Color.Transparent
        Me.l9.ContextMenuStrip = Me.btncontext
        Me.l9.FlatAppearance.BorderSize = 0
        Me.l9.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.l9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.l9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.l9.Location = New System.Drawing.Point(624, 149)
        Me.l9.Name = "l9"
        Me.l9.Size = New System.Drawing.Size(128, 128)
        Me.l9.TabIndex = 41
        Me.l9.Text = "9"
        Me.l9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.l9.UseVisualStyleBackColor = False
        Me.l9.Visible = False
        '
        'l8
        '
        Me.l8.BackColor = System.Drawing.Color.Transparent
        Me.l8.ContextMenuStrip = Me.btncontext
        Me.l8.FlatAppearance.BorderSize = 0
        Me.l8.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.l8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.l8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.l8.Location = New System.Drawing.Point(476, 149)
        Me.l8.Name = "l8"
        Me.l8.Size = New System.Drawing.Size(128, 128)
        Me.l8.TabIndex = 40
        Me.l8.Text = "8"
        Me.l8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.l8.UseVisualStyleBackColor = False
        Me.l8.Visible = False
        '
        'l7
        '
        Me.l7.BackColor = System.Drawing.Color.Transparent
        Me.l7.ContextMenuStrip = Me.btncontext
        Me.l7.FlatAppearance.BorderSize = 0
        Me.l7.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.l7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.l7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.l7.Location = New System.Drawing.Point(328, 149)
        Me.l7.Name = "l7"
        Me.l7.Size = New System.Drawing.Size(128, 128)
        Me.l7.TabIndex = 39
        Me.l7.Text = "7"
        Me.l7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.l7.UseVisualStyleBackColor = False
        Me.l7.Visible = False
        '
        'l6
        '
        Me.l6.BackColor = System.Drawing.Color.Transparent
        Me.l6.ContextMenuStrip = Me.btncontext
        Me.l6.FlatAppearance.BorderSize = 0
        Me.l6.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.l6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.l6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.l6.Location = New System.Drawing.Point(180, 149)
        Me.l6.Name = "l6"
        Me.l6.Size = New System.Drawing.Size(128, 128)
        Me.l6.TabIndex = 38
        Me.l6.Text = "6"
        Me.l6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.l6.UseVisualStyleBackColor = False
        Me.l6.Visible = False
        '
        'l5
        '
        Me.l5.BackColor = System.Drawing.Color.Transparent
        Me.l5.ContextMenuStrip = Me.btncontext
        Me.l5.FlatAppearance.BorderSize = 0
        Me.l5.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.l5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.l5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.l5.Location = New System.Drawing.Point(32, 149)
        Me.l5.Name = "l5"
        Me.l5.Size = New System.Drawing.Size(128, 128)
        Me.l5.TabIndex = 37
        Me.l5.Text = "5"
        Me.l5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.l5.UseVisualStyleBackColor = False
        Me.l5.Visible = False
        '
        'l4
        '
        Me.l4.BackColor = System.Drawing.Color.Transparent
        Me.l4.ContextMenuStrip = Me.btncontext
        Me.l4.FlatAppearance.BorderSize = 0
        Me.l4.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.l4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.l4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.l4.Location = New System.Drawing.Point(624, 15)
        Me.l4.Name = "l4"
        Me.l4.Size = New System.Drawing.Size(128, 128)
        Me.l4.TabIndex = 36
        Me.l4.Text = "4"
        Me.l4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.l4.UseVisualStyleBackColor = False
        Me.l4.Visible = False
        '
        'l3
        '
        Me.l3.BackColor = System.Drawing.Color.Transparent
        Me.l3.ContextMenuStrip = Me.btncontext
        Me.l3.FlatAppearance.BorderSize = 0
        Me.l3.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.l3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.l3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.l3.Location = New System.Drawing.Point(476, 15)
        Me.l3.Name = "l3"
        Me.l3.Size = New System.Drawing.Size(128, 128)
        Me.l3.TabIndex = 35
        Me.l3.Text = "3"
        Me.l3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.l3.UseVisualStyleBackColor = False
        Me.l3.Visible = False
        '
        'l2
        '
        Me.l2.BackColor = System.Drawing.Color.Transparent
        Me.l2.ContextMenuStrip = Me.btncontext
        Me.l2.FlatAppearance.BorderSize = 0
        Me.l2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.l2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.l2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.l2.Location = New System.Drawing.Point(328, 15)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(128, 128)
        Me.l2.TabIndex = 34
        Me.l2.Text = "2"
        Me.l2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.l2.UseVisualStyleBackColor = False
        Me.l2.Visible = False
        '
        'l1
        '
        Me.l1.BackColor = System.Drawing.Color.Transparent
        Me.l1.ContextMenuStrip = Me.btncontext
        Me.l1.FlatAppearance.BorderSize = 0
        Me.l1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.l1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.l1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.l1.Location = New System.Drawing.Point(180, 15)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(128, 128)
        Me.l1.TabIndex = 33
        Me.l1.Text = "1"
        Me.l1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.l1.UseVisualStyleBackColor = False
        Me.l1.Visible = False
        '
        'l0
        '
        Me.l0.BackColor = System.Drawing.Color.Transparent
        Me.l0.ContextMenuStrip = Me.btncontext
        Me.l0.FlatAppearance.BorderSize = 0
        Me.l0.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.l0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.l0.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.l0.Location = New System.Drawing.Point(32, 15)
        Me.l0.Name = "l0"
        Me.l0.Size = New System.Drawing.Size(128, 128)
        Me.l0.TabIndex = 32
        Me.l0.Text = "0"
        Me.l0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.l0.UseVisualStyleBackColor = False
        Me.l0.Visible = False
        '
        'Play
        '
        Me.Play.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Play.Controls.Add(Me.p13)
        Me.Play.Controls.Add(Me.p12)
        Me.Play.Controls.Add(Me.p11)
        Me.Play.Controls.Add(Me.p10)
        Me.Play.Controls.Add(Me.p9)
        Me.Play.Controls.Add(Me.p8)
        Me.Play.Controls.Add(Me.p7)
        Me.Play.Controls.Add(Me.p6)
        Me.Play.Controls.Add(Me.p5)
        Me.Play.Controls.Add(Me.p4)
        Me.Play.Controls.Add(Me.p3)
        Me.Play.Controls.Add(Me.p2)
        Me.Play.Controls.Add(Me.p1)
        Me.Play.Controls.Add(Me.p0)
        Me.Play.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Play.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Play.ImageIndex = 3
        Me.Play.Location = New System.Drawing.Point(4, 27)
        Me.Play.Name = "Play"
        Me.Play.Size = New System.Drawing.Size(792, 449)
        Me.Play.TabIndex = 3
        Me.Play.Text = "Play "
        Me.Play.UseVisualStyleBackColor = True
        '
        'p13
        '
        Me.p13.BackColor = System.Drawing.Color.Transparent
        Me.p13.ContextMenuStrip = Me.btncontext
        Me.p13.FlatAppearance.BorderSize = 0
        Me.p13.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.p13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.p13.Location = New System.Drawing.Point(476, 283)
        Me.p13.Name = "p13"
        Me.p13.Size = New System.Drawing.Size(128, 128)
        Me.p13.TabIndex = 59
        Me.p13.Text = "13"
        Me.p13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p13.UseVisualStyleBackColor = False
        Me.p13.Visible = False
        '
        'p12
        '
        Me.p12.BackColor = System.Drawing.Color.Transparent
        Me.p12.ContextMenuStrip = Me.btncontext
        Me.p12.FlatAppearance.BorderSize = 0
        Me.p12.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.p12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.p12.Location = New System.Drawing.Point(328, 283)
        Me.p12.Name = "p12"
        Me.p12.Size = New System.Drawing.Size(128, 128)
        Me.p12.TabIndex = 58
        Me.p12.Text = "12"
        Me.p12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p12.UseVisualStyleBackColor = False
        Me.p12.Visible = False
        '
        'p11
        '
        Me.p11.BackColor = System.Drawing.Color.Transparent
        Me.p11.ContextMenuStrip = Me.btncontext
        Me.p11.FlatAppearance.BorderSize = 0
        Me.p11.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.p11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.p11.Location = New System.Drawing.Point(180, 283)
        Me.p11.Name = "p11"
        Me.p11.Size = New System.Drawing.Size(128, 128)
        Me.p11.TabIndex = 57
        Me.p11.Text = "11"
        Me.p11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p11.UseVisualStyleBackColor = False
        Me.p11.Visible = False
        '
        'p10
        '
        Me.p10.BackColor = System.Drawing.Color.Transparent
        Me.p10.ContextMenuStrip = Me.btncontext
        Me.p10.FlatAppearance.BorderSize = 0
        Me.p10.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.p10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.p10.Location = New System.Drawing.Point(32, 283)
        Me.p10.Name = "p10"
        Me.p10.Size = New System.Drawing.Size(128, 128)
        Me.p10.TabIndex = 56
        Me.p10.Text = "10"
        Me.p10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p10.UseVisualStyleBackColor = False
        Me.p10.Visible = False
        '
        'p9
        '
        Me.p9.BackColor = System.Drawing.Color.Transparent
        Me.p9.ContextMenuStrip = Me.btncontext
        Me.p9.FlatAppearance.BorderSize = 0
        Me.p9.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.p9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.p9.Location = New System.Drawing.Point(624, 149)
        Me.p9.Name = "p9"
        Me.p9.Size = New System.Drawing.Size(128, 128)
        Me.p9.TabIndex = 55
        Me.p9.Text = "9"
        Me.p9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p9.UseVisualStyleBackColor = False
        Me.p9.Visible = False
        '
        'p8
        '
        Me.p8.BackColor = System.Drawing.Color.Transparent
        Me.p8.ContextMenuStrip = Me.btncontext
        Me.p8.FlatAppearance.BorderSize = 0
        Me.p8.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.p8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.p8.Location = New System.Drawing.Point(476, 149)
        Me.p8.Name = "p8"
        Me.p8.Size = New System.Drawing.Size(128, 128)
        Me.p8.TabIndex = 54
        Me.p8.Text = "8"
        Me.p8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p8.UseVisualStyleBackColor = False
        Me.p8.Visible = False
        '
        'p7
        '
        Me.p7.BackColor = System.Drawing.Color.Transparent
        Me.p7.ContextMenuStrip = Me.btncontext
        Me.p7.FlatAppearance.BorderSize = 0
        Me.p7.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.p7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.p7.Location = New System.Drawing.Point(328, 149)
        Me.p7.Name = "p7"
        Me.p7.Size = New System.Drawing.Size(128, 128)
        Me.p7.TabIndex = 53
        Me.p7.Text = "7"
        Me.p7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p7.UseVisualStyleBackColor = False
        Me.p7.Visible = False
        '
        'p6
        '
        Me.p6.BackColor = System.Drawing.Color.Transparent
        Me.p6.ContextMenuStrip = Me.btncontext
        Me.p6.FlatAppearance.BorderSize = 0
        Me.p6.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.p6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.p6.Location = New System.Drawing.Point(180, 149)
        Me.p6.Name = "p6"
        Me.p6.Size = New System.Drawing.Size(128, 128)
        Me.p6.TabIndex = 52
        Me.p6.Text = "6"
        Me.p6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p6.UseVisualStyleBackColor = False
        Me.p6.Visible = False
        '
        'p5
        '
        Me.p5.BackColor = System.Drawing.Color.Transparent
        Me.p5.ContextMenuStrip = Me.btncontext
        Me.p5.FlatAppearance.BorderSize = 0
        Me.p5.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.p5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.p5.Location = New System.Drawing.Point(32, 149)
        Me.p5.Name = "p5"
        Me.p5.Size = New System.Drawing.Size(128, 128)
        Me.p5.TabIndex = 51
        Me.p5.Text = "5"
        Me.p5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p5.UseVisualStyleBackColor = False
        Me.p5.Visible = False
        '
        'p4
        '
        Me.p4.BackColor = System.Drawing.Color.Transparent
        Me.p4.ContextMenuStrip = Me.btncontext
        Me.p4.FlatAppearance.BorderSize = 0
        Me.p4.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.p4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.p4.Location = New System.Drawing.Point(624, 15)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(128, 128)
        Me.p4.TabIndex = 50
        Me.p4.Text = "4"
        Me.p4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p4.UseVisualStyleBackColor = False
        Me.p4.Visible = False
        '
        'p3
        '
        Me.p3.BackColor = System.Drawing.Color.Transparent
        Me.p3.ContextMenuStrip = Me.btncontext
        Me.p3.FlatAppearance.BorderSize = 0
        Me.p3.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.p3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.p3.Location = New System.Drawing.Point(476, 15)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(128, 128)
        Me.p3.TabIndex = 49
        Me.p3.Text = "3"
        Me.p3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p3.UseVisualStyleBackColor = False
        Me.p3.Visible = False
        '
        'p2
        '
        Me.p2.BackColor = System.Drawing.Color.Transparent
        Me.p2.ContextMenuStrip = Me.btncontext
        Me.p2.FlatAppearance.BorderSize = 0
        Me.p2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.p2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.p2.Location = New System.Drawing.Point(328, 15)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(128, 128)
        Me.p2.TabIndex = 48
        Me.p2.Text = "2"
        Me.p2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p2.UseVisualStyleBackColor = False
        Me.p2.Visible = False
        '
        'p1
        '
        Me.p1.BackColor = System.Drawing.Color.Transparent
        Me.p1.ContextMenuStrip = Me.btncontext
        Me.p1.FlatAppearance.BorderSize = 0
        Me.p1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.p1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.p1.Location = New System.Drawing.Point(180, 15)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(128, 128)
        Me.p1.TabIndex = 47
        Me.p1.Text = "1"
        Me.p1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p1.UseVisualStyleBackColor = False
        Me.p1.Visible = False
        '
        'p0
        '
        Me.p0.BackColor = System.Drawing.Color.Transparent
        Me.p0.ContextMenuStrip = Me.btncontext
        Me.p0.FlatAppearance.BorderSize = 0
        Me.p0.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.p0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.p0.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.p0.Location = New System.Drawing.Point(32, 15)
        Me.p0.Name = "p0"
        Me.p0.Size = New System.Drawing.Size(128, 128)
        Me.p0.TabIndex = 46
        Me.p0.Text = "0"
        Me.p0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.p0.UseVisualStyleBackColor = False
        Me.p0.Visible = False
        '
        'Settings
        '
        Me.Settings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Settings.Controls.Add(Me.s13)
        Me.Settings.Controls.Add(Me.s12)
        Me.Settings.Controls.Add(Me.s11)
        Me.Settings.Controls.Add(Me.s10)
        Me.Settings.Controls.Add(Me.s9)
        Me.Settings.Controls.Add(Me.s8)
        Me.Settings.Controls.Add(Me.s7)
        Me.Settings.Controls.Add(Me.s6)
        Me.Settings.Controls.Add(Me.s5)
        Me.Settings.Controls.Add(Me.s4)
        Me.Settings.Controls.Add(Me.s3)
        Me.Settings.Controls.Add(Me.s2)
        Me.Settings.Controls.Add(Me.s1)
        Me.Settings.Controls.Add(Me.s0)
        Me.Settings.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Settings.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Settings.ImageIndex = 4
        Me.Settings.Location = New System.Drawing.Point(4, 27)
        Me.Settings.Name = "Settings"
        Me.Settings.Size = New System.Drawing.Size(792, 449)
        Me.Settings.TabIndex = 4
        Me.Settings.Text = "Settings "
        Me.Settings.UseVisualStyleBackColor = True
        '
        's13
        '
        Me.s13.BackColor = System.Drawing.Color.Transparent
        Me.s13.ContextMenuStrip = Me.btncontext
        Me.s13.FlatAppearance.BorderSize = 0
        Me.s13.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.s13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.s13.Location = New System.Drawing.Point(476, 283)
        Me.s13.Name = "s13"
        Me.s13.Size = New System.Drawing.Size(128, 128)
        Me.s13.TabIndex = 73
        Me.s13.Text = "13"
        Me.s13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.s13.UseVisualStyleBackColor = False
        Me.s13.Visible = False
        '
        's12
        '
        Me.s12.BackColor = System.Drawing.Color.Transparent
        Me.s12.ContextMenuStrip = Me.btncontext
        Me.s12.FlatAppearance.BorderSize = 0
        Me.s12.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.s12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.s12.Location = New System.Drawing.Point(328, 283)
        Me.s12.Name = "s12"
        Me.s12.Size = New System.Drawing.Size(128, 128)
        Me.s12.TabIndex = 72
        Me.s12.Text = "12"
        Me.s12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.s12.UseVisualStyleBackColor = False
        Me.s12.Visible = False
        '
        's11
        '
        Me.s11.BackColor = System.Drawing.Color.Transparent
        Me.s11.ContextMenuStrip = Me.btncontext
        Me.s11.FlatAppearance.BorderSize = 0
        Me.s11.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.s11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.s11.Location = New System.Drawing.Point(180, 283)
        Me.s11.Name = "s11"
        Me.s11.Size = New System.Drawing.Size(128, 128)
        Me.s11.TabIndex = 71
        Me.s11.Text = "11"
        Me.s11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.s11.UseVisualStyleBackColor = False
        Me.s11.Visible = False
        '
        's10
        '
        Me.s10.BackColor = System.Drawing.Color.Transparent
        Me.s10.ContextMenuStrip = Me.btncontext
        Me.s10.FlatAppearance.BorderSize = 0
        Me.s10.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.s10.Location = New System.Drawing.Point(32, 283)
        Me.s10.Name = "s10"
        Me.s10.Size = New System.Drawing.Size(128, 128)
        Me.s10.TabIndex = 70
        Me.s10.Text = "10"
        Me.s10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.s10.UseVisualStyleBackColor = False
        Me.s10.Visible = False
        '
        's9
        '
        Me.s9.BackColor = System.Drawing.Color.Transparent
        Me.s9.ContextMenuStrip = Me.btncontext
        Me.s9.FlatAppearance.BorderSize = 0
        Me.s9.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.s9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.s9.Location = New System.Drawing.Point(624, 149)
        Me.s9.Name = "s9"
        Me.s9.Size = New System.Drawing.Size(128, 128)
        Me.s9.TabIndex = 69
        Me.s9.Text = "9"
        Me.s9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.s9.UseVisualStyleBackColor = False
        Me.s9.Visible = False
        '
        's8
        '
        Me.s8.BackColor = System.Drawing.Color.Transparent
        Me.s8.ContextMenuStrip = Me.btncontext
        Me.s8.FlatAppearance.BorderSize = 0
        Me.s8.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.s8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.s8.Location = New System.Drawing.Point(476, 149)
        Me.s8.Name = "s8"
        Me.s8.Size = New System.Drawing.Size(128, 128)
        Me.s8.TabIndex = 68
        Me.s8.Text = "8"
        Me.s8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.s8.UseVisualStyleBackColor = False
        Me.s8.Visible = False
        '
        's7
        '
        Me.s7.BackColor = System.Drawing.Color.Transparent
        Me.s7.ContextMenuStrip = Me.btncontext
        Me.s7.FlatAppearance.BorderSize = 0
        Me.s7.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.s7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.s7.Location = New System.Drawing.Point(328, 149)
        Me.s7.Name = "s7"
        Me.s7.Size = New System.Drawing.Size(128, 128)
        Me.s7.TabIndex = 67
        Me.s7.Text = "7"
        Me.s7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.s7.UseVisualStyleBackColor = False
        Me.s7.Visible = False
        '
        's6
        '
        Me.s6.BackColor = System.Drawing.Color.Transparent
        Me.s6.ContextMenuStrip = Me.btncontext
        Me.s6.FlatAppearance.BorderSize = 0
        Me.s6.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.s6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.s6.Location = New System.Drawing.Point(180, 149)
        Me.s6.Name = "s6"
        Me.s6.Size = New System.Drawing.Size(128, 128)
        Me.s6.TabIndex = 66
        Me.s6.Text = "6"
        Me.s6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.s6.UseVisualStyleBackColor = False
        Me.s6.Visible = False
        '
        's5
        '
        Me.s5.BackColor = System.Drawing.Color.Transparent
        Me.s5.ContextMenuStrip = Me.btncontext
        Me.s5.FlatAppearance.BorderSize = 0
        Me.s5.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.s5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.s5.Location = New System.Drawing.Point(32, 149)
        Me.s5.Name = "s5"
        Me.s5.Size = New System.Drawing.Size(128, 128)
        Me.s5.TabIndex = 65
        Me.s5.Text = "5"
        Me.s5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.s5.UseVisualStyleBackColor = False
        Me.s5.Visible = False
        '
        's4
        '
        Me.s4.BackColor = System.Drawing.Color.Transparent
        Me.s4.ContextMenuStrip = Me.btncontext
        Me.s4.FlatAppearance.BorderSize = 0
        Me.s4.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.s4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.s4.Location = New System.Drawing.Point(624, 15)
        Me.s4.Name = "s4"
        Me.s4.Size = New System.Drawing.Size(128, 128)
        Me.s4.TabIndex = 64
        Me.s4.Text = "4"
        Me.s4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.s4.UseVisualStyleBackColor = False
        Me.s4.Visible = False
        '
        's3
        '
        Me.s3.BackColor = System.Drawing.Color.Transparent
        Me.s3.ContextMenuStrip = Me.btncontext
        Me.s3.FlatAppearance.BorderSize = 0
        Me.s3.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.s3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.s3.Location = New System.Drawing.Point(476, 15)
        Me.s3.Name = "s3"
        Me.s3.Size = New System.Drawing.Size(128, 128)
        Me.s3.TabIndex = 63
        Me.s3.Text = "3"
        Me.s3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.s3.UseVisualStyleBackColor = False
        Me.s3.Visible = False
        '
        's2
        '
        Me.s2.BackColor = System.Drawing.Color.Transparent
        Me.s2.ContextMenuStrip = Me.btncontext
        Me.s2.FlatAppearance.BorderSize = 0
        Me.s2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.s2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.s2.Location = New System.Drawing.Point(328, 15)
        Me.s2.Name = "s2"
        Me.s2.Size = New System.Drawing.Size(128, 128)
        Me.s2.TabIndex = 62
        Me.s2.Text = "2"
        Me.s2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.s2.UseVisualStyleBackColor = False
        Me.s2.Visible = False
        '
        's1
        '
        Me.s1.BackColor = System.Drawing.Color.Transparent
        Me.s1.ContextMenuStrip = Me.btncontext
        Me.s1.FlatAppearance.BorderSize = 0
        Me.s1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.s1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.s1.Location = New System.Drawing.Point(180, 15)
        Me.s1.Name = "s1"
        Me.s1.Size = New System.Drawing.Size(128, 128)
        Me.s1.TabIndex = 61
        Me.s1.Text = "1"
        Me.s1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.s1.UseVisualStyleBackColor = False
        Me.s1.Visible = False
        '
        's0
        '
        Me.s0.BackColor = System.Drawing.Color.Transparent
        Me.s0.ContextMenuStrip = Me.btncontext
        Me.s0.FlatAppearance.BorderSize = 0
        Me.s0.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.s0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s0.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.s0.Location = New System.Drawing.Point(32, 15)
        Me.s0.Name = "s0"
        Me.s0.Size = New System.Drawing.Size(128, 128)
        Me.s0.TabIndex = 60
        Me.s0.Text = "0"
        Me.s0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.s0.UseVisualStyleBackColor = False
        Me.s0.Visible = False
        '
        'Favorites
        '
        Me.Favorites.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Favorites.Controls.Add(Me.f13)
        Me.Favorites.Controls.Add(Me.f12)
        Me.Favorites.Controls.Add(Me.f11)
        Me.Favorites.Controls.Add(Me.f10)
        Me.Favorites.Controls.Add(Me.f9)
        Me.Favorites.Controls.Add(Me.f8)
        Me.Favorites.Controls.Add(Me.f7)
        Me.Favorites.Controls.Add(Me.f6)
        Me.Favorites.Controls.Add(Me.f5)
        Me.Favorites.Controls.Add(Me.f4)
        Me.Favorites.Controls.Add(Me.f3)
        Me.Favorites.Controls.Add(Me.f2)
        Me.Favorites.Controls.Add(Me.f1)
        Me.Favorites.Controls.Add(Me.f0)
        Me.Favorites.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Favorites.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Favorites.ImageIndex = 5
        Me.Favorites.Location = New System.Drawing.Point(4, 27)
        Me.Favorites.Name = "Favorites"
        Me.Favorites.Size = New System.Drawing.Size(792, 449)
        Me.Favorites.TabIndex = 5
        Me.Favorites.Text = "Favorites "
        Me.Favorites.UseVisualStyleBackColor = True
        '
        'f13
        '
        Me.f13.BackColor = System.Drawing.Color.Transparent
        Me.f13.ContextMenuStrip = Me.btncontext
        Me.f13.FlatAppearance.BorderSize = 0
        Me.f13.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.f13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.f13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.f13.Location = New System.Drawing.Point(476, 283)
        Me.f13.Name = "f13"
        Me.f13.Size = New System.Drawing.Size(128, 128)
        Me.f13.TabIndex = 87
        Me.f13.Text = "13"
        Me.f13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.f13.UseVisualStyleBackColor = False
        Me.f13.Visible = False
        '
        'f12
        '
        Me.f12.BackColor = System.Drawing.Color.Transparent
        Me.f12.ContextMenuStrip = Me.btncontext
        Me.f12.FlatAppearance.BorderSize = 0
        Me.f12.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.f12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.f12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.f12.Location = New System.Drawing.Point(328, 283)
        Me.f12.Name = "f12"
        Me.f12.Size = New System.Drawing.Size(128, 128)
        Me.f12.TabIndex = 86
        Me.f12.Text = "12"
        Me.f12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.f12.UseVisualStyleBackColor = False
        Me.f12.Visible = False
        '
        'f11
        '
        Me.f11.BackColor = System.Drawing.Color.Transparent
        Me.f11.ContextMenuStrip = Me.btncontext
        Me.f11.FlatAppearance.BorderSize = 0
        Me.f11.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.f11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.f11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.f11.Location = New System.Drawing.Point(180, 283)
        Me.f11.Name = "f11"
        Me.f11.Size = New System.Drawing.Size(128, 128)
        Me.f11.TabIndex = 85
        Me.f11.Text = "11"
        Me.f11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.f11.UseVisualStyleBackColor = False
        Me.f11.Visible = False
        '
        'f10
        '
        Me.f10.BackColor = System.Drawing.Color.Transparent
        Me.f10.ContextMenuStrip = Me.btncontext
        Me.f10.FlatAppearance.BorderSize = 0
        Me.f10.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.f10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.f10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.f10.Location = New System.Drawing.Point(32, 283)
        Me.f10.Name = "f10"
        Me.f10.Size = New System.Drawing.Size(128, 128)
        Me.f10.TabIndex = 84
        Me.f10.Text = "10"
        Me.f10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.f10.UseVisualStyleBackColor = False
        Me.f10.Visible = False
        '
        'f9
        '
        Me.f9.BackColor = System.Drawing.Color.Transparent
        Me.f9.ContextMenuStrip = Me.btncontext
        Me.f9.FlatAppearance.BorderSize = 0
        Me.f9.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.f9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.f9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.f9.Location = New System.Drawing.Point(624, 149)
        Me.f9.Name = "f9"
        Me.f9.Size = New System.Drawing.Size(128, 128)
        Me.f9.TabIndex = 83
        Me.f9.Text = "9"
        Me.f9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.f9.UseVisualStyleBackColor = False
        Me.f9.Visible = False
        '
        'f8
        '
        Me.f8.BackColor = System.Drawing.Color.Transparent
        Me.f8.ContextMenuStrip = Me.btncontext
        Me.f8.FlatAppearance.BorderSize = 0
        Me.f8.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.f8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.f8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.f8.Location = New System.Drawing.Point(476, 149)
        Me.f8.Name = "f8"
        Me.f8.Size = New System.Drawing.Size(128, 128)
        Me.f8.TabIndex = 82
        Me.f8.Text = "8"
        Me.f8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.f8.UseVisualStyleBackColor = False
        Me.f8.Visible = False
        '
        'f7
        '
        Me.f7.BackColor = System.Drawing.Color.Transparent
        Me.f7.ContextMenuStrip = Me.btncontext
        Me.f7.FlatAppearance.BorderSize = 0
        Me.f7.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.f7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.f7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.f7.Location = New System.Drawing.Point(328, 149)
        Me.f7.Name = "f7"
        Me.f7.Size = New System.Drawing.Size(128, 128)
        Me.f7.TabIndex = 81
        Me.f7.Text = "7"
        Me.f7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.f7.UseVisualStyleBackColor = False
        Me.f7.Visible = False
        '
        'f6
        '
        Me.f6.BackColor = System.Drawing.Color.Transparent
        Me.f6.ContextMenuStrip = Me.btncontext
        Me.f6.FlatAppearance.BorderSize = 0
        Me.f6.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.f6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.f6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.f6.Location = New System.Drawing.Point(180, 149)
        Me.f6.Name = "f6"
        Me.f6.Size = New System.Drawing.Size(128, 128)
        Me.f6.TabIndex = 80
        Me.f6.Text = "6"
        Me.f6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.f6.UseVisualStyleBackColor = False
        Me.f6.Visible = False
        '
        'f5
        '
        Me.f5.BackColor = System.Drawing.Color.Transparent
        Me.f5.ContextMenuStrip = Me.btncontext
        Me.f5.FlatAppearance.BorderSize = 0
        Me.f5.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.f5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.f5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.f5.Location = New System.Drawing.Point(32, 149)
        Me.f5.Name = "f5"
        Me.f5.Size = New System.Drawing.Size(128, 128)
        Me.f5.TabIndex = 79
        Me.f5.Text = "5"
        Me.f5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.f5.UseVisualStyleBackColor = False
        Me.f5.Visible = False
        '
        'f4
        '
        Me.f4.BackColor = System.Drawing.Color.Transparent
        Me.f4.ContextMenuStrip = Me.btncontext
        Me.f4.FlatAppearance.BorderSize = 0
        Me.f4.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.f4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.f4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.f4.Location = New System.Drawing.Point(624, 15)
        Me.f4.Name = "f4"
        Me.f4.Size = New System.Drawing.Size(128, 128)
        Me.f4.TabIndex = 78
        Me.f4.Text = "4"
        Me.f4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.f4.UseVisualStyleBackColor = False
        Me.f4.Visible = False
        '
        'f3
        '
        Me.f3.BackColor = System.Drawing.Color.Transparent
        Me.f3.ContextMenuStrip = Me.btncontext
        Me.f3.FlatAppearance.BorderSize = 0
        Me.f3.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.f3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.f3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.f3.Location = New System.Drawing.Point(476, 15)
        Me.f3.Name = "f3"
        Me.f3.Size = New System.Drawing.Size(128, 128)
        Me.f3.TabIndex = 77
        Me.f3.Text = "3"
        Me.f3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.f3.UseVisualStyleBackColor = False
        Me.f3.Visible = False
        '
        'f2
        '
        Me.f2.BackColor = System.Drawing.Color.Transparent
        Me.f2.ContextMenuStrip = Me.btncontext
        Me.f2.FlatAppearance.BorderSize = 0
        Me.f2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.f2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.f2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.f2.Location = New System.Drawing.Point(328, 15)
        Me.f2.Name = "f2"
        Me.f2.Size = New System.Drawing.Size(128, 128)
        Me.f2.TabIndex = 76
        Me.f2.Text = "2"
        Me.f2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.f2.UseVisualStyleBackColor = False
        Me.f2.Visible = False
        '
        'f1
        '
        Me.f1.BackColor = System.Drawing.Color.Transparent
        Me.f1.ContextMenuStrip = Me.btncontext
        Me.f1.FlatAppearance.BorderSize = 0
        Me.f1.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.f1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.f1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.f1.Location = New System.Drawing.Point(180, 15)
        Me.f1.Name = "f1"
        Me.f1.Size = New System.Drawing.Size(128, 128)
        Me.f1.TabIndex = 75
        Me.f1.Text = "1"
        Me.f1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.f1.UseVisualStyleBackColor = False
        Me.f1.Visible = False
        '
        'f0
        '
        Me.f0.BackColor = System.Drawing.Color.Transparent
        Me.f0.ContextMenuStrip = Me.btncontext
        Me.f0.FlatAppearance.BorderSize = 0
        Me.f0.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.f0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.f0.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.f0.Location = New System.Drawing.Point(32, 15)
        Me.f0.Name = "f0"
        Me.f0.Size = New System.Drawing.Size(128, 128)
        Me.f0.TabIndex = 74
        Me.f0.Text = "0"
        Me.f0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.f0.UseVisualStyleBackColor = False
        Me.f0.Visible = False
        '
        'Help
        '
        Me.Help.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Help.Controls.Add(Me.btnupdate)
        Me.Help.Controls.Add(Me.btnqsg)
        Me.Help.Controls.Add(Me.btndonate)
        Me.Help.Controls.Add(Me.transemxp)
        Me.Help.Controls.Add(Me.btnaemxp)
        Me.Help.Controls.Add(Me.asuss)
        Me.Help.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Help.ImageIndex = 6
        Me.Help.Location = New System.Drawing.Point(4, 27)
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(792, 449)
        Me.Help.TabIndex = 6
        Me.Help.Text = "Help "
        Me.Help.UseVisualStyleBackColor = True
        '
        'btnupdate
        '
        Me.btnupdate.BackColor = System.Drawing.Color.Transparent
        Me.btnupdate.ContextMenuStrip = Me.btncontext
        Me.btnupdate.FlatAppearance.BorderSize = 0
        Me.btnupdate.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnupdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnupdate.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnupdate.Image = My.Resources.Resources.sync
        Me.btnupdate.Location = New System.Drawing.Point(624, 15)
        Me.btnupdate.Name = "btnupdate"
        Me.btnupdate.Size = New System.Drawing.Size(128, 128)
        Me.btnupdate.TabIndex = 80
        Me.btnupdate.Text = "Update check"
        Me.btnupdate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnupdate.UseVisualStyleBackColor = False
        '
        'btnqsg
        '
        Me.btnqsg.BackColor = System.Drawing.Color.Transparent
        Me.btnqsg.ContextMenuStrip = Me.btncontext
        Me.btnqsg.FlatAppearance.BorderSize = 0
        Me.btnqsg.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnqsg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnqsg.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnqsg.Image = My.Resources.Resources.pdf
        Me.btnqsg.Location = New System.Drawing.Point(328, 15)
        Me.btnqsg.Name = "btnqsg"
        Me.btnqsg.Size = New System.Drawing.Size(128, 128)
        Me.btnqsg.TabIndex = 79
        Me.btnqsg.Text = "Quick Start"
        Me.btnqsg.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnqsg.UseVisualStyleBackColor = False
        '
        'btndonate
        '
        Me.btndonate.BackColor = System.Drawing.Color.Transparent
        Me.btndonate.FlatAppearance.BorderSize = 0
        Me.btndonate.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btndonate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndonate.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btndonate.Image = My.Resources.Resources.paypal
        Me.btndonate.Location = New System.Drawing.Point(476, 15)
        Me.btndonate.Name = "btndonate"
        Me.btndonate.Size = New System.Drawing.Size(128, 128)
        Me.btndonate.TabIndex = 78
        Me.btndonate.Text = "Donate"
        Me.btndonate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btndonate.UseVisualStyleBackColor = False
        '
        'transemxp
        '
        Me.transemxp.BackColor = System.Drawing.Color.Transparent
        Me.transemxp.FlatAppearance.BorderSize = 0
        Me.transemxp.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.transemxp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.transemxp.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.transemxp.Image = My.Resources.Resources.language
        Me.transemxp.Location = New System.Drawing.Point(180, 15)
        Me.transemxp.Name = "transemxp"
        Me.transemxp.Size = New System.Drawing.Size(128, 128)
        Me.transemxp.TabIndex = 77
        Me.transemxp.Text = "Translate"
        Me.transemxp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.transemxp.UseVisualStyleBackColor = False
        '
        'btnaemxp
        '
        Me.btnaemxp.BackColor = System.Drawing.Color.Transparent
        Me.btnaemxp.FlatAppearance.BorderSize = 0
        Me.btnaemxp.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnaemxp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnaemxp.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btnaemxp.Image = My.Resources.Resources.logo
        Me.btnaemxp.Location = New System.Drawing.Point(32, 149)
        Me.btnaemxp.Name = "btnaemxp"
        Me.btnaemxp.Size = New System.Drawing.Size(128, 128)
        Me.btnaemxp.TabIndex = 4
        Me.btnaemxp.Text = "About EM XP"
        Me.btnaemxp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnaemxp.UseVisualStyleBackColor = False
        '
        'asuss
        '
        Me.asuss.BackColor = System.Drawing.Color.Transparent
        Me.asuss.FlatAppearance.BorderSize = 0
        Me.asuss.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.asuss.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.asuss.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.asuss.Image = My.Resources.Resources.asuslogo
        Me.asuss.Location = New System.Drawing.Point(32, 15)
        Me.asuss.Name = "asuss"
        Me.asuss.Size = New System.Drawing.Size(128, 128)
        Me.asuss.TabIndex = 3
        Me.asuss.Text = "Asus Support"
        Me.asuss.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.asuss.UseVisualStyleBackColor = False
        '
        'ImgListTC
        '
        Me.ImgListTC.ImageStream = CType(resources.GetObject("ImgListTC.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgListTC.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgListTC.Images.SetKeyName(0, "Internet.png")
        Me.ImgListTC.Images.SetKeyName(1, "work_sel.png")
        Me.ImgListTC.Images.SetKeyName(2, "learn_sel.png")
        Me.ImgListTC.Images.SetKeyName(3, "play_sel.png")
        Me.ImgListTC.Images.SetKeyName(4, "system_sel.png")
        Me.ImgListTC.Images.SetKeyName(5, "fav_sel.png")
        Me.ImgListTC.Images.SetKeyName(6, "help.png")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripButton10, Me.ToolStripButton11, Me.ToolStripButton12, Me.ToolStripLabel1, Me.ToolStripButton16, Me.ToolStripButton15, Me.ToolStripButton14, Me.ToolStripButton13, Me.ToolStripButton17, Me.ToolStripSeparator6, Me.btnmove, Me.tsbsavedisk, Me.btncenter, Me.tslx, Me.tsly})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 455)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.ShowItemToolTips = False
        Me.ToolStrip1.Size = New System.Drawing.Size(800, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btna, Me.AboutEaToolStripMenuItem, Me.btns, Me.btnemie, Me.btnfdm})
        Me.ToolStripButton8.Image = My.Resources.Resources.homem
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(125, 22)
        Me.ToolStripButton8.Text = "Easy Mode XP"
        '
        'btna
        '
        Me.btna.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btna.Image = My.Resources.Resources.infom
        Me.btna.Name = "btna"
        Me.btna.Size = New System.Drawing.Size(220, 22)
        Me.btna.Text = "About Easy Mode XP..."
        '
        'AboutEaToolStripMenuItem
        '
        Me.AboutEaToolStripMenuItem.Name = "AboutEaToolStripMenuItem"
        Me.AboutEaToolStripMenuItem.Size = New System.Drawing.Size(217, 6)
        '
        'btns
        '
        Me.btns.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btns.Image = My.Resources.Resources.configm
        Me.btns.Name = "btns"
        Me.btns.Size = New System.Drawing.Size(220, 22)
        Me.btns.Text = "Settings"
        '
        'btnemie
        '
        Me.btnemie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnemie.Image = My.Resources.Resources.editorm
        Me.btnemie.Name = "btnemie"
        Me.btnemie.Size = New System.Drawing.Size(220, 22)
        Me.btnemie.Text = "Easy Mode XP Icon Editor"
        '
        'btnfdm
        '
        Me.btnfdm.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfdm.Image = My.Resources.Resources.desktopm
        Me.btnfdm.Name = "btnfdm"
        Me.btnfdm.Size = New System.Drawing.Size(220, 22)
        Me.btnfdm.Text = "Full Desktop Mode"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Image = My.Resources.Resources.fensterm
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(113, 22)
        Me.ToolStripButton9.Text = "Easyswitcher"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = My.Resources.Resources.exitm
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton10.Text = "ToolStripButton10"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = My.Resources.Resources.tipsm
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton11.Text = "ToolStripButton11"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = My.Resources.Resources.sosm
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton12.Text = "ToolStripButton12"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.Image = My.Resources.Resources.uhrm
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(70, 22)
        Me.ToolStripLabel1.Text = "Uhrzeit"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton16.Image = My.Resources.Resources.paperbag
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton16.Text = "ToolStripButton16"
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton15.Image = My.Resources.Resources.network
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton15.Text = "ToolStripButton15"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton14.Image = My.Resources.Resources.computer
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton14.Text = "ToolStripButton14"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.Image = My.Resources.Resources.webcam2
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton13.Text = "ToolStripButton13"
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.Image = My.Resources.Resources.desktopm
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton17.Text = "ToolStripButton17"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'btnmove
        '
        Me.btnmove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnmove.Image = My.Resources.Resources.mouseverschieber
        Me.btnmove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnmove.Name = "btnmove"
        Me.btnmove.Size = New System.Drawing.Size(23, 22)
        Me.btnmove.Text = "ToolStripButton18"
        '
        'tsbsavedisk
        '
        Me.tsbsavedisk.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbsavedisk.Image = My.Resources.Resources.savedisk
        Me.tsbsavedisk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbsavedisk.Name = "tsbsavedisk"
        Me.tsbsavedisk.Size = New System.Drawing.Size(23, 22)
        Me.tsbsavedisk.Text = "ToolStripButton18"
        Me.tsbsavedisk.Visible = False
        '
        'btncenter
        '
        Me.btncenter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btncenter.Image = My.Resources.Resources.center
        Me.btncenter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btncenter.Name = "btncenter"
        Me.btncenter.Size = New System.Drawing.Size(23, 22)
        Me.btncenter.Text = "ToolStripButton18"
        Me.btncenter.Visible = False
        '
        'tslx
        '
        Me.tslx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslx.Name = "tslx"
        Me.tslx.Size = New System.Drawing.Size(24, 22)
        Me.tslx.Text = "X="
        Me.tslx.Visible = False
        '
        'tsly
        '
        Me.tsly.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsly.Name = "tsly"
        Me.tsly.Size = New System.Drawing.Size(23, 22)
        Me.tsly.Text = "Y="
        Me.tsly.Visible = False
        '
        'noti
        '
        Me.noti.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.noti.ContextMenuStrip = Me.notimnu
        Me.noti.Icon = CType(resources.GetObject("noti.Icon"), System.Drawing.Icon)
        Me.noti.Text = "Easy Mode XP"
        '
        'notimnu
        '
        Me.notimnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnabout, Me.sep1, Me.btneasymode, Me.ToolStripSeparator2, Me.btnclose})
        Me.notimnu.Name = "notimnu"
        Me.notimnu.Size = New System.Drawing.Size(185, 82)
        '
        'btnabout
        '
        Me.btnabout.Image = My.Resources.Resources.infom
        Me.btnabout.Name = "btnabout"
        Me.btnabout.Size = New System.Drawing.Size(184, 22)
        Me.btnabout.Text = "About Easy Mode XP"
        '
        'sep1
        '
        Me.sep1.Name = "sep1"
        Me.sep1.Size = New System.Drawing.Size(181, 6)
        '
        'btneasymode
        '
        Me.btneasymode.Image = My.Resources.Resources.fensterm
        Me.btneasymode.Name = "btneasymode"
        Me.btneasymode.Size = New System.Drawing.Size(184, 22)
        Me.btneasymode.Text = "Switch to Easy Mode"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(181, 6)
        '
        'btnclose
        '
        Me.btnclose.Image = My.Resources.Resources.exitm
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(184, 22)
        Me.btnclose.Text = "Exit"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "ToolStripButton7"
        '
        'contextfrm
        '
        Me.contextfrm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rcse, Me.rcsw, Me.ToolStripSeparator4, Me.rcfdm, Me.ToolStripSeparator3, Me.btnshowall, Me.ToolStripSeparator5, Me.HideTaskbarToolStripMenuItem, Me.ToolStripSeparator7, Me.bgimg})
        Me.contextfrm.Name = "contextfrm"
        Me.contextfrm.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.contextfrm.Size = New System.Drawing.Size(175, 160)
        '
        'rcse
        '
        Me.rcse.Image = My.Resources.Resources.fensterm
        Me.rcse.Name = "rcse"
        Me.rcse.Size = New System.Drawing.Size(174, 22)
        Me.rcse.Text = "Show Easyswitcher"
        '
        'rcsw
        '
        Me.rcsw.Image = My.Resources.Resources.webcam2
        Me.rcsw.Name = "rcsw"
        Me.rcsw.Size = New System.Drawing.Size(174, 22)
        Me.rcsw.Text = "Show webcam"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(171, 6)
        '
        'rcfdm
        '
        Me.rcfdm.Image = My.Resources.Resources.desktopm
        Me.rcfdm.Name = "rcfdm"
        Me.rcfdm.Size = New System.Drawing.Size(174, 22)
        Me.rcfdm.Text = "Full Desktop Mode"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(171, 6)
        '
        'btnshowall
        '
        Me.btnshowall.Image = CType(resources.GetObject("btnshowall.Image"), System.Drawing.Image)
        Me.btnshowall.Name = "btnshowall"
        Me.btnshowall.Size = New System.Drawing.Size(174, 22)
        Me.btnshowall.Text = "Show all Buttons"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(171, 6)
        '
        'HideTaskbarToolStripMenuItem
        '
        Me.HideTaskbarToolStripMenuItem.Image = My.Resources.Resources.hidetaskbar
        Me.HideTaskbarToolStripMenuItem.Name = "HideTaskbarToolStripMenuItem"
        Me.HideTaskbarToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.HideTaskbarToolStripMenuItem.Text = "Hide taskbar"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(171, 6)
        '
        'bgimg
        '
        Me.bgimg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stretch, Me.center})
        Me.bgimg.Image = My.Resources.Resources.bgimage
        Me.bgimg.Name = "bgimg"
        Me.bgimg.Size = New System.Drawing.Size(174, 22)
        Me.bgimg.Text = "Background image"
        '
        'stretch
        '
        Me.stretch.Image = My.Resources.Resources.stretch
        Me.stretch.Name = "stretch"
        Me.stretch.Size = New System.Drawing.Size(111, 22)
        Me.stretch.Text = "Stretch"
        '
        'center
        '
        Me.center.Image = My.Resources.Resources.center1
        Me.center.Name = "center"
        Me.center.Size = New System.Drawing.Size(111, 22)
        Me.center.Text = "Center"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.emxpi, Me.ToolStripSeparator1, Me.emxps, Me.emxpemie, Me.emxpfdm})
        Me.ToolStripButton1.Image = My.Resources.Resources.homem
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(125, 22)
        Me.ToolStripButton1.Text = "Easy Mode XP"
        '
        'emxpi
        '
        Me.emxpi.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emxpi.Image = My.Resources.Resources.infom
        Me.emxpi.Name = "emxpi"
        Me.emxpi.Size = New System.Drawing.Size(220, 22)
        Me.emxpi.Text = "About Easy Mode XP..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(217, 6)
        '
        'emxps
        '
        Me.emxps.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emxps.Image = My.Resources.Resources.configm
        Me.emxps.Name = "emxps"
        Me.emxps.Size = New System.Drawing.Size(220, 22)
        Me.emxps.Text = "Settings"
        '
        'emxpemie
        '
        Me.emxpemie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emxpemie.Image = My.Resources.Resources.editorm
        Me.emxpemie.Name = "emxpemie"
        Me.emxpemie.Size = New System.Drawing.Size(220, 22)
        Me.emxpemie.Text = "Easy Mode XP Icon Editor"
        '
        'emxpfdm
        '
        Me.emxpfdm.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emxpfdm.Image = My.Resources.Resources.desktopm
        Me.emxpfdm.Name = "emxpfdm"
        Me.emxpfdm.Size = New System.Drawing.Size(220, 22)
        Me.emxpfdm.Text = "Full Desktop Mode"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.fensterm
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(113, 22)
        Me.ToolStripButton2.Text = "Easyswitcher"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.exitm
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = My.Resources.Resources.tipsm
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "ToolStripButton4"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = My.Resources.Resources.sosm
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "ToolStripButton5"
        Me.ToolStripButton5.ToolTipText = "SOS"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton6.Image = My.Resources.Resources.uhrm
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(70, 22)
        Me.ToolStripButton6.Text = "Uhrzeit"
        '
        'frmmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 480)
        Me.ContextMenuStrip = Me.contextfrm
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.easytab)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(800, 480)
        Me.Name = "frmmain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Easy Mode XP"
        Me.easytab.ResumeLayout(False)
        Me.Internet.ResumeLayout(False)
        Me.btncontext.ResumeLayout(False)
        Me.Work.ResumeLayout(False)
        Me.Learn.ResumeLayout(False)
        Me.Play.ResumeLayout(False)
        Me.Settings.ResumeLayout(False)
        Me.Favorites.ResumeLayout(False)
        Me.Help.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.notimnu.ResumeLayout(False)
        Me.contextfrm.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
