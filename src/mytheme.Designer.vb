<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mytheme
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
        Me.lblownthemetxt = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbltab1 = New System.Windows.Forms.Label()
        Me.txttab1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txttab6 = New System.Windows.Forms.TextBox()
        Me.lbltab6 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txttab5 = New System.Windows.Forms.TextBox()
        Me.lbltab5 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.txttab4 = New System.Windows.Forms.TextBox()
        Me.lbltab2 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.txttab3 = New System.Windows.Forms.TextBox()
        Me.lbltab4 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.txttab2 = New System.Windows.Forms.TextBox()
        Me.lbltab3 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.txttab7 = New System.Windows.Forms.TextBox()
        Me.lbltab7 = New System.Windows.Forms.Label()
        Me.btnmythemeok = New System.Windows.Forms.Button()
        Me.btnmythemeclose = New System.Windows.Forms.Button()
        Me.ofdtabwall = New System.Windows.Forms.OpenFileDialog()
        Me.lblownthemenote = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblownthemetxt
        '
        Me.lblownthemetxt.AutoSize = True
        Me.lblownthemetxt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblownthemetxt.Location = New System.Drawing.Point(34, 15)
        Me.lblownthemetxt.Name = "lblownthemetxt"
        Me.lblownthemetxt.Size = New System.Drawing.Size(273, 13)
        Me.lblownthemetxt.TabIndex = 0
        Me.lblownthemetxt.Text = "Choose your own wallpaper for each tab:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.themes
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'lbltab1
        '
        Me.lbltab1.AutoSize = True
        Me.lbltab1.Location = New System.Drawing.Point(37, 42)
        Me.lbltab1.Name = "lbltab1"
        Me.lbltab1.Size = New System.Drawing.Size(44, 13)
        Me.lbltab1.TabIndex = 2
        Me.lbltab1.Text = "Tab 1:"
        '
        'txttab1
        '
        Me.txttab1.Location = New System.Drawing.Point(37, 58)
        Me.txttab1.Name = "txttab1"
        Me.txttab1.Size = New System.Drawing.Size(302, 21)
        Me.txttab1.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(345, 58)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(33, 21)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(345, 248)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(33, 21)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txttab6
        '
        Me.txttab6.Location = New System.Drawing.Point(37, 248)
        Me.txttab6.Name = "txttab6"
        Me.txttab6.Size = New System.Drawing.Size(302, 21)
        Me.txttab6.TabIndex = 11
        '
        'lbltab6
        '
        Me.lbltab6.AutoSize = True
        Me.lbltab6.Location = New System.Drawing.Point(37, 234)
        Me.lbltab6.Name = "lbltab6"
        Me.lbltab6.Size = New System.Drawing.Size(44, 13)
        Me.lbltab6.TabIndex = 5
        Me.lbltab6.Text = "Tab 6:"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(345, 210)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(33, 21)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txttab5
        '
        Me.txttab5.Location = New System.Drawing.Point(37, 210)
        Me.txttab5.Name = "txttab5"
        Me.txttab5.Size = New System.Drawing.Size(302, 21)
        Me.txttab5.TabIndex = 9
        '
        'lbltab5
        '
        Me.lbltab5.AutoSize = True
        Me.lbltab5.Location = New System.Drawing.Point(37, 196)
        Me.lbltab5.Name = "lbltab5"
        Me.lbltab5.Size = New System.Drawing.Size(44, 13)
        Me.lbltab5.TabIndex = 8
        Me.lbltab5.Text = "Tab 5:"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(345, 172)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(33, 21)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'txttab4
        '
        Me.txttab4.Location = New System.Drawing.Point(37, 172)
        Me.txttab4.Name = "txttab4"
        Me.txttab4.Size = New System.Drawing.Size(302, 21)
        Me.txttab4.TabIndex = 7
        '
        'lbltab2
        '
        Me.lbltab2.AutoSize = True
        Me.lbltab2.Location = New System.Drawing.Point(37, 82)
        Me.lbltab2.Name = "lbltab2"
        Me.lbltab2.Size = New System.Drawing.Size(44, 13)
        Me.lbltab2.TabIndex = 11
        Me.lbltab2.Text = "Tab 2:"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(345, 134)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(33, 21)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "..."
        Me.Button5.UseVisualStyleBackColor = True
        '
        'txttab3
        '
        Me.txttab3.Location = New System.Drawing.Point(37, 134)
        Me.txttab3.Name = "txttab3"
        Me.txttab3.Size = New System.Drawing.Size(302, 21)
        Me.txttab3.TabIndex = 5
        '
        'lbltab4
        '
        Me.lbltab4.AutoSize = True
        Me.lbltab4.Location = New System.Drawing.Point(37, 158)
        Me.lbltab4.Name = "lbltab4"
        Me.lbltab4.Size = New System.Drawing.Size(44, 13)
        Me.lbltab4.TabIndex = 14
        Me.lbltab4.Text = "Tab 4:"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(345, 96)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(33, 21)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "..."
        Me.Button6.UseVisualStyleBackColor = True
        '
        'txttab2
        '
        Me.txttab2.Location = New System.Drawing.Point(37, 96)
        Me.txttab2.Name = "txttab2"
        Me.txttab2.Size = New System.Drawing.Size(302, 21)
        Me.txttab2.TabIndex = 3
        '
        'lbltab3
        '
        Me.lbltab3.AutoSize = True
        Me.lbltab3.Location = New System.Drawing.Point(37, 120)
        Me.lbltab3.Name = "lbltab3"
        Me.lbltab3.Size = New System.Drawing.Size(44, 13)
        Me.lbltab3.TabIndex = 17
        Me.lbltab3.Text = "Tab 3:"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(345, 286)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(33, 21)
        Me.Button7.TabIndex = 14
        Me.Button7.Text = "..."
        Me.Button7.UseVisualStyleBackColor = True
        '
        'txttab7
        '
        Me.txttab7.Location = New System.Drawing.Point(37, 286)
        Me.txttab7.Name = "txttab7"
        Me.txttab7.Size = New System.Drawing.Size(302, 21)
        Me.txttab7.TabIndex = 13
        '
        'lbltab7
        '
        Me.lbltab7.AutoSize = True
        Me.lbltab7.Location = New System.Drawing.Point(37, 272)
        Me.lbltab7.Name = "lbltab7"
        Me.lbltab7.Size = New System.Drawing.Size(44, 13)
        Me.lbltab7.TabIndex = 20
        Me.lbltab7.Text = "Tab 7:"
        '
        'btnmythemeok
        '
        Me.btnmythemeok.Location = New System.Drawing.Point(170, 367)
        Me.btnmythemeok.Name = "btnmythemeok"
        Me.btnmythemeok.Size = New System.Drawing.Size(101, 23)
        Me.btnmythemeok.TabIndex = 15
        Me.btnmythemeok.Text = "OK"
        Me.btnmythemeok.UseVisualStyleBackColor = True
        '
        'btnmythemeclose
        '
        Me.btnmythemeclose.Location = New System.Drawing.Point(277, 367)
        Me.btnmythemeclose.Name = "btnmythemeclose"
        Me.btnmythemeclose.Size = New System.Drawing.Size(101, 23)
        Me.btnmythemeclose.TabIndex = 16
        Me.btnmythemeclose.Text = "Close"
        Me.btnmythemeclose.UseVisualStyleBackColor = True
        '
        'lblownthemenote
        '
        Me.lblownthemenote.Location = New System.Drawing.Point(37, 322)
        Me.lblownthemenote.Name = "lblownthemenote"
        Me.lblownthemenote.Size = New System.Drawing.Size(341, 42)
        Me.lblownthemenote.TabIndex = 25
        Me.lblownthemenote.Text = "All background images should have a size of 800x448."
        '
        'mytheme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 402)
        Me.Controls.Add(Me.lblownthemenote)
        Me.Controls.Add(Me.btnmythemeclose)
        Me.Controls.Add(Me.btnmythemeok)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.txttab7)
        Me.Controls.Add(Me.lbltab7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.txttab2)
        Me.Controls.Add(Me.lbltab3)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.txttab3)
        Me.Controls.Add(Me.lbltab4)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.txttab4)
        Me.Controls.Add(Me.lbltab2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.txttab5)
        Me.Controls.Add(Me.lbltab5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txttab6)
        Me.Controls.Add(Me.lbltab6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txttab1)
        Me.Controls.Add(Me.lbltab1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblownthemetxt)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "mytheme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create your own theme"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblownthemetxt As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbltab1 As System.Windows.Forms.Label
    Friend WithEvents txttab1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txttab6 As System.Windows.Forms.TextBox
    Friend WithEvents lbltab6 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents txttab5 As System.Windows.Forms.TextBox
    Friend WithEvents lbltab5 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents txttab4 As System.Windows.Forms.TextBox
    Friend WithEvents lbltab2 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents txttab3 As System.Windows.Forms.TextBox
    Friend WithEvents lbltab4 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents txttab2 As System.Windows.Forms.TextBox
    Friend WithEvents lbltab3 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents txttab7 As System.Windows.Forms.TextBox
    Friend WithEvents lbltab7 As System.Windows.Forms.Label
    Friend WithEvents btnmythemeok As System.Windows.Forms.Button
    Friend WithEvents btnmythemeclose As System.Windows.Forms.Button
    Friend WithEvents ofdtabwall As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblownthemenote As System.Windows.Forms.Label
End Class
