<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCHome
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblAlarm2 = New System.Windows.Forms.Label()
        Me.lblAlarm1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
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
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblAlarm2)
        Me.Panel1.Controls.Add(Me.lblAlarm1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1150, 38)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gold
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(952, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "提示:还没有机组,请到设计模式添加机组..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'lblAlarm2
        '
        Me.lblAlarm2.BackColor = System.Drawing.Color.Transparent
        Me.lblAlarm2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAlarm2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblAlarm2.ForeColor = System.Drawing.Color.White
        Me.lblAlarm2.Location = New System.Drawing.Point(174, 8)
        Me.lblAlarm2.Name = "lblAlarm2"
        Me.lblAlarm2.Size = New System.Drawing.Size(700, 23)
        Me.lblAlarm2.TabIndex = 1
        Me.lblAlarm2.Text = "紧急停机2"
        Me.lblAlarm2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAlarm2.Visible = False
        '
        'lblAlarm1
        '
        Me.lblAlarm1.BackColor = System.Drawing.Color.Transparent
        Me.lblAlarm1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAlarm1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblAlarm1.ForeColor = System.Drawing.Color.White
        Me.lblAlarm1.Location = New System.Drawing.Point(74, 8)
        Me.lblAlarm1.Name = "lblAlarm1"
        Me.lblAlarm1.Size = New System.Drawing.Size(700, 23)
        Me.lblAlarm1.TabIndex = 1
        Me.lblAlarm1.Text = "紧急停机1"
        Me.lblAlarm1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAlarm1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.alarm
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(20, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(26, 28)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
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
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1150, 35)
        Me.Panel2.TabIndex = 2
        '
        'pnlTop
        '
        Me.pnlTop.AllowDrop = True
        Me.pnlTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.pnlTop.Controls.Add(Me.pnlTopLine)
        Me.pnlTop.Location = New System.Drawing.Point(35, 9)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(195, 20)
        Me.pnlTop.TabIndex = 7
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
        Me.lblBuskvar.Location = New System.Drawing.Point(1021, 12)
        Me.lblBuskvar.Name = "lblBuskvar"
        Me.lblBuskvar.Size = New System.Drawing.Size(126, 23)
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
        Me.lblTitlekvar.Location = New System.Drawing.Point(831, 12)
        Me.lblTitlekvar.Name = "lblTitlekvar"
        Me.lblTitlekvar.Size = New System.Drawing.Size(180, 23)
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
        Me.lblBuskW.Location = New System.Drawing.Point(709, 12)
        Me.lblBuskW.Name = "lblBuskW"
        Me.lblBuskW.Size = New System.Drawing.Size(116, 23)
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
        Me.lblTitlekW.Location = New System.Drawing.Point(542, 12)
        Me.lblTitlekW.Name = "lblTitlekW"
        Me.lblTitlekW.Size = New System.Drawing.Size(157, 23)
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
        'UCHome
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Name = "UCHome"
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
    Friend WithEvents lblAlarm2 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblBuskvar As System.Windows.Forms.Label
    Friend WithEvents lblTitlekvar As System.Windows.Forms.Label
    Friend WithEvents lblBuskW As System.Windows.Forms.Label
    Friend WithEvents lblTitlekW As System.Windows.Forms.Label
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents flpMain As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents pnlTopLine As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
