<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class winSlice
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.psdComposite = New System.Windows.Forms.PictureBox
        Me.psdTemp = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.psdComposite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.psdTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(130, 130)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'psdComposite
        '
        Me.psdComposite.Location = New System.Drawing.Point(135, 0)
        Me.psdComposite.Name = "psdComposite"
        Me.psdComposite.Size = New System.Drawing.Size(130, 130)
        Me.psdComposite.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.psdComposite.TabIndex = 1
        Me.psdComposite.TabStop = False
        '
        'psdTemp
        '
        Me.psdTemp.Location = New System.Drawing.Point(270, 0)
        Me.psdTemp.Name = "psdTemp"
        Me.psdTemp.Size = New System.Drawing.Size(130, 130)
        Me.psdTemp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.psdTemp.TabIndex = 2
        Me.psdTemp.TabStop = False
        '
        'winSlice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 130)
        Me.Controls.Add(Me.psdTemp)
        Me.Controls.Add(Me.psdComposite)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "winSlice"
        Me.Text = "Debug - Slice"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.psdComposite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.psdTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents psdComposite As System.Windows.Forms.PictureBox
    Friend WithEvents psdTemp As System.Windows.Forms.PictureBox
End Class
