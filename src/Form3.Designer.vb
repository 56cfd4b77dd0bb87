<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Me.cmdtest = New System.Windows.Forms.Button()
        Me.cmdclose = New System.Windows.Forms.Button()
        Me.lblresult = New System.Windows.Forms.ListBox()
        Me.cmdgrid = New System.Windows.Forms.Button()
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmdtest
        '
        Me.cmdtest.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdtest.Location = New System.Drawing.Point(12, 152)
        Me.cmdtest.Name = "cmdtest"
        Me.cmdtest.Size = New System.Drawing.Size(484, 44)
        Me.cmdtest.TabIndex = 0
        Me.cmdtest.Text = "Run"
        Me.cmdtest.UseVisualStyleBackColor = True
        '
        'cmdclose
        '
        Me.cmdclose.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.Location = New System.Drawing.Point(502, 152)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(135, 44)
        Me.cmdclose.TabIndex = 1
        Me.cmdclose.Text = "Close"
        Me.cmdclose.UseVisualStyleBackColor = True
        '
        'lblresult
        '
        Me.lblresult.ColumnWidth = 400
        Me.lblresult.FormattingEnabled = True
        Me.lblresult.Location = New System.Drawing.Point(12, 12)
        Me.lblresult.Name = "lblresult"
        Me.lblresult.ScrollAlwaysVisible = True
        Me.lblresult.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lblresult.Size = New System.Drawing.Size(484, 134)
        Me.lblresult.TabIndex = 2
        '
        'cmdgrid
        '
        Me.cmdgrid.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdgrid.Location = New System.Drawing.Point(502, 12)
        Me.cmdgrid.Name = "cmdgrid"
        Me.cmdgrid.Size = New System.Drawing.Size(135, 84)
        Me.cmdgrid.TabIndex = 3
        Me.cmdgrid.Text = "Show Grid"
        Me.cmdgrid.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.Location = New System.Drawing.Point(502, 102)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(135, 44)
        Me.cmdClear.TabIndex = 4
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 201)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdgrid)
        Me.Controls.Add(Me.lblresult)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.cmdtest)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Form3"
        Me.Text = "Test Harness"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdtest As System.Windows.Forms.Button
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents lblresult As System.Windows.Forms.ListBox
    Friend WithEvents cmdgrid As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
End Class
