<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Editor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Editor))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txticon = New System.Windows.Forms.TextBox
        Me.btnico = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnsave = New System.Windows.Forms.Button
        Me.btnchancel = New System.Windows.Forms.Button
        Me.txtapp = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ofdapp = New System.Windows.Forms.OpenFileDialog
        Me.checkon = New System.Windows.Forms.CheckBox
        Me.txtnr = New System.Windows.Forms.TextBox
        Me.listtab = New System.Windows.Forms.ListBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtname = New System.Windows.Forms.TextBox
        Me.checkoff = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btndelete = New System.Windows.Forms.Button
        Me.btnrestart = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ofdico = New System.Windows.Forms.OpenFileDialog
        Me.Label3 = New System.Windows.Forms.Label
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog
        Me.btnfile = New System.Windows.Forms.Button
        Me.btnfolder = New System.Windows.Forms.Button
        Me.btnadress = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Tab and Button:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(202, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Button icon:"
        '
        'txticon
        '
        Me.txticon.BackColor = System.Drawing.SystemColors.Control
        Me.txticon.Enabled = False
        Me.txticon.Location = New System.Drawing.Point(202, 139)
        Me.txticon.Name = "txticon"
        Me.txticon.ReadOnly = True
        Me.txticon.Size = New System.Drawing.Size(266, 21)
        Me.txticon.TabIndex = 8
        '
        'btnico
        '
        Me.btnico.Location = New System.Drawing.Point(474, 138)
        Me.btnico.Name = "btnico"
        Me.btnico.Size = New System.Drawing.Size(40, 21)
        Me.btnico.TabIndex = 7
        Me.btnico.Text = "..."
        Me.btnico.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(202, 166)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(312, 157)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Icon preview"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(3, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(306, 137)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btnsave
        '
        Me.btnsave.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnsave.Location = New System.Drawing.Point(103, 391)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(84, 23)
        Me.btnsave.TabIndex = 11
        Me.btnsave.Text = "Save"
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'btnchancel
        '
        Me.btnchancel.Location = New System.Drawing.Point(429, 390)
        Me.btnchancel.Name = "btnchancel"
        Me.btnchancel.Size = New System.Drawing.Size(85, 23)
        Me.btnchancel.TabIndex = 13
        Me.btnchancel.Text = "Close"
        Me.btnchancel.UseVisualStyleBackColor = True
        '
        'txtapp
        '
        Me.txtapp.BackColor = System.Drawing.SystemColors.Control
        Me.txtapp.Enabled = False
        Me.txtapp.Location = New System.Drawing.Point(202, 59)
        Me.txtapp.Name = "txtapp"
        Me.txtapp.Size = New System.Drawing.Size(186, 21)
        Me.txtapp.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(34, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(266, 14)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Create or change your Easy Mode Style"
        '
        'checkon
        '
        Me.checkon.AutoSize = True
        Me.checkon.Checked = True
        Me.checkon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkon.Enabled = False
        Me.checkon.Location = New System.Drawing.Point(202, 329)
        Me.checkon.Name = "checkon"
        Me.checkon.Size = New System.Drawing.Size(62, 17)
        Me.checkon.TabIndex = 9
        Me.checkon.Text = "Online"
        Me.checkon.UseVisualStyleBackColor = True
        '
        'txtnr
        '
        Me.txtnr.Enabled = False
        Me.txtnr.Location = New System.Drawing.Point(124, 460)
        Me.txtnr.Name = "txtnr"
        Me.txtnr.Size = New System.Drawing.Size(63, 21)
        Me.txtnr.TabIndex = 13
        '
        'listtab
        '
        Me.listtab.FormattingEnabled = True
        Me.listtab.Items.AddRange(New Object() {"Internet - Button 1", "Internet - Button 2", "Internet - Button 3", "Internet - Button 4", "Internet - Button 5", "Internet - Button 6", "Internet - Button 7", "Internet - Button 8", "Internet - Button 9", "Internet - Button 10", "Internet - Button 11", "Internet - Button 12", "Internet - Button 13", "Internet - Button 14", "Work - Button 1", "Work - Button 2", "Work - Button 3", "Work - Button 4", "Work - Button 5", "Work - Button 6", "Work - Button 7", "Work - Button 8", "Work - Button 9", "Work - Button 10", "Work - Button 11", "Work - Button 12", "Work - Button 13", "Work - Button 14", "Learn - Button 1", "Learn - Button 2", "Learn - Button 3", "Learn - Button 4", "Learn - Button 5", "Learn - Button 6", "Learn - Button 7", "Learn - Button 8", "Learn - Button 9", "Learn - Button 10", "Learn - Button 11", "Learn - Button 12", "Learn - Button 13", "Learn - Button 14", "Play - Button 1", "Play - Button 2", "Play - Button 3", "Play - Button 4", "Play - Button 5", "Play - Button 6", "Play - Button 7", "Play - Button 8", "Play - Button 9", "Play - Button 10", "Play - Button 11", "Play - Button 12", "Play - Button 13", "Play - Button 14", "Settings - Button 1", "Settings - Button 2", "Settings - Button 3", "Settings - Button 4", "Settings - Button 5", "Settings - Button 6", "Settings - Button 7", "Settings - Button 8", "Settings - Button 9", "Settings - Button 10", "Settings - Button 11", "Settings - Button 12", "Settings - Button 13", "Settings - Button 14", "Favorites - Button 1", "Favorites - Button 2", "Favorites - Button 3", "Favorites - Button 4", "Favorites - Button 5", "Favorites - Button 6", "Favorites - Button 7", "Favorites - Button 8", "Favorites - Button 9", "Favorites - Button 10", "Favorites - Button 11", "Favorites - Button 12", "Favorites - Button 13", "Favorites - Button 14"})
        Me.listtab.Location = New System.Drawing.Point(12, 56)
        Me.listtab.Name = "listtab"
        Me.listtab.Size = New System.Drawing.Size(175, 329)
        Me.listtab.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(199, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Button caption:"
        '
        'txtname
        '
        Me.txtname.BackColor = System.Drawing.SystemColors.Control
        Me.txtname.Enabled = False
        Me.txtname.Location = New System.Drawing.Point(202, 99)
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(312, 21)
        Me.txtname.TabIndex = 6
        '
        'checkoff
        '
        Me.checkoff.AutoSize = True
        Me.checkoff.Enabled = False
        Me.checkoff.Location = New System.Drawing.Point(202, 352)
        Me.checkoff.Name = "checkoff"
        Me.checkoff.Size = New System.Drawing.Size(63, 17)
        Me.checkoff.TabIndex = 10
        Me.checkoff.Text = "Offline"
        Me.checkoff.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 463)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Internal keycode:"
        '
        'btndelete
        '
        Me.btndelete.Enabled = False
        Me.btndelete.Location = New System.Drawing.Point(12, 391)
        Me.btndelete.Name = "btndelete"
        Me.btndelete.Size = New System.Drawing.Size(84, 23)
        Me.btndelete.TabIndex = 14
        Me.btndelete.Text = "Delete"
        Me.btndelete.UseVisualStyleBackColor = True
        '
        'btnrestart
        '
        Me.btnrestart.Location = New System.Drawing.Point(199, 391)
        Me.btnrestart.Name = "btnrestart"
        Me.btnrestart.Size = New System.Drawing.Size(175, 23)
        Me.btnrestart.TabIndex = 12
        Me.btnrestart.Text = "Restart Easy Mode XP"
        Me.btnrestart.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 100
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(199, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Select application type:"
        '
        'btnfile
        '
        Me.btnfile.Enabled = False
        Me.btnfile.Image = Global.Easy_Mode_XP.My.Resources.Resources.file
        Me.btnfile.Location = New System.Drawing.Point(394, 56)
        Me.btnfile.Name = "btnfile"
        Me.btnfile.Size = New System.Drawing.Size(36, 24)
        Me.btnfile.TabIndex = 2
        Me.btnfile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnfile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnfile.UseVisualStyleBackColor = True
        '
        'btnfolder
        '
        Me.btnfolder.Enabled = False
        Me.btnfolder.Image = CType(resources.GetObject("btnfolder.Image"), System.Drawing.Image)
        Me.btnfolder.Location = New System.Drawing.Point(436, 56)
        Me.btnfolder.Name = "btnfolder"
        Me.btnfolder.Size = New System.Drawing.Size(36, 24)
        Me.btnfolder.TabIndex = 3
        Me.btnfolder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnfolder.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnfolder.UseVisualStyleBackColor = True
        '
        'btnadress
        '
        Me.btnadress.Enabled = False
        Me.btnadress.Image = CType(resources.GetObject("btnadress.Image"), System.Drawing.Image)
        Me.btnadress.Location = New System.Drawing.Point(478, 56)
        Me.btnadress.Name = "btnadress"
        Me.btnadress.Size = New System.Drawing.Size(36, 24)
        Me.btnadress.TabIndex = 4
        Me.btnadress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnadress.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnadress.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.Easy_Mode_XP.My.Resources.Resources.editorm
        Me.PictureBox2.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 20
        Me.PictureBox2.TabStop = False
        '
        'Editor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 425)
        Me.Controls.Add(Me.btnfile)
        Me.Controls.Add(Me.btnfolder)
        Me.Controls.Add(Me.btnadress)
        Me.Controls.Add(Me.btnrestart)
        Me.Controls.Add(Me.txticon)
        Me.Controls.Add(Me.txtapp)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.btndelete)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.checkoff)
        Me.Controls.Add(Me.txtname)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.listtab)
        Me.Controls.Add(Me.txtnr)
        Me.Controls.Add(Me.checkon)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnchancel)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnico)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "Editor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Easy Mode XP Icon Editor"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txticon As System.Windows.Forms.TextBox
    Friend WithEvents btnico As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btnchancel As System.Windows.Forms.Button
    Friend WithEvents txtapp As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ofdapp As System.Windows.Forms.OpenFileDialog
    Friend WithEvents checkon As System.Windows.Forms.CheckBox
    Friend WithEvents btnfile As System.Windows.Forms.Button
    Friend WithEvents txtnr As System.Windows.Forms.TextBox
    Friend WithEvents listtab As System.Windows.Forms.ListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents checkoff As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btndelete As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnrestart As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ofdico As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnfolder As System.Windows.Forms.Button
    Friend WithEvents btnadress As System.Windows.Forms.Button
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog

End Class
