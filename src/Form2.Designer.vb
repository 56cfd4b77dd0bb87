<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.lblPlayer1 = New System.Windows.Forms.Label()
        Me.lblPlayer2 = New System.Windows.Forms.Label()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.PicBox = New System.Windows.Forms.PictureBox()
        Me.drop1 = New System.Windows.Forms.Button()
        Me.drop2 = New System.Windows.Forms.Button()
        Me.drop3 = New System.Windows.Forms.Button()
        Me.drop6 = New System.Windows.Forms.Button()
        Me.drop5 = New System.Windows.Forms.Button()
        Me.drop4 = New System.Windows.Forms.Button()
        Me.drop8 = New System.Windows.Forms.Button()
        Me.drop7 = New System.Windows.Forms.Button()
        Me.lblP1 = New System.Windows.Forms.Label()
        Me.lblP2 = New System.Windows.Forms.Label()
        Me.lblP1win = New System.Windows.Forms.Label()
        Me.lblP2win = New System.Windows.Forms.Label()
        Me.lblarrow1 = New System.Windows.Forms.Label()
        Me.lblarrow2 = New System.Windows.Forms.Label()
        CType(Me.PicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(309, 456)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(113, 45)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'lblPlayer1
        '
        Me.lblPlayer1.AutoSize = True
        Me.lblPlayer1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPlayer1.Location = New System.Drawing.Point(12, 456)
        Me.lblPlayer1.Name = "lblPlayer1"
        Me.lblPlayer1.Size = New System.Drawing.Size(69, 20)
        Me.lblPlayer1.TabIndex = 3
        Me.lblPlayer1.Text = "Player1: "
        '
        'lblPlayer2
        '
        Me.lblPlayer2.AutoSize = True
        Me.lblPlayer2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer2.ForeColor = System.Drawing.Color.Red
        Me.lblPlayer2.Location = New System.Drawing.Point(12, 481)
        Me.lblPlayer2.MaximumSize = New System.Drawing.Size(85, 0)
        Me.lblPlayer2.MinimumSize = New System.Drawing.Size(69, 0)
        Me.lblPlayer2.Name = "lblPlayer2"
        Me.lblPlayer2.Size = New System.Drawing.Size(69, 20)
        Me.lblPlayer2.TabIndex = 4
        Me.lblPlayer2.Text = "Player2: "
        '
        'cmdReset
        '
        Me.cmdReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset.Location = New System.Drawing.Point(190, 456)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(113, 45)
        Me.cmdReset.TabIndex = 9
        Me.cmdReset.Text = "Set Grid"
        Me.cmdReset.UseVisualStyleBackColor = True
        '
        'PicBox
        '
        Me.PicBox.BackColor = System.Drawing.Color.DodgerBlue
        Me.PicBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicBox.Location = New System.Drawing.Point(15, 48)
        Me.PicBox.Name = "PicBox"
        Me.PicBox.Size = New System.Drawing.Size(407, 400)
        Me.PicBox.TabIndex = 0
        Me.PicBox.TabStop = False
        '
        'drop1
        '
        Me.drop1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.drop1.Enabled = False
        Me.drop1.Image = CType(resources.GetObject("drop1.Image"), System.Drawing.Image)
        Me.drop1.Location = New System.Drawing.Point(14, 8)
        Me.drop1.Name = "drop1"
        Me.drop1.Size = New System.Drawing.Size(46, 38)
        Me.drop1.TabIndex = 19
        Me.drop1.UseVisualStyleBackColor = True
        '
        'drop2
        '
        Me.drop2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.drop2.Enabled = False
        Me.drop2.Image = CType(resources.GetObject("drop2.Image"), System.Drawing.Image)
        Me.drop2.Location = New System.Drawing.Point(64, 8)
        Me.drop2.Name = "drop2"
        Me.drop2.Size = New System.Drawing.Size(46, 38)
        Me.drop2.TabIndex = 20
        Me.drop2.UseVisualStyleBackColor = True
        '
        'drop3
        '
        Me.drop3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.drop3.Enabled = False
        Me.drop3.Image = CType(resources.GetObject("drop3.Image"), System.Drawing.Image)
        Me.drop3.Location = New System.Drawing.Point(116, 8)
        Me.drop3.Name = "drop3"
        Me.drop3.Size = New System.Drawing.Size(46, 38)
        Me.drop3.TabIndex = 21
        Me.drop3.UseVisualStyleBackColor = True
        '
        'drop6
        '
        Me.drop6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.drop6.Enabled = False
        Me.drop6.Image = CType(resources.GetObject("drop6.Image"), System.Drawing.Image)
        Me.drop6.Location = New System.Drawing.Point(272, 8)
        Me.drop6.Name = "drop6"
        Me.drop6.Size = New System.Drawing.Size(46, 38)
        Me.drop6.TabIndex = 24
        Me.drop6.UseVisualStyleBackColor = True
        '
        'drop5
        '
        Me.drop5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.drop5.Enabled = False
        Me.drop5.Image = CType(resources.GetObject("drop5.Image"), System.Drawing.Image)
        Me.drop5.Location = New System.Drawing.Point(220, 8)
        Me.drop5.Name = "drop5"
        Me.drop5.Size = New System.Drawing.Size(46, 38)
        Me.drop5.TabIndex = 23
        Me.drop5.UseVisualStyleBackColor = True
        '
        'drop4
        '
        Me.drop4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.drop4.Enabled = False
        Me.drop4.Image = CType(resources.GetObject("drop4.Image"), System.Drawing.Image)
        Me.drop4.Location = New System.Drawing.Point(168, 8)
        Me.drop4.Name = "drop4"
        Me.drop4.Size = New System.Drawing.Size(46, 38)
        Me.drop4.TabIndex = 22
        Me.drop4.UseVisualStyleBackColor = True
        '
        'drop8
        '
        Me.drop8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.drop8.Enabled = False
        Me.drop8.Image = CType(resources.GetObject("drop8.Image"), System.Drawing.Image)
        Me.drop8.Location = New System.Drawing.Point(376, 8)
        Me.drop8.Name = "drop8"
        Me.drop8.Size = New System.Drawing.Size(46, 38)
        Me.drop8.TabIndex = 26
        Me.drop8.UseVisualStyleBackColor = True
        '
        'drop7
        '
        Me.drop7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.drop7.Enabled = False
        Me.drop7.Image = CType(resources.GetObject("drop7.Image"), System.Drawing.Image)
        Me.drop7.Location = New System.Drawing.Point(324, 8)
        Me.drop7.Name = "drop7"
        Me.drop7.Size = New System.Drawing.Size(46, 38)
        Me.drop7.TabIndex = 25
        Me.drop7.UseVisualStyleBackColor = True
        '
        'lblP1
        '
        Me.lblP1.AutoSize = True
        Me.lblP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblP1.Location = New System.Drawing.Point(90, 456)
        Me.lblP1.Name = "lblP1"
        Me.lblP1.Size = New System.Drawing.Size(18, 20)
        Me.lblP1.TabIndex = 27
        Me.lblP1.Text = "0"
        '
        'lblP2
        '
        Me.lblP2.AutoSize = True
        Me.lblP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP2.ForeColor = System.Drawing.Color.Red
        Me.lblP2.Location = New System.Drawing.Point(90, 481)
        Me.lblP2.Name = "lblP2"
        Me.lblP2.Size = New System.Drawing.Size(18, 20)
        Me.lblP2.TabIndex = 28
        Me.lblP2.Text = "0"
        '
        'lblP1win
        '
        Me.lblP1win.AutoSize = True
        Me.lblP1win.BackColor = System.Drawing.SystemColors.Control
        Me.lblP1win.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP1win.ForeColor = System.Drawing.Color.Gold
        Me.lblP1win.Location = New System.Drawing.Point(12, 0)
        Me.lblP1win.MinimumSize = New System.Drawing.Size(420, 0)
        Me.lblP1win.Name = "lblP1win"
        Me.lblP1win.Size = New System.Drawing.Size(420, 46)
        Me.lblP1win.TabIndex = 29
        Me.lblP1win.Text = "Player1 Wins!"
        Me.lblP1win.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblP1win.Visible = False
        '
        'lblP2win
        '
        Me.lblP2win.AutoSize = True
        Me.lblP2win.BackColor = System.Drawing.SystemColors.Control
        Me.lblP2win.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblP2win.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP2win.ForeColor = System.Drawing.Color.Red
        Me.lblP2win.Location = New System.Drawing.Point(12, 0)
        Me.lblP2win.MinimumSize = New System.Drawing.Size(420, 0)
        Me.lblP2win.Name = "lblP2win"
        Me.lblP2win.Size = New System.Drawing.Size(420, 46)
        Me.lblP2win.TabIndex = 30
        Me.lblP2win.Text = "Player2 Wins!"
        Me.lblP2win.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblP2win.Visible = False
        '
        'lblarrow1
        '
        Me.lblarrow1.AutoSize = True
        Me.lblarrow1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblarrow1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblarrow1.Location = New System.Drawing.Point(135, 456)
        Me.lblarrow1.Name = "lblarrow1"
        Me.lblarrow1.Size = New System.Drawing.Size(0, 20)
        Me.lblarrow1.TabIndex = 31
        '
        'lblarrow2
        '
        Me.lblarrow2.AutoSize = True
        Me.lblarrow2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblarrow2.ForeColor = System.Drawing.Color.Red
        Me.lblarrow2.Location = New System.Drawing.Point(135, 481)
        Me.lblarrow2.Name = "lblarrow2"
        Me.lblarrow2.Size = New System.Drawing.Size(0, 20)
        Me.lblarrow2.TabIndex = 32
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 516)
        Me.Controls.Add(Me.lblarrow2)
        Me.Controls.Add(Me.lblarrow1)
        Me.Controls.Add(Me.lblP2win)
        Me.Controls.Add(Me.lblP1win)
        Me.Controls.Add(Me.lblP2)
        Me.Controls.Add(Me.lblP1)
        Me.Controls.Add(Me.drop8)
        Me.Controls.Add(Me.drop7)
        Me.Controls.Add(Me.drop6)
        Me.Controls.Add(Me.drop5)
        Me.Controls.Add(Me.drop4)
        Me.Controls.Add(Me.drop3)
        Me.Controls.Add(Me.drop2)
        Me.Controls.Add(Me.drop1)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.lblPlayer2)
        Me.Controls.Add(Me.lblPlayer1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.PicBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form2"
        Me.Text = "Connect 4"
        CType(Me.PicBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PicBox As System.Windows.Forms.PictureBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents lblPlayer1 As System.Windows.Forms.Label
    Friend WithEvents lblPlayer2 As System.Windows.Forms.Label
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents drop1 As System.Windows.Forms.Button
    Friend WithEvents drop2 As System.Windows.Forms.Button
    Friend WithEvents drop3 As System.Windows.Forms.Button
    Friend WithEvents drop6 As System.Windows.Forms.Button
    Friend WithEvents drop5 As System.Windows.Forms.Button
    Friend WithEvents drop4 As System.Windows.Forms.Button
    Friend WithEvents drop8 As System.Windows.Forms.Button
    Friend WithEvents drop7 As System.Windows.Forms.Button
    Friend WithEvents lblP1 As System.Windows.Forms.Label
    Friend WithEvents lblP2 As System.Windows.Forms.Label
    Friend WithEvents lblP1win As System.Windows.Forms.Label
    Friend WithEvents lblP2win As System.Windows.Forms.Label
    Friend WithEvents lblarrow1 As System.Windows.Forms.Label
    Friend WithEvents lblarrow2 As System.Windows.Forms.Label
End Class
