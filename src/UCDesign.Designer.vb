<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCDesign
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
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.lblAlarm1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.pnlTopLine = New System.Windows.Forms.Panel()
        Me.lblBuskvar = New System.Windows.Forms.Label()
        Me.lblTitlekvar = New System.Windows.Forms.Label()
        Me.lblBuskW = New System.Windows.Forms.Label()
        Me.lblTitlekW = New System.Windows.Forms.Label()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.flpMain = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.lblAlarm1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1150, 38)
        Me.Panel1.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.FlatAppearance.BorderSize = 0
        Me.btnSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Image = My.Resources.Resources.save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(1035, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.btnSave.Size = New System.Drawing.Size(110, 38)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "保存设计"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.White
        Me.btnAdd.Image = My.Resources.Resources.add
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(915, 0)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.btnAdd.Size = New System.Drawing.Size(110, 38)
        Me.btnAdd.TabIndex = 8
        Me.btnAdd.Text = "添加机组"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'lblAlarm1
        '
        Me.lblAlarm1.BackColor = System.Drawing.Color.Transparent
        Me.lblAlarm1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblAlarm1.ForeColor = System.Drawing.Color.White
        Me.lblAlarm1.Location = New System.Drawing.Point(74, 6)
        Me.lblAlarm1.Name = "lblAlarm1"
        Me.lblAlarm1.Size = New System.Drawing.Size(450, 23)
        Me.lblAlarm1.TabIndex = 1
        Me.lblAlarm1.Text = "报警信息"
        Me.lblAlarm1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.alarm
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(20, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(26, 28)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'Timer2
        '
        Me.Timer2.Interval = 700
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.Panel2.Controls.Add(Me.pnlTop)
        Me.Panel2.Controls.Add(Me.lblBuskvar)
        Me.Panel2.Controls.Add(Me.lblTitlekvar)
        Me.Panel2.Controls.Add(Me.lblBuskW)
        Me.Panel2.Controls.Add(Me.lblTitlekW)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 38)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1150, 35)
        Me.Panel2.TabIndex = 2
        '
        'pnlTop
        '
        Me.pnlTop.AllowDrop = True
        Me.pnlTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.pnlTop.Controls.Add(Me.pnlTopLine)
        Me.pnlTop.Location = New System.Drawing.Point(54, 6)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(195, 20)
        Me.pnlTop.TabIndex = 6
        '
        'pnlTopLine
        '
        Me.pnlTopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.pnlTopLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlTopLine.Location = New System.Drawing.Point(0, 14)
        Me.pnlTopLine.Name = "pnlTopLine"
        Me.pnlTopLine.Size = New System.Drawing.Size(195, 6)
        Me.pnlTopLine.TabIndex = 4
        '
        'lblBuskvar
        '
        Me.lblBuskvar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBuskvar.BackColor = System.Drawing.Color.Transparent
        Me.lblBuskvar.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblBuskvar.ForeColor = System.Drawing.Color.White
        Me.lblBuskvar.Location = New System.Drawing.Point(1040, 12)
        Me.lblBuskvar.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBuskvar.Name = "lblBuskvar"
        Me.lblBuskvar.Size = New System.Drawing.Size(96, 23)
        Me.lblBuskvar.TabIndex = 1
        Me.lblBuskvar.Text = "0.0kvar"
        Me.lblBuskvar.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTitlekvar
        '
        Me.lblTitlekvar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitlekvar.BackColor = System.Drawing.Color.Transparent
        Me.lblTitlekvar.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblTitlekvar.ForeColor = System.Drawing.Color.White
        Me.lblTitlekvar.Location = New System.Drawing.Point(835, 12)
        Me.lblTitlekvar.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTitlekvar.Name = "lblTitlekvar"
        Me.lblTitlekvar.Size = New System.Drawing.Size(190, 23)
        Me.lblTitlekvar.TabIndex = 1
        Me.lblTitlekvar.Text = "母排总无功功率"
        Me.lblTitlekvar.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblBuskW
        '
        Me.lblBuskW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBuskW.BackColor = System.Drawing.Color.Transparent
        Me.lblBuskW.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblBuskW.ForeColor = System.Drawing.Color.White
        Me.lblBuskW.Location = New System.Drawing.Point(732, 12)
        Me.lblBuskW.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBuskW.Name = "lblBuskW"
        Me.lblBuskW.Size = New System.Drawing.Size(96, 23)
        Me.lblBuskW.TabIndex = 1
        Me.lblBuskW.Text = "0.0kW"
        Me.lblBuskW.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTitlekW
        '
        Me.lblTitlekW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitlekW.BackColor = System.Drawing.Color.Transparent
        Me.lblTitlekW.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblTitlekW.ForeColor = System.Drawing.Color.White
        Me.lblTitlekW.Location = New System.Drawing.Point(538, 12)
        Me.lblTitlekW.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTitlekW.Name = "lblTitlekW"
        Me.lblTitlekW.Size = New System.Drawing.Size(184, 23)
        Me.lblTitlekW.TabIndex = 1
        Me.lblTitlekW.Text = "母排总有功功率"
        Me.lblTitlekW.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlMain.Controls.Add(Me.flpMain)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 73)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1150, 594)
        Me.pnlMain.TabIndex = 5
        '
        'flpMain
        '
        Me.flpMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flpMain.AutoScroll = True
        Me.flpMain.BackColor = System.Drawing.Color.Transparent
        Me.flpMain.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpMain.Location = New System.Drawing.Point(0, 0)
        Me.flpMain.Name = "flpMain"
        Me.flpMain.Size = New System.Drawing.Size(1169, 616)
        Me.flpMain.TabIndex = 5
        '
        'UCDesign
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "UCDesign"
        Me.Size = New System.Drawing.Size(1150, 667)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAlarm1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblBuskvar As System.Windows.Forms.Label
    Friend WithEvents lblTitlekvar As System.Windows.Forms.Label
    Friend WithEvents lblBuskW As System.Windows.Forms.Label
    Friend WithEvents lblTitlekW As System.Windows.Forms.Label
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents flpMain As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents pnlTopLine As System.Windows.Forms.Panel
End Class
