<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wndSliceProperties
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.numSliceX = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSliceName = New System.Windows.Forms.TextBox()
        Me.numSliceHeight = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.numSliceY = New System.Windows.Forms.NumericUpDown()
        Me.numSliceWidth = New System.Windows.Forms.NumericUpDown()
        Me.cboSliceType = New System.Windows.Forms.ComboBox()
        Me.lblCompressLevel = New System.Windows.Forms.Label()
        Me.cboSliceCompression = New System.Windows.Forms.ComboBox()
        Me.lblFileSize = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.numSliceX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSliceHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSliceY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSliceWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.numSliceX, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSliceName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.numSliceHeight, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cboSliceType, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCompressLevel, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cboSliceCompression, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblFileSize, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabel1, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.numSliceWidth, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.numSliceY, 3, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(203, 384)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label6, 2)
        Me.Label6.Location = New System.Drawing.Point(3, 83)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "File Type:"
        '
        'numSliceX
        '
        Me.numSliceX.Dock = System.Windows.Forms.DockStyle.Top
        Me.numSliceX.Location = New System.Drawing.Point(47, 29)
        Me.numSliceX.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.numSliceX.Name = "numSliceX"
        Me.numSliceX.Size = New System.Drawing.Size(46, 20)
        Me.numSliceX.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 5)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Name:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(106, 57)
        Me.Label4.Margin = New System.Windows.Forms.Padding(10, 5, 3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Height:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 31)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "X:"
        '
        'txtSliceName
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtSliceName, 3)
        Me.txtSliceName.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtSliceName.Location = New System.Drawing.Point(47, 3)
        Me.txtSliceName.Name = "txtSliceName"
        Me.txtSliceName.Size = New System.Drawing.Size(153, 20)
        Me.txtSliceName.TabIndex = 10
        '
        'numSliceHeight
        '
        Me.numSliceHeight.Dock = System.Windows.Forms.DockStyle.Top
        Me.numSliceHeight.Location = New System.Drawing.Point(153, 55)
        Me.numSliceHeight.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.numSliceHeight.Name = "numSliceHeight"
        Me.numSliceHeight.Size = New System.Drawing.Size(47, 20)
        Me.numSliceHeight.TabIndex = 7
        Me.numSliceHeight.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(106, 31)
        Me.Label2.Margin = New System.Windows.Forms.Padding(10, 5, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Y:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 57)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Width:"
        '
        'numSliceY
        '
        Me.numSliceY.Dock = System.Windows.Forms.DockStyle.Top
        Me.numSliceY.Location = New System.Drawing.Point(153, 29)
        Me.numSliceY.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.numSliceY.Name = "numSliceY"
        Me.numSliceY.Size = New System.Drawing.Size(47, 20)
        Me.numSliceY.TabIndex = 3
        '
        'numSliceWidth
        '
        Me.numSliceWidth.Dock = System.Windows.Forms.DockStyle.Top
        Me.numSliceWidth.Location = New System.Drawing.Point(47, 55)
        Me.numSliceWidth.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.numSliceWidth.Name = "numSliceWidth"
        Me.numSliceWidth.Size = New System.Drawing.Size(46, 20)
        Me.numSliceWidth.TabIndex = 1
        Me.numSliceWidth.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'cboSliceType
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cboSliceType, 2)
        Me.cboSliceType.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboSliceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSliceType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboSliceType.Items.AddRange(New Object() {"Jpeg", "PNG 8Bit", "PNG 24Bit", "GIF"})
        Me.cboSliceType.Location = New System.Drawing.Point(3, 99)
        Me.cboSliceType.Name = "cboSliceType"
        Me.cboSliceType.Size = New System.Drawing.Size(90, 21)
        Me.cboSliceType.TabIndex = 6
        '
        'lblCompressLevel
        '
        Me.lblCompressLevel.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblCompressLevel, 2)
        Me.lblCompressLevel.Location = New System.Drawing.Point(99, 83)
        Me.lblCompressLevel.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblCompressLevel.Name = "lblCompressLevel"
        Me.lblCompressLevel.Size = New System.Drawing.Size(96, 13)
        Me.lblCompressLevel.TabIndex = 11
        Me.lblCompressLevel.Text = "Jpeg Compression:"
        '
        'cboSliceCompression
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cboSliceCompression, 2)
        Me.cboSliceCompression.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboSliceCompression.FormatString = "###"
        Me.cboSliceCompression.FormattingEnabled = True
        Me.cboSliceCompression.Location = New System.Drawing.Point(99, 99)
        Me.cboSliceCompression.Name = "cboSliceCompression"
        Me.cboSliceCompression.Size = New System.Drawing.Size(101, 21)
        Me.cboSliceCompression.TabIndex = 16
        '
        'lblFileSize
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblFileSize, 2)
        Me.lblFileSize.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblFileSize.Location = New System.Drawing.Point(3, 128)
        Me.lblFileSize.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblFileSize.Name = "lblFileSize"
        Me.lblFileSize.Size = New System.Drawing.Size(90, 13)
        Me.lblFileSize.TabIndex = 15
        Me.lblFileSize.Text = "-- Kb"
        '
        'LinkLabel1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.LinkLabel1, 2)
        Me.LinkLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(99, 128)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(101, 13)
        Me.LinkLabel1.TabIndex = 17
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Preview"
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.Black
        '
        'wndSliceProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "wndSliceProperties"
        Me.Size = New System.Drawing.Size(203, 384)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.numSliceX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSliceHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSliceY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSliceWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents numSliceHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSliceX As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numSliceY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSliceName As System.Windows.Forms.TextBox
    Friend WithEvents cboSliceType As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblCompressLevel As System.Windows.Forms.Label
    Public WithEvents numSliceWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFileSize As System.Windows.Forms.Label
    Friend WithEvents cboSliceCompression As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

End Class
