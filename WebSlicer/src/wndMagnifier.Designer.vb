<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wndMagnifier
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.picMagnified = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCurrentX = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblCurrentY = New System.Windows.Forms.Label()
        CType(Me.picMagnified, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picMagnified
        '
        Me.picMagnified.BackColor = System.Drawing.Color.White
        Me.picMagnified.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picMagnified.Location = New System.Drawing.Point(3, 3)
        Me.picMagnified.Name = "picMagnified"
        Me.picMagnified.Size = New System.Drawing.Size(150, 150)
        Me.picMagnified.TabIndex = 0
        Me.picMagnified.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(159, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "X:"
        '
        'lblCurrentX
        '
        Me.lblCurrentX.AutoSize = True
        Me.lblCurrentX.Location = New System.Drawing.Point(176, 3)
        Me.lblCurrentX.Name = "lblCurrentX"
        Me.lblCurrentX.Size = New System.Drawing.Size(13, 13)
        Me.lblCurrentX.TabIndex = 2
        Me.lblCurrentX.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(159, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Y:"
        '
        'lblCurrentY
        '
        Me.lblCurrentY.AutoSize = True
        Me.lblCurrentY.Location = New System.Drawing.Point(176, 20)
        Me.lblCurrentY.Name = "lblCurrentY"
        Me.lblCurrentY.Size = New System.Drawing.Size(13, 13)
        Me.lblCurrentY.TabIndex = 4
        Me.lblCurrentY.Text = "0"
        '
        'wndMagnifier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblCurrentY)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblCurrentX)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picMagnified)
        Me.Name = "wndMagnifier"
        Me.Size = New System.Drawing.Size(209, 156)
        CType(Me.picMagnified, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picMagnified As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCurrentX As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblCurrentY As System.Windows.Forms.Label
End Class
