<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCGen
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
        Me.pnlBus = New System.Windows.Forms.Panel()
        Me.pnlEmptyLeft = New System.Windows.Forms.Panel()
        Me.pnlEmptyRight = New System.Windows.Forms.Panel()
        Me.pnlBusLine = New System.Windows.Forms.Panel()
        Me.pnlLine = New System.Windows.Forms.Panel()
        Me.picMain = New System.Windows.Forms.PictureBox()
        Me.picMainClose = New System.Windows.Forms.PictureBox()
        Me.picLoad = New System.Windows.Forms.PictureBox()
        Me.lblMain = New System.Windows.Forms.Label()
        Me.lblLoad = New System.Windows.Forms.Label()
        Me.picMainsATS = New System.Windows.Forms.PictureBox()
        Me.lblMainsATS = New System.Windows.Forms.Label()
        Me.picBusATS = New System.Windows.Forms.PictureBox()
        Me.lblBusATS = New System.Windows.Forms.Label()
        Me.picGenClose = New System.Windows.Forms.PictureBox()
        Me.picGen = New System.Windows.Forms.PictureBox()
        Me.lblGenName = New System.Windows.Forms.Label()
        Me.picCricle = New System.Windows.Forms.PictureBox()
        Me.lblVoltStr = New System.Windows.Forms.Label()
        Me.lblVolt = New System.Windows.Forms.Label()
        Me.lblCurStr = New System.Windows.Forms.Label()
        Me.lblCur = New System.Windows.Forms.Label()
        Me.lblHzStr = New System.Windows.Forms.Label()
        Me.lblHz = New System.Windows.Forms.Label()
        Me.lblOilPressStr = New System.Windows.Forms.Label()
        Me.lblOilPress = New System.Windows.Forms.Label()
        Me.lblDCStr = New System.Windows.Forms.Label()
        Me.lblDC = New System.Windows.Forms.Label()
        Me.btnMore = New System.Windows.Forms.Button()
        Me.picDel = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pnlBus.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBus
        '
        Me.pnlBus.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBus.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.pnlBus.Location = New System.Drawing.Point(0, 0)
        Me.pnlBus.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBus.Name = "pnlBus"
        Me.pnlBus.Size = New System.Drawing.Size(200, 20)
        Me.pnlBus.TabIndex = 0
        '
        'pnlEmptyLeft
        '
        Me.pnlEmptyLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.pnlEmptyLeft.Visible = False
        Me.pnlEmptyLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlEmptyLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlEmptyLeft.Name = "pnlEmptyLeft"
        Me.pnlEmptyLeft.Size = New System.Drawing.Size(10, 20)
        Me.pnlEmptyLeft.TabIndex = 1
        '
        'pnlEmptyRight
        '
        Me.pnlEmptyRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlEmptyRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.pnlEmptyRight.Visible = False
        Me.pnlEmptyRight.Location = New System.Drawing.Point(190, 0)
        Me.pnlEmptyRight.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlEmptyRight.Name = "pnlEmptyRight"
        Me.pnlEmptyRight.Size = New System.Drawing.Size(10, 20)
        Me.pnlEmptyRight.TabIndex = 2
        '
        'pnlBusLine
        '
        Me.pnlBusLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBusLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.pnlBusLine.Location = New System.Drawing.Point(0, 14)
        Me.pnlBusLine.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBusLine.Name = "pnlBusLine"
        Me.pnlBusLine.Size = New System.Drawing.Size(200, 6)
        Me.pnlBusLine.TabIndex = 3
        '
        'pnlLine
        '
        Me.pnlLine.BackColor = System.Drawing.Color.Gray
        Me.pnlLine.Location = New System.Drawing.Point(98, 20)
        Me.pnlLine.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlLine.Name = "pnlLine"
        Me.pnlLine.Size = New System.Drawing.Size(4, 60)
        Me.pnlLine.TabIndex = 4
        '
        'picMain
        '
        Me.picMain.BackColor = System.Drawing.Color.Transparent
        Me.picMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picMain.TabStop = False
        Me.picMain.Image = My.Resources.Resources.main
        Me.picMain.Location = New System.Drawing.Point(4, 28)
        Me.picMain.Margin = New System.Windows.Forms.Padding(0)
        Me.picMain.Name = "picMain"
        Me.picMain.Size = New System.Drawing.Size(32, 32)
        Me.picMain.TabIndex = 5
        '
        'picMainClose
        '
        Me.picMainClose.BackColor = System.Drawing.Color.Transparent
        Me.picMainClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picMainClose.TabStop = False
        Me.picMainClose.Image = My.Resources.Resources.switch
        Me.picMainClose.Location = New System.Drawing.Point(38, 28)
        Me.picMainClose.Margin = New System.Windows.Forms.Padding(0)
        Me.picMainClose.Name = "picMainClose"
        Me.picMainClose.Size = New System.Drawing.Size(32, 32)
        Me.picMainClose.TabIndex = 6
        '
        'picLoad
        '
        Me.picLoad.BackColor = System.Drawing.Color.Transparent
        Me.picLoad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLoad.TabStop = False
        Me.picLoad.Image = My.Resources.Resources.load
        Me.picLoad.Location = New System.Drawing.Point(84, 28)
        Me.picLoad.Margin = New System.Windows.Forms.Padding(0)
        Me.picLoad.Name = "picLoad"
        Me.picLoad.Size = New System.Drawing.Size(32, 32)
        Me.picLoad.TabIndex = 7
        '
        'lblMain
        '
        Me.lblMain.BackColor = System.Drawing.Color.Transparent
        Me.lblMain.ForeColor = System.Drawing.Color.White
        Me.lblMain.Location = New System.Drawing.Point(0, 60)
        Me.lblMain.Margin = New System.Windows.Forms.Padding(0)
        Me.lblMain.Name = "lblMain"
        Me.lblMain.Size = New System.Drawing.Size(40, 20)
        Me.lblMain.TabIndex = 8
        '
        'lblLoad
        '
        Me.lblLoad.BackColor = System.Drawing.Color.Transparent
        Me.lblLoad.ForeColor = System.Drawing.Color.White
        Me.lblLoad.Location = New System.Drawing.Point(70, 60)
        Me.lblLoad.Margin = New System.Windows.Forms.Padding(0)
        Me.lblLoad.Name = "lblLoad"
        Me.lblLoad.Size = New System.Drawing.Size(60, 20)
        Me.lblLoad.TabIndex = 9
        '
        'picMainsATS
        '
        Me.picMainsATS.BackColor = System.Drawing.Color.Transparent
        Me.picMainsATS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picMainsATS.TabStop = False
        Me.picMainsATS.Image = My.Resources.Resources.picmain
        Me.picMainsATS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMainsATS.Location = New System.Drawing.Point(4, 28)
        Me.picMainsATS.Margin = New System.Windows.Forms.Padding(0)
        Me.picMainsATS.Name = "picMainsATS"
        Me.picMainsATS.Size = New System.Drawing.Size(32, 32)
        Me.picMainsATS.TabIndex = 10
        '
        'lblMainsATS
        '
        Me.lblMainsATS.BackColor = System.Drawing.Color.Transparent
        Me.lblMainsATS.ForeColor = System.Drawing.Color.White
        Me.lblMainsATS.Location = New System.Drawing.Point(0, 62)
        Me.lblMainsATS.Margin = New System.Windows.Forms.Padding(0)
        Me.lblMainsATS.Name = "lblMainsATS"
        Me.lblMainsATS.Size = New System.Drawing.Size(96, 58)
        Me.lblMainsATS.TabIndex = 11
        '
        'picBusATS
        '
        Me.picBusATS.BackColor = System.Drawing.Color.Transparent
        Me.picBusATS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBusATS.TabStop = False
        Me.picBusATS.Image = My.Resources.Resources.switch_Close
        Me.picBusATS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBusATS.Location = New System.Drawing.Point(84, 28)
        Me.picBusATS.Margin = New System.Windows.Forms.Padding(0)
        Me.picBusATS.Name = "picBusATS"
        Me.picBusATS.Size = New System.Drawing.Size(32, 32)
        Me.picBusATS.TabIndex = 12
        '
        'lblBusATS
        '
        Me.lblBusATS.BackColor = System.Drawing.Color.Transparent
        Me.lblBusATS.ForeColor = System.Drawing.Color.White
        Me.lblBusATS.Location = New System.Drawing.Point(104, 62)
        Me.lblBusATS.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBusATS.Name = "lblBusATS"
        Me.lblBusATS.Size = New System.Drawing.Size(96, 58)
        Me.lblBusATS.TabIndex = 13
        '
        'picGenClose
        '
        Me.picGenClose.BackColor = System.Drawing.Color.Transparent
        Me.picGenClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picGenClose.TabStop = False
        Me.picGenClose.Image = My.Resources.Resources.switch
        Me.picGenClose.Location = New System.Drawing.Point(80, 120)
        Me.picGenClose.Margin = New System.Windows.Forms.Padding(0)
        Me.picGenClose.Name = "picGenClose"
        Me.picGenClose.Size = New System.Drawing.Size(40, 40)
        Me.picGenClose.TabIndex = 14
        '
        'picGen
        '
        Me.picGen.BackColor = System.Drawing.Color.Transparent
        Me.picGen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picGen.TabStop = False
        Me.picGen.Image = My.Resources.Resources.genoffline
        Me.picGen.Location = New System.Drawing.Point(70, 162)
        Me.picGen.Margin = New System.Windows.Forms.Padding(0)
        Me.picGen.Name = "picGen"
        Me.picGen.Size = New System.Drawing.Size(60, 60)
        Me.picGen.TabIndex = 15
        '
        'lblGenName
        '
        Me.lblGenName.BackColor = System.Drawing.Color.Transparent
        Me.lblGenName.ForeColor = System.Drawing.Color.White
        Me.lblGenName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGenName.Location = New System.Drawing.Point(0, 224)
        Me.lblGenName.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGenName.Name = "lblGenName"
        Me.lblGenName.Size = New System.Drawing.Size(200, 26)
        Me.lblGenName.TabIndex = 16
        '
        'picCricle
        '
        Me.picCricle.BackColor = System.Drawing.Color.Transparent
        Me.picCricle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picCricle.TabStop = False
        Me.picCricle.Location = New System.Drawing.Point(10, 252)
        Me.picCricle.Margin = New System.Windows.Forms.Padding(0)
        Me.picCricle.Name = "picCricle"
        Me.picCricle.Size = New System.Drawing.Size(180, 150)
        Me.picCricle.TabIndex = 17
        '
        'lblVoltStr
        '
        Me.lblVoltStr.BackColor = System.Drawing.Color.Transparent
        Me.lblVoltStr.ForeColor = System.Drawing.Color.White
        Me.lblVoltStr.Location = New System.Drawing.Point(6, 406)
        Me.lblVoltStr.Margin = New System.Windows.Forms.Padding(0)
        Me.lblVoltStr.Name = "lblVoltStr"
        Me.lblVoltStr.Size = New System.Drawing.Size(90, 22)
        Me.lblVoltStr.TabIndex = 18
        '
        'lblVolt
        '
        Me.lblVolt.BackColor = System.Drawing.Color.Transparent
        Me.lblVolt.ForeColor = System.Drawing.Color.White
        Me.lblVolt.Location = New System.Drawing.Point(96, 406)
        Me.lblVolt.Margin = New System.Windows.Forms.Padding(0)
        Me.lblVolt.Name = "lblVolt"
        Me.lblVolt.Size = New System.Drawing.Size(100, 22)
        Me.lblVolt.TabIndex = 19
        '
        'lblCurStr
        '
        Me.lblCurStr.BackColor = System.Drawing.Color.Transparent
        Me.lblCurStr.ForeColor = System.Drawing.Color.White
        Me.lblCurStr.Location = New System.Drawing.Point(6, 428)
        Me.lblCurStr.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCurStr.Name = "lblCurStr"
        Me.lblCurStr.Size = New System.Drawing.Size(90, 22)
        Me.lblCurStr.TabIndex = 20
        '
        'lblCur
        '
        Me.lblCur.BackColor = System.Drawing.Color.Transparent
        Me.lblCur.ForeColor = System.Drawing.Color.White
        Me.lblCur.Location = New System.Drawing.Point(96, 428)
        Me.lblCur.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCur.Name = "lblCur"
        Me.lblCur.Size = New System.Drawing.Size(100, 22)
        Me.lblCur.TabIndex = 21
        '
        'lblHzStr
        '
        Me.lblHzStr.BackColor = System.Drawing.Color.Transparent
        Me.lblHzStr.ForeColor = System.Drawing.Color.White
        Me.lblHzStr.Location = New System.Drawing.Point(6, 450)
        Me.lblHzStr.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHzStr.Name = "lblHzStr"
        Me.lblHzStr.Size = New System.Drawing.Size(90, 22)
        Me.lblHzStr.TabIndex = 22
        '
        'lblHz
        '
        Me.lblHz.BackColor = System.Drawing.Color.Transparent
        Me.lblHz.ForeColor = System.Drawing.Color.White
        Me.lblHz.Location = New System.Drawing.Point(96, 450)
        Me.lblHz.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHz.Name = "lblHz"
        Me.lblHz.Size = New System.Drawing.Size(100, 22)
        Me.lblHz.TabIndex = 23
        '
        'lblOilPressStr
        '
        Me.lblOilPressStr.BackColor = System.Drawing.Color.Transparent
        Me.lblOilPressStr.ForeColor = System.Drawing.Color.White
        Me.lblOilPressStr.Location = New System.Drawing.Point(6, 472)
        Me.lblOilPressStr.Margin = New System.Windows.Forms.Padding(0)
        Me.lblOilPressStr.Name = "lblOilPressStr"
        Me.lblOilPressStr.Size = New System.Drawing.Size(90, 22)
        Me.lblOilPressStr.TabIndex = 24
        '
        'lblOilPress
        '
        Me.lblOilPress.BackColor = System.Drawing.Color.Transparent
        Me.lblOilPress.ForeColor = System.Drawing.Color.White
        Me.lblOilPress.Location = New System.Drawing.Point(96, 472)
        Me.lblOilPress.Margin = New System.Windows.Forms.Padding(0)
        Me.lblOilPress.Name = "lblOilPress"
        Me.lblOilPress.Size = New System.Drawing.Size(100, 22)
        Me.lblOilPress.TabIndex = 25
        '
        'lblDCStr
        '
        Me.lblDCStr.BackColor = System.Drawing.Color.Transparent
        Me.lblDCStr.ForeColor = System.Drawing.Color.White
        Me.lblDCStr.Location = New System.Drawing.Point(6, 494)
        Me.lblDCStr.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDCStr.Name = "lblDCStr"
        Me.lblDCStr.Size = New System.Drawing.Size(90, 22)
        Me.lblDCStr.TabIndex = 26
        '
        'lblDC
        '
        Me.lblDC.BackColor = System.Drawing.Color.Transparent
        Me.lblDC.ForeColor = System.Drawing.Color.White
        Me.lblDC.Location = New System.Drawing.Point(96, 494)
        Me.lblDC.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDC.Name = "lblDC"
        Me.lblDC.Size = New System.Drawing.Size(100, 22)
        Me.lblDC.TabIndex = 27
        '
        'btnMore
        '
        Me.btnMore.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnMore.BackgroundImage = My.Resources.Resources.btnmore
        Me.btnMore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMore.FlatAppearance.BorderSize = 0
        Me.btnMore.ForeColor = System.Drawing.Color.White
        Me.btnMore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMore.Text = "更多"
        Me.btnMore.Location = New System.Drawing.Point(60, 540)
        Me.btnMore.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMore.Name = "btnMore"
        Me.btnMore.Size = New System.Drawing.Size(80, 30)
        Me.btnMore.TabIndex = 28
        '
        'picDel
        '
        Me.picDel.BackColor = System.Drawing.Color.Transparent
        Me.picDel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picDel.TabStop = False
        Me.picDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picDel.Image = My.Resources.Resources.closebtn
        Me.picDel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDel.Visible = False
        Me.picDel.Location = New System.Drawing.Point(176, 24)
        Me.picDel.Margin = New System.Windows.Forms.Padding(0)
        Me.picDel.Name = "picDel"
        Me.picDel.Size = New System.Drawing.Size(20, 20)
        Me.picDel.TabIndex = 29
        Me.pnlBus.Controls.Add(Me.pnlEmptyLeft)
        Me.pnlBus.Controls.Add(Me.pnlEmptyRight)
        Me.pnlBus.Controls.Add(Me.pnlBusLine)
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'UCGen
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Controls.Add(Me.pnlBus)
        Me.Controls.Add(Me.pnlLine)
        Me.Controls.Add(Me.picMain)
        Me.Controls.Add(Me.picMainClose)
        Me.Controls.Add(Me.picLoad)
        Me.Controls.Add(Me.lblMain)
        Me.Controls.Add(Me.lblLoad)
        Me.Controls.Add(Me.picMainsATS)
        Me.Controls.Add(Me.lblMainsATS)
        Me.Controls.Add(Me.picBusATS)
        Me.Controls.Add(Me.lblBusATS)
        Me.Controls.Add(Me.picGenClose)
        Me.Controls.Add(Me.picGen)
        Me.Controls.Add(Me.lblGenName)
        Me.Controls.Add(Me.picCricle)
        Me.Controls.Add(Me.lblVoltStr)
        Me.Controls.Add(Me.lblVolt)
        Me.Controls.Add(Me.lblCurStr)
        Me.Controls.Add(Me.lblCur)
        Me.Controls.Add(Me.lblHzStr)
        Me.Controls.Add(Me.lblHz)
        Me.Controls.Add(Me.lblOilPressStr)
        Me.Controls.Add(Me.lblOilPress)
        Me.Controls.Add(Me.lblDCStr)
        Me.Controls.Add(Me.lblDC)
        Me.Controls.Add(Me.btnMore)
        Me.Controls.Add(Me.picDel)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "UCGen"
        Me.Size = New System.Drawing.Size(200, 596)
        Me.pnlBus.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBus As System.Windows.Forms.Panel
    Friend WithEvents pnlEmptyLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlEmptyRight As System.Windows.Forms.Panel
    Friend WithEvents pnlBusLine As System.Windows.Forms.Panel
    Friend WithEvents pnlLine As System.Windows.Forms.Panel
    Friend WithEvents picMain As System.Windows.Forms.PictureBox
    Friend WithEvents picMainClose As System.Windows.Forms.PictureBox
    Friend WithEvents picLoad As System.Windows.Forms.PictureBox
    Friend WithEvents lblMain As System.Windows.Forms.Label
    Friend WithEvents lblLoad As System.Windows.Forms.Label
    Friend WithEvents picMainsATS As System.Windows.Forms.PictureBox
    Friend WithEvents lblMainsATS As System.Windows.Forms.Label
    Friend WithEvents picBusATS As System.Windows.Forms.PictureBox
    Friend WithEvents lblBusATS As System.Windows.Forms.Label
    Friend WithEvents picGenClose As System.Windows.Forms.PictureBox
    Friend WithEvents picGen As System.Windows.Forms.PictureBox
    Friend WithEvents lblGenName As System.Windows.Forms.Label
    Friend WithEvents picCricle As System.Windows.Forms.PictureBox
    Friend WithEvents lblVoltStr As System.Windows.Forms.Label
    Friend WithEvents lblVolt As System.Windows.Forms.Label
    Friend WithEvents lblCurStr As System.Windows.Forms.Label
    Friend WithEvents lblCur As System.Windows.Forms.Label
    Friend WithEvents lblHzStr As System.Windows.Forms.Label
    Friend WithEvents lblHz As System.Windows.Forms.Label
    Friend WithEvents lblOilPressStr As System.Windows.Forms.Label
    Friend WithEvents lblOilPress As System.Windows.Forms.Label
    Friend WithEvents lblDCStr As System.Windows.Forms.Label
    Friend WithEvents lblDC As System.Windows.Forms.Label
    Friend WithEvents btnMore As System.Windows.Forms.Button
    Friend WithEvents picDel As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
