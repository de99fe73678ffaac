<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wndSliceLayout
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
        Me.lstSlices = New System.Windows.Forms.ListView()
        Me.SliceName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SortOrder = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnDeleteSlice = New System.Windows.Forms.ToolStripButton()
        Me.btnAlignLeft = New System.Windows.Forms.ToolStripButton()
        Me.btnAlignRight = New System.Windows.Forms.ToolStripButton()
        Me.btnAlignTop = New System.Windows.Forms.ToolStripButton()
        Me.btnAlignBottom = New System.Windows.Forms.ToolStripButton()
        Me.btnDivideSlice = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstSlices
        '
        Me.lstSlices.AllowDrop = True
        Me.lstSlices.AutoArrange = False
        Me.lstSlices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SliceName, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.SortOrder})
        Me.lstSlices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstSlices.FullRowSelect = True
        Me.lstSlices.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstSlices.HideSelection = False
        Me.lstSlices.Location = New System.Drawing.Point(0, 0)
        Me.lstSlices.Name = "lstSlices"
        Me.lstSlices.Size = New System.Drawing.Size(200, 484)
        Me.lstSlices.TabIndex = 0
        Me.lstSlices.UseCompatibleStateImageBehavior = False
        Me.lstSlices.View = System.Windows.Forms.View.Details
        '
        'SliceName
        '
        Me.SliceName.Text = "Name"
        Me.SliceName.Width = 80
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Type"
        Me.ColumnHeader1.Width = 40
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Width"
        Me.ColumnHeader2.Width = 40
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Height"
        Me.ColumnHeader3.Width = 40
        '
        'SortOrder
        '
        Me.SortOrder.Text = "SortOrder"
        Me.SortOrder.Width = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnDeleteSlice, Me.btnAlignLeft, Me.btnAlignRight, Me.btnAlignTop, Me.btnAlignBottom, Me.btnDivideSlice, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 484)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(200, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnDeleteSlice
        '
        Me.btnDeleteSlice.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnDeleteSlice.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDeleteSlice.Image = My.Resources.Resources.Trash
        Me.btnDeleteSlice.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteSlice.Name = "btnDeleteSlice"
        Me.btnDeleteSlice.Size = New System.Drawing.Size(23, 22)
        Me.btnDeleteSlice.Text = "Delete Slice"
        '
        'btnAlignLeft
        '
        Me.btnAlignLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAlignLeft.Image = My.Resources.Resources.shape_align_left
        Me.btnAlignLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlignLeft.Name = "btnAlignLeft"
        Me.btnAlignLeft.Size = New System.Drawing.Size(23, 22)
        Me.btnAlignLeft.Text = "Align selected slices left"
        '
        'btnAlignRight
        '
        Me.btnAlignRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAlignRight.Image = My.Resources.Resources.shape_align_right
        Me.btnAlignRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlignRight.Name = "btnAlignRight"
        Me.btnAlignRight.Size = New System.Drawing.Size(23, 22)
        Me.btnAlignRight.Text = "Align selected slices right"
        '
        'btnAlignTop
        '
        Me.btnAlignTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAlignTop.Image = My.Resources.Resources.shape_align_top
        Me.btnAlignTop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlignTop.Name = "btnAlignTop"
        Me.btnAlignTop.Size = New System.Drawing.Size(23, 22)
        Me.btnAlignTop.Text = "Align selected slices top"
        '
        'btnAlignBottom
        '
        Me.btnAlignBottom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAlignBottom.Image = My.Resources.Resources.shape_align_bottom
        Me.btnAlignBottom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlignBottom.Name = "btnAlignBottom"
        Me.btnAlignBottom.Size = New System.Drawing.Size(23, 22)
        Me.btnAlignBottom.Text = "Align selected slices bottom"
        '
        'btnDivideSlice
        '
        Me.btnDivideSlice.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDivideSlice.Image = My.Resources.Resources.shape_grid
        Me.btnDivideSlice.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDivideSlice.Name = "btnDivideSlice"
        Me.btnDivideSlice.Size = New System.Drawing.Size(23, 22)
        Me.btnDivideSlice.Text = "Divide selected slice"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.images
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Export Selected Slice"
        '
        'wndSliceLayout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lstSlices)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "wndSliceLayout"
        Me.Size = New System.Drawing.Size(200, 509)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstSlices As System.Windows.Forms.ListView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SliceName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDeleteSlice As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAlignLeft As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAlignRight As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAlignTop As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAlignBottom As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDivideSlice As System.Windows.Forms.ToolStripButton
    Friend WithEvents SortOrder As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton

End Class
