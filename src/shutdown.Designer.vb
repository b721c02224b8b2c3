<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class shutdown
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(shutdown))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnstandby = New System.Windows.Forms.Button()
        Me.btntasks = New System.Windows.Forms.Button()
        Me.btnrestart = New System.Windows.Forms.Button()
        Me.btnshutexit = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 142)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(305, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Are you sure you want to exit Easy Mode XP?"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(381, 139)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Cancel"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnstandby
        '
        Me.btnstandby.BackColor = System.Drawing.Color.Transparent
        Me.btnstandby.FlatAppearance.BorderSize = 0
        Me.btnstandby.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnstandby.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnstandby.ForeColor = System.Drawing.Color.DimGray
        Me.btnstandby.Image = My.Resources.Resources.standbybtn
        Me.btnstandby.Location = New System.Drawing.Point(135, 12)
        Me.btnstandby.Name = "btnstandby"
        Me.btnstandby.Size = New System.Drawing.Size(109, 105)
        Me.btnstandby.TabIndex = 6
        Me.btnstandby.Text = "Standby"
        Me.btnstandby.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnstandby.UseVisualStyleBackColor = False
        '
        'btntasks
        '
        Me.btntasks.BackColor = System.Drawing.Color.Transparent
        Me.btntasks.FlatAppearance.BorderSize = 0
        Me.btntasks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btntasks.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntasks.ForeColor = System.Drawing.Color.DimGray
        Me.btntasks.Image = CType(resources.GetObject("btntasks.Image"), System.Drawing.Image)
        Me.btntasks.Location = New System.Drawing.Point(12, 12)
        Me.btntasks.Name = "btntasks"
        Me.btntasks.Size = New System.Drawing.Size(109, 105)
        Me.btntasks.TabIndex = 5
        Me.btntasks.Text = "Show Tasks"
        Me.btntasks.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btntasks.UseVisualStyleBackColor = False
        '
        'btnrestart
        '
        Me.btnrestart.BackColor = System.Drawing.Color.Transparent
        Me.btnrestart.FlatAppearance.BorderSize = 0
        Me.btnrestart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnrestart.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrestart.ForeColor = System.Drawing.Color.DimGray
        Me.btnrestart.Image = My.Resources.Resources.restartbtn
        Me.btnrestart.Location = New System.Drawing.Point(258, 12)
        Me.btnrestart.Name = "btnrestart"
        Me.btnrestart.Size = New System.Drawing.Size(109, 105)
        Me.btnrestart.TabIndex = 4
        Me.btnrestart.Text = "Restart"
        Me.btnrestart.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnrestart.UseVisualStyleBackColor = False
        '
        'btnshutexit
        '
        Me.btnshutexit.BackColor = System.Drawing.Color.Transparent
        Me.btnshutexit.FlatAppearance.BorderSize = 0
        Me.btnshutexit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnshutexit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnshutexit.ForeColor = System.Drawing.Color.DimGray
        Me.btnshutexit.Image = My.Resources.Resources.shutdownbtn
        Me.btnshutexit.Location = New System.Drawing.Point(381, 12)
        Me.btnshutexit.Name = "btnshutexit"
        Me.btnshutexit.Size = New System.Drawing.Size(109, 105)
        Me.btnshutexit.TabIndex = 3
        Me.btnshutexit.Text = "Exit EM XP"
        Me.btnshutexit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnshutexit.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(504, 169)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'shutdown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(504, 169)
        Me.Controls.Add(Me.btnstandby)
        Me.Controls.Add(Me.btntasks)
        Me.Controls.Add(Me.btnrestart)
        Me.Controls.Add(Me.btnshutexit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "shutdown"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "shutdown"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnshutexit As System.Windows.Forms.Button
    Friend WithEvents btnrestart As System.Windows.Forms.Button
    Friend WithEvents btntasks As System.Windows.Forms.Button
    Friend WithEvents btnstandby As System.Windows.Forms.Button
End Class
