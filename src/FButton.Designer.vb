<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FButton
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl = New System.Windows.Forms.Label
        Me.Pic = New System.Windows.Forms.PictureBox
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl
        '
        Me.lbl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.lbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.lbl.Location = New System.Drawing.Point(38, 2)
        Me.lbl.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(165, 32)
        Me.lbl.TabIndex = 1
        Me.lbl.Text = "首页"
        Me.lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pic
        '
        Me.Pic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic.Image = My.Resources.Resources.home
        Me.Pic.Location = New System.Drawing.Point(14, 9)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(18, 18)
        Me.Pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Pic.TabIndex = 0
        Me.Pic.TabStop = False
        '
        'FButton
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.lbl)
        Me.Controls.Add(Me.Pic)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Name = "FButton"
        Me.Size = New System.Drawing.Size(216, 36)
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
    Friend WithEvents lbl As System.Windows.Forms.Label

End Class
