Partial Class UCMoreInfo_1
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
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.pnl_XX20 = New System.Windows.Forms.Panel()
        Me.pnlVerMiddle_2 = New System.Windows.Forms.Panel()
        Me.pnlHorMiddleRight_2 = New System.Windows.Forms.Panel()
        Me.picATSBusClose_2 = New System.Windows.Forms.PictureBox()
        Me.picATSMainClose_2 = New System.Windows.Forms.PictureBox()
        Me.pnlHorRight_2 = New System.Windows.Forms.Panel()
        Me.picATSMain_2 = New System.Windows.Forms.PictureBox()
        Me.ledBusATS_2 = New System.Windows.Forms.PictureBox()
        Me.LedATSPic_2 = New System.Windows.Forms.PictureBox()
        Me.pnlHorMiddleLeft_2 = New System.Windows.Forms.Panel()
        Me.pnlHorLeft_2 = New System.Windows.Forms.Panel()
        Me.pnlVerRight_2 = New System.Windows.Forms.Panel()
        Me.pnlVerLeft_2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.picContrLoad_2 = New System.Windows.Forms.PictureBox()
        Me.btnOpen_2 = New System.Windows.Forms.PictureBox()
        Me.btnClose_2 = New System.Windows.Forms.PictureBox()
        Me.LedMainPic_2 = New System.Windows.Forms.PictureBox()
        Me.LedBusPic_2 = New System.Windows.Forms.PictureBox()
        Me.picContrMain_2 = New System.Windows.Forms.PictureBox()
        Me.picContrGen_2 = New System.Windows.Forms.PictureBox()
        Me.picATSBus_2 = New System.Windows.Forms.PictureBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.btnStart = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.btnManual = New System.Windows.Forms.PictureBox()
        Me.btnAuto = New System.Windows.Forms.PictureBox()
        Me.LedAlarmMutePic = New System.Windows.Forms.PictureBox()
        Me.LedManualPic = New System.Windows.Forms.PictureBox()
        Me.LedAutoPic = New System.Windows.Forms.PictureBox()
        Me.LedStopPic = New System.Windows.Forms.PictureBox()
        Me.btnStop = New System.Windows.Forms.PictureBox()
        Me.pnl_XX10 = New System.Windows.Forms.Panel()
        Me.picGenClose = New System.Windows.Forms.PictureBox()
        Me.pnlATSright = New System.Windows.Forms.Panel()
        Me.PicGenOpen = New System.Windows.Forms.PictureBox()
        Me.LedATSPic = New System.Windows.Forms.PictureBox()
        Me.pnlATSleft = New System.Windows.Forms.Panel()
        Me.pnlLoad = New System.Windows.Forms.Panel()
        Me.pnlGen = New System.Windows.Forms.Panel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.picContrLoad = New System.Windows.Forms.PictureBox()
        Me.btnOpen = New System.Windows.Forms.PictureBox()
        Me.btnClose = New System.Windows.Forms.PictureBox()
        Me.LedGenPic = New System.Windows.Forms.PictureBox()
        Me.picContrGen = New System.Windows.Forms.PictureBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.picAlarm = New System.Windows.Forms.PictureBox()
        Me.flpAlarm = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblDC = New System.Windows.Forms.Label()
        Me.lblOilPress = New System.Windows.Forms.Label()
        Me.lblHz = New System.Windows.Forms.Label()
        Me.lblCur = New System.Windows.Forms.Label()
        Me.lblVolt = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblDCStr = New System.Windows.Forms.Label()
        Me.lblOilPressStr = New System.Windows.Forms.Label()
        Me.lblHzStr = New System.Windows.Forms.Label()
        Me.lblCurStr = New System.Windows.Forms.Label()
        Me.lblVoltStr = New System.Windows.Forms.Label()
        Me.pnlEmptyRight = New System.Windows.Forms.Panel()
        Me.pnlEmptyLeft = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.picCricle = New System.Windows.Forms.PictureBox()
        Me.lblSystemMode = New System.Windows.Forms.Label()
        Me.lblATSStatus = New System.Windows.Forms.Label()
        Me.lblGenStatus = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.picATS = New System.Windows.Forms.PictureBox()
        Me.piccom = New System.Windows.Forms.PictureBox()
        Me.picstatus = New System.Windows.Forms.PictureBox()
        Me.picGen = New System.Windows.Forms.PictureBox()
        Me.lblGenName = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.pnl_XX20.SuspendLayout()
        CType(Me.picATSBusClose_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picATSMainClose_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picATSMain_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledBusATS_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedATSPic_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContrLoad_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOpen_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedMainPic_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedBusPic_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContrMain_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContrGen_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picATSBus_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnManual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedAlarmMutePic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedManualPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedAutoPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedStopPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_XX10.SuspendLayout()
        CType(Me.picGenClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGenOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedATSPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContrLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedGenPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picContrGen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.picAlarm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.picCricle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picATS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piccom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1523, 910)
        Me.Panel1.TabIndex = 0
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.Panel8.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel8.Controls.Add(Me.Label83)
        Me.Panel8.Location = New System.Drawing.Point(1359, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(164, 924)
        Me.Panel8.TabIndex = 10
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel15)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel16)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 38)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(164, 886)
        Me.FlowLayoutPanel1.TabIndex = 3
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.Panel15.Controls.Add(Me.Label117)
        Me.Panel15.Controls.Add(Me.Label95)
        Me.Panel15.Controls.Add(Me.Label115)
        Me.Panel15.Controls.Add(Me.Label116)
        Me.Panel15.Controls.Add(Me.Label114)
        Me.Panel15.Controls.Add(Me.Label113)
        Me.Panel15.Controls.Add(Me.Label94)
        Me.Panel15.Controls.Add(Me.Label112)
        Me.Panel15.Controls.Add(Me.Label111)
        Me.Panel15.Controls.Add(Me.Label110)
        Me.Panel15.Controls.Add(Me.Label109)
        Me.Panel15.Controls.Add(Me.Label108)
        Me.Panel15.Controls.Add(Me.Label107)
        Me.Panel15.Controls.Add(Me.Label106)
        Me.Panel15.Controls.Add(Me.Label105)
        Me.Panel15.Controls.Add(Me.Label104)
        Me.Panel15.Controls.Add(Me.Label103)
        Me.Panel15.Controls.Add(Me.Label102)
        Me.Panel15.Controls.Add(Me.Label101)
        Me.Panel15.Controls.Add(Me.Label100)
        Me.Panel15.Controls.Add(Me.Label99)
        Me.Panel15.Controls.Add(Me.Label98)
        Me.Panel15.Controls.Add(Me.Label97)
        Me.Panel15.Controls.Add(Me.Label96)
        Me.Panel15.Location = New System.Drawing.Point(0, 0)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel15.MinimumSize = New System.Drawing.Size(250, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(250, 483)
        Me.Panel15.TabIndex = 0
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label117.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label117.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.White
        Me.Label117.Location = New System.Drawing.Point(136, 443)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(127, 23)
        Me.Label117.TabIndex = 24
        Me.Label117.Text = "- - -"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label117.Visible = False
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label95.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label95.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Location = New System.Drawing.Point(136, 404)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(127, 23)
        Me.Label95.TabIndex = 23
        Me.Label95.Text = "- - -"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label95.Visible = False
        '
        'Label115
        '
        Me.Label115.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label115.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.LightGray
        Me.Label115.Location = New System.Drawing.Point(13, 365)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(117, 23)
        Me.Label115.TabIndex = 20
        Me.Label115.Text = "累计燃油消耗"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label116
        '
        Me.Label116.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label116.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.LightGray
        Me.Label116.Location = New System.Drawing.Point(13, 447)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(117, 23)
        Me.Label116.TabIndex = 22
        Me.Label116.Text = "可编程2"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label116.Visible = False
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label114.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label114.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.White
        Me.Label114.Location = New System.Drawing.Point(136, 365)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(127, 23)
        Me.Label114.TabIndex = 19
        Me.Label114.Text = "- - -"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label113
        '
        Me.Label113.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label113.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.LightGray
        Me.Label113.Location = New System.Drawing.Point(13, 326)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(117, 23)
        Me.Label113.TabIndex = 20
        Me.Label113.Text = "进气歧管压力"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label94.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.LightGray
        Me.Label94.Location = New System.Drawing.Point(13, 404)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(117, 23)
        Me.Label94.TabIndex = 20
        Me.Label94.Text = "可编程1"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label94.Visible = False
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label112.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label112.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.White
        Me.Label112.Location = New System.Drawing.Point(136, 326)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(127, 23)
        Me.Label112.TabIndex = 19
        Me.Label112.Text = "- - -"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label111.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.LightGray
        Me.Label111.Location = New System.Drawing.Point(13, 287)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(117, 23)
        Me.Label111.TabIndex = 20
        Me.Label111.Text = "燃油压力"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label110.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label110.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.White
        Me.Label110.Location = New System.Drawing.Point(136, 287)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(127, 23)
        Me.Label110.TabIndex = 19
        Me.Label110.Text = "- - -"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label109.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.LightGray
        Me.Label109.Location = New System.Drawing.Point(13, 248)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(117, 23)
        Me.Label109.TabIndex = 20
        Me.Label109.Text = "机油温度"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label108.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label108.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.White
        Me.Label108.Location = New System.Drawing.Point(136, 248)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(127, 23)
        Me.Label108.TabIndex = 19
        Me.Label108.Text = "- - -"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label107.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.LightGray
        Me.Label107.Location = New System.Drawing.Point(13, 209)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(117, 23)
        Me.Label107.TabIndex = 20
        Me.Label107.Text = "冷却液压力"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label106.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label106.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.White
        Me.Label106.Location = New System.Drawing.Point(136, 209)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(127, 23)
        Me.Label106.TabIndex = 19
        Me.Label106.Text = "- - -"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label105
        '
        Me.Label105.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label105.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.LightGray
        Me.Label105.Location = New System.Drawing.Point(13, 170)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(117, 23)
        Me.Label105.TabIndex = 20
        Me.Label105.Text = "冷却液位"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label104.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label104.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.White
        Me.Label104.Location = New System.Drawing.Point(136, 170)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(127, 23)
        Me.Label104.TabIndex = 19
        Me.Label104.Text = "- - -"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label103
        '
        Me.Label103.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label103.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.LightGray
        Me.Label103.Location = New System.Drawing.Point(13, 131)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(117, 23)
        Me.Label103.TabIndex = 20
        Me.Label103.Text = "排气口温度"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label102.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label102.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.White
        Me.Label102.Location = New System.Drawing.Point(136, 131)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(127, 23)
        Me.Label102.TabIndex = 19
        Me.Label102.Text = "- - -"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label101
        '
        Me.Label101.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label101.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.LightGray
        Me.Label101.Location = New System.Drawing.Point(13, 92)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(117, 23)
        Me.Label101.TabIndex = 20
        Me.Label101.Text = "进气口温度"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label100.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label100.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.White
        Me.Label100.Location = New System.Drawing.Point(136, 92)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(127, 23)
        Me.Label100.TabIndex = 19
        Me.Label100.Text = "- - -"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label99
        '
        Me.Label99.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label99.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.LightGray
        Me.Label99.Location = New System.Drawing.Point(13, 53)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(117, 23)
        Me.Label99.TabIndex = 20
        Me.Label99.Text = "燃油消耗"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label98.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label98.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Location = New System.Drawing.Point(136, 53)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(127, 23)
        Me.Label98.TabIndex = 19
        Me.Label98.Text = "- - -"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label97
        '
        Me.Label97.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label97.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.LightGray
        Me.Label97.Location = New System.Drawing.Point(13, 14)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(117, 23)
        Me.Label97.TabIndex = 20
        Me.Label97.Text = "燃油温度"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label96.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label96.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Location = New System.Drawing.Point(136, 14)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(127, 23)
        Me.Label96.TabIndex = 19
        Me.Label96.Text = "- - -"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.Panel16.Controls.Add(Me.Label130)
        Me.Panel16.Controls.Add(Me.Label131)
        Me.Panel16.Controls.Add(Me.Label132)
        Me.Panel16.Controls.Add(Me.Label133)
        Me.Panel16.Controls.Add(Me.Label134)
        Me.Panel16.Controls.Add(Me.Label135)
        Me.Panel16.Location = New System.Drawing.Point(0, 483)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel16.MinimumSize = New System.Drawing.Size(250, 0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(250, 125)
        Me.Panel16.TabIndex = 1
        '
        'Label130
        '
        Me.Label130.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label130.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.LightGray
        Me.Label130.Location = New System.Drawing.Point(13, 92)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(117, 23)
        Me.Label130.TabIndex = 20
        Me.Label130.Text = "硬件版本号"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label131.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label131.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.White
        Me.Label131.Location = New System.Drawing.Point(136, 92)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(127, 23)
        Me.Label131.TabIndex = 19
        Me.Label131.Text = "- - -"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label132
        '
        Me.Label132.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label132.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.LightGray
        Me.Label132.Location = New System.Drawing.Point(13, 53)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(117, 23)
        Me.Label132.TabIndex = 20
        Me.Label132.Text = "软件版本号"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label133.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label133.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.White
        Me.Label133.Location = New System.Drawing.Point(136, 53)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(127, 23)
        Me.Label133.TabIndex = 19
        Me.Label133.Text = "- - -"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134
        '
        Me.Label134.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label134.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.LightGray
        Me.Label134.Location = New System.Drawing.Point(13, 14)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(117, 23)
        Me.Label134.TabIndex = 20
        Me.Label134.Text = "控制器型号"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label135.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label135.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.White
        Me.Label135.Location = New System.Drawing.Point(136, 14)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(127, 23)
        Me.Label135.TabIndex = 19
        Me.Label135.Text = "- - -"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.AllowDrop = True
        Me.Label83.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.Label83.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label83.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label83.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Location = New System.Drawing.Point(0, 0)
        Me.Label83.Margin = New System.Windows.Forms.Padding(0)
        Me.Label83.Name = "Label83"
        Me.Label83.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label83.Size = New System.Drawing.Size(164, 38)
        Me.Label83.TabIndex = 2
        Me.Label83.Text = "其他"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.Panel5.Controls.Add(Me.FlowLayoutPanel2)
        Me.Panel5.Controls.Add(Me.Label37)
        Me.Panel5.Controls.Add(Me.Label38)
        Me.Panel5.Controls.Add(Me.Label39)
        Me.Panel5.Controls.Add(Me.Label40)
        Me.Panel5.Controls.Add(Me.Label41)
        Me.Panel5.Controls.Add(Me.Label42)
        Me.Panel5.Controls.Add(Me.Label43)
        Me.Panel5.Controls.Add(Me.Label62)
        Me.Panel5.Controls.Add(Me.Label44)
        Me.Panel5.Controls.Add(Me.Label61)
        Me.Panel5.Controls.Add(Me.Label45)
        Me.Panel5.Controls.Add(Me.Label60)
        Me.Panel5.Controls.Add(Me.Label46)
        Me.Panel5.Controls.Add(Me.Label59)
        Me.Panel5.Controls.Add(Me.Label47)
        Me.Panel5.Controls.Add(Me.Label58)
        Me.Panel5.Controls.Add(Me.Label48)
        Me.Panel5.Controls.Add(Me.Label57)
        Me.Panel5.Controls.Add(Me.Label49)
        Me.Panel5.Controls.Add(Me.Label56)
        Me.Panel5.Controls.Add(Me.Label50)
        Me.Panel5.Controls.Add(Me.Label55)
        Me.Panel5.Controls.Add(Me.Label54)
        Me.Panel5.Location = New System.Drawing.Point(916, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(428, 543)
        Me.Panel5.TabIndex = 6
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel12)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel13)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel14)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel17)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel18)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel19)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(3, 280)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(418, 239)
        Me.FlowLayoutPanel2.TabIndex = 0
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label63)
        Me.Panel12.Controls.Add(Me.Label64)
        Me.Panel12.Controls.Add(Me.Label65)
        Me.Panel12.Controls.Add(Me.Label66)
        Me.Panel12.Location = New System.Drawing.Point(3, 2)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 1)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(408, 35)
        Me.Panel12.TabIndex = 0
        '
        'Label63
        '
        Me.Label63.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label63.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.LightGray
        Me.Label63.Location = New System.Drawing.Point(3, 5)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(78, 23)
        Me.Label63.TabIndex = 18
        Me.Label63.Text = "无功功率"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label64.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label64.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(88, 5)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(98, 23)
        Me.Label64.TabIndex = 13
        Me.Label64.Text = "0kvar"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label65.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label65.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(195, 5)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(98, 23)
        Me.Label65.TabIndex = 13
        Me.Label65.Text = "0kvar"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label66.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label66.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(302, 5)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(98, 23)
        Me.Label66.TabIndex = 13
        Me.Label66.Text = "0kvar"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label67)
        Me.Panel13.Controls.Add(Me.Label68)
        Me.Panel13.Controls.Add(Me.Label69)
        Me.Panel13.Controls.Add(Me.Label70)
        Me.Panel13.Location = New System.Drawing.Point(3, 40)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 1)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(408, 35)
        Me.Panel13.TabIndex = 0
        '
        'Label67
        '
        Me.Label67.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label67.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.LightGray
        Me.Label67.Location = New System.Drawing.Point(3, 4)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(78, 23)
        Me.Label67.TabIndex = 18
        Me.Label67.Text = "视在功率"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label68.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label68.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(88, 4)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(98, 23)
        Me.Label68.TabIndex = 13
        Me.Label68.Text = "0kVA"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label69.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label69.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Location = New System.Drawing.Point(195, 4)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(98, 23)
        Me.Label69.TabIndex = 13
        Me.Label69.Text = "0kVA"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label70.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label70.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Location = New System.Drawing.Point(302, 4)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(98, 23)
        Me.Label70.TabIndex = 13
        Me.Label70.Text = "0kVA"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label71)
        Me.Panel14.Controls.Add(Me.Label72)
        Me.Panel14.Controls.Add(Me.Label73)
        Me.Panel14.Controls.Add(Me.Label74)
        Me.Panel14.Location = New System.Drawing.Point(3, 78)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 1)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(408, 35)
        Me.Panel14.TabIndex = 0
        '
        'Label71
        '
        Me.Label71.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label71.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.LightGray
        Me.Label71.Location = New System.Drawing.Point(3, 5)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(78, 23)
        Me.Label71.TabIndex = 18
        Me.Label71.Text = "功率因数"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label72.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label72.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(88, 5)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(98, 23)
        Me.Label72.TabIndex = 13
        Me.Label72.Text = "0.00"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label73.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label73.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(195, 5)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(98, 23)
        Me.Label73.TabIndex = 13
        Me.Label73.Text = "0.00"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label74.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label74.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(302, 5)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(98, 23)
        Me.Label74.TabIndex = 13
        Me.Label74.Text = "0.00"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label76)
        Me.Panel17.Controls.Add(Me.Label78)
        Me.Panel17.Location = New System.Drawing.Point(3, 116)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 1)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(408, 35)
        Me.Panel17.TabIndex = 0
        '
        'Label76
        '
        Me.Label76.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label76.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.LightGray
        Me.Label76.Location = New System.Drawing.Point(3, 4)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(183, 23)
        Me.Label76.TabIndex = 18
        Me.Label76.Text = "累计有功电能"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label78.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label78.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(195, 4)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(205, 23)
        Me.Label78.TabIndex = 13
        Me.Label78.Text = "0kWh"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label75)
        Me.Panel18.Controls.Add(Me.Label80)
        Me.Panel18.Location = New System.Drawing.Point(3, 154)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(3, 2, 3, 1)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(408, 35)
        Me.Panel18.TabIndex = 0
        '
        'Label75
        '
        Me.Label75.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label75.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.LightGray
        Me.Label75.Location = New System.Drawing.Point(3, 5)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(183, 23)
        Me.Label75.TabIndex = 18
        Me.Label75.Text = "累计无功电能"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label80.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label80.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(195, 5)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(205, 23)
        Me.Label80.TabIndex = 13
        Me.Label80.Text = "0kvarh"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Label77)
        Me.Panel19.Controls.Add(Me.Label82)
        Me.Panel19.Location = New System.Drawing.Point(3, 192)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 1)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(408, 35)
        Me.Panel19.TabIndex = 0
        '
        'Label77
        '
        Me.Label77.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label77.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.LightGray
        Me.Label77.Location = New System.Drawing.Point(3, 5)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(183, 23)
        Me.Label77.TabIndex = 18
        Me.Label77.Text = "累计视在电能"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label82.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label82.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Location = New System.Drawing.Point(195, 5)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(205, 23)
        Me.Label82.TabIndex = 13
        Me.Label82.Text = "0kVAh"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.AllowDrop = True
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label37.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(0, 0)
        Me.Label37.Margin = New System.Windows.Forms.Padding(0)
        Me.Label37.Name = "Label37"
        Me.Label37.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label37.Size = New System.Drawing.Size(428, 38)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "发电机"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label38.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(95, 169)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(312, 23)
        Me.Label38.TabIndex = 13
        Me.Label38.Text = "0Hz"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label39.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.LightGray
        Me.Label39.Location = New System.Drawing.Point(10, 169)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(78, 23)
        Me.Label39.TabIndex = 18
        Me.Label39.Text = "频率"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label40.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(309, 130)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(98, 23)
        Me.Label40.TabIndex = 13
        Me.Label40.Text = "0°"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label41.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(202, 130)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(98, 23)
        Me.Label41.TabIndex = 13
        Me.Label41.Text = "0°"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label42.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(95, 130)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(98, 23)
        Me.Label42.TabIndex = 13
        Me.Label42.Text = "0°"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label43.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.LightGray
        Me.Label43.Location = New System.Drawing.Point(10, 130)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(78, 23)
        Me.Label43.TabIndex = 18
        Me.Label43.Text = "相序"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label62.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label62.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(309, 247)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(98, 23)
        Me.Label62.TabIndex = 13
        Me.Label62.Text = "0kW"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label44.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(309, 91)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(98, 23)
        Me.Label44.TabIndex = 13
        Me.Label44.Text = "0V"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label61.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label61.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(202, 247)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(98, 23)
        Me.Label61.TabIndex = 13
        Me.Label61.Text = "0kW"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label45.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(202, 91)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(98, 23)
        Me.Label45.TabIndex = 13
        Me.Label45.Text = "0V"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label60.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label60.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(95, 247)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(98, 23)
        Me.Label60.TabIndex = 13
        Me.Label60.Text = "0kW"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label46.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(95, 91)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(98, 23)
        Me.Label46.TabIndex = 13
        Me.Label46.Text = "0V"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label59.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.LightGray
        Me.Label59.Location = New System.Drawing.Point(10, 247)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(78, 23)
        Me.Label59.TabIndex = 18
        Me.Label59.Text = "有功功率"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label47.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.LightGray
        Me.Label47.Location = New System.Drawing.Point(10, 91)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(78, 23)
        Me.Label47.TabIndex = 18
        Me.Label47.Text = "相电压"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label58.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label58.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(309, 208)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(98, 23)
        Me.Label58.TabIndex = 13
        Me.Label58.Text = "0A"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label48.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(309, 52)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(98, 23)
        Me.Label48.TabIndex = 13
        Me.Label48.Text = "0V"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label57.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label57.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(202, 208)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(98, 23)
        Me.Label57.TabIndex = 13
        Me.Label57.Text = "0A"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label49.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label49.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(202, 52)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(98, 23)
        Me.Label49.TabIndex = 13
        Me.Label49.Text = "0V"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label56.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label56.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(95, 208)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(98, 23)
        Me.Label56.TabIndex = 13
        Me.Label56.Text = "0A"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label50.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(95, 52)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(98, 23)
        Me.Label50.TabIndex = 13
        Me.Label50.Text = "0V"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label55.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.LightGray
        Me.Label55.Location = New System.Drawing.Point(10, 208)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(78, 23)
        Me.Label55.TabIndex = 18
        Me.Label55.Text = "电流"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label54.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.LightGray
        Me.Label54.Location = New System.Drawing.Point(10, 52)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(78, 23)
        Me.Label54.TabIndex = 18
        Me.Label54.Text = "线电压"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.Panel7.Controls.Add(Me.Label81)
        Me.Panel7.Controls.Add(Me.Panel10)
        Me.Panel7.Location = New System.Drawing.Point(216, 549)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1128, 375)
        Me.Panel7.TabIndex = 7
        '
        'Label81
        '
        Me.Label81.AllowDrop = True
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.Label81.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label81.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label81.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(0, 0)
        Me.Label81.Margin = New System.Windows.Forms.Padding(0)
        Me.Label81.Name = "Label81"
        Me.Label81.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label81.Size = New System.Drawing.Size(1128, 38)
        Me.Label81.TabIndex = 2
        Me.Label81.Text = "远程控制"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel10.Controls.Add(Me.pnl_XX20)
        Me.Panel10.Controls.Add(Me.Label91)
        Me.Panel10.Controls.Add(Me.Label1)
        Me.Panel10.Controls.Add(Me.Label90)
        Me.Panel10.Controls.Add(Me.Label89)
        Me.Panel10.Controls.Add(Me.Label88)
        Me.Panel10.Controls.Add(Me.btnStart)
        Me.Panel10.Controls.Add(Me.PictureBox4)
        Me.Panel10.Controls.Add(Me.btnManual)
        Me.Panel10.Controls.Add(Me.btnAuto)
        Me.Panel10.Controls.Add(Me.LedAlarmMutePic)
        Me.Panel10.Controls.Add(Me.LedManualPic)
        Me.Panel10.Controls.Add(Me.LedAutoPic)
        Me.Panel10.Controls.Add(Me.LedStopPic)
        Me.Panel10.Controls.Add(Me.btnStop)
        Me.Panel10.Controls.Add(Me.pnl_XX10)
        Me.Panel10.Location = New System.Drawing.Point(37, 43)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1066, 288)
        Me.Panel10.TabIndex = 3
        '
        'pnl_XX20
        '
        Me.pnl_XX20.Controls.Add(Me.pnlVerMiddle_2)
        Me.pnl_XX20.Controls.Add(Me.pnlHorMiddleRight_2)
        Me.pnl_XX20.Controls.Add(Me.picATSBusClose_2)
        Me.pnl_XX20.Controls.Add(Me.picATSMainClose_2)
        Me.pnl_XX20.Controls.Add(Me.pnlHorRight_2)
        Me.pnl_XX20.Controls.Add(Me.picATSMain_2)
        Me.pnl_XX20.Controls.Add(Me.ledBusATS_2)
        Me.pnl_XX20.Controls.Add(Me.LedATSPic_2)
        Me.pnl_XX20.Controls.Add(Me.pnlHorMiddleLeft_2)
        Me.pnl_XX20.Controls.Add(Me.pnlHorLeft_2)
        Me.pnl_XX20.Controls.Add(Me.pnlVerRight_2)
        Me.pnl_XX20.Controls.Add(Me.pnlVerLeft_2)
        Me.pnl_XX20.Controls.Add(Me.Label2)
        Me.pnl_XX20.Controls.Add(Me.Label3)
        Me.pnl_XX20.Controls.Add(Me.Label52)
        Me.pnl_XX20.Controls.Add(Me.Label92)
        Me.pnl_XX20.Controls.Add(Me.Label53)
        Me.pnl_XX20.Controls.Add(Me.picContrLoad_2)
        Me.pnl_XX20.Controls.Add(Me.btnOpen_2)
        Me.pnl_XX20.Controls.Add(Me.btnClose_2)
        Me.pnl_XX20.Controls.Add(Me.LedMainPic_2)
        Me.pnl_XX20.Controls.Add(Me.LedBusPic_2)
        Me.pnl_XX20.Controls.Add(Me.picContrMain_2)
        Me.pnl_XX20.Controls.Add(Me.picContrGen_2)
        Me.pnl_XX20.Controls.Add(Me.picATSBus_2)
        Me.pnl_XX20.Location = New System.Drawing.Point(43, 20)
        Me.pnl_XX20.Name = "pnl_XX20"
        Me.pnl_XX20.Size = New System.Drawing.Size(943, 162)
        Me.pnl_XX20.TabIndex = 5
        '
        'pnlVerMiddle_2
        '
        Me.pnlVerMiddle_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.pnlVerMiddle_2.Location = New System.Drawing.Point(463, 96)
        Me.pnlVerMiddle_2.Name = "pnlVerMiddle_2"
        Me.pnlVerMiddle_2.Size = New System.Drawing.Size(4, 39)
        Me.pnlVerMiddle_2.TabIndex = 26
        '
        'pnlHorMiddleRight_2
        '
        Me.pnlHorMiddleRight_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.pnlHorMiddleRight_2.Location = New System.Drawing.Point(464, 131)
        Me.pnlHorMiddleRight_2.Name = "pnlHorMiddleRight_2"
        Me.pnlHorMiddleRight_2.Size = New System.Drawing.Size(159, 4)
        Me.pnlHorMiddleRight_2.TabIndex = 25
        '
        'picATSBusClose_2
        '
        Me.picATSBusClose_2.Image = My.Resources.Resources.switch_Close
        Me.picATSBusClose_2.Location = New System.Drawing.Point(259, 117)
        Me.picATSBusClose_2.Name = "picATSBusClose_2"
        Me.picATSBusClose_2.Size = New System.Drawing.Size(51, 20)
        Me.picATSBusClose_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picATSBusClose_2.TabIndex = 7
        Me.picATSBusClose_2.TabStop = False
        Me.picATSBusClose_2.Visible = False
        '
        'picATSMainClose_2
        '
        Me.picATSMainClose_2.Image = My.Resources.Resources.switch_Close
        Me.picATSMainClose_2.Location = New System.Drawing.Point(621, 117)
        Me.picATSMainClose_2.Name = "picATSMainClose_2"
        Me.picATSMainClose_2.Size = New System.Drawing.Size(51, 20)
        Me.picATSMainClose_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picATSMainClose_2.TabIndex = 8
        Me.picATSMainClose_2.TabStop = False
        Me.picATSMainClose_2.Visible = False
        '
        'pnlHorRight_2
        '
        Me.pnlHorRight_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.pnlHorRight_2.Location = New System.Drawing.Point(659, 131)
        Me.pnlHorRight_2.Name = "pnlHorRight_2"
        Me.pnlHorRight_2.Size = New System.Drawing.Size(156, 4)
        Me.pnlHorRight_2.TabIndex = 29
        '
        'picATSMain_2
        '
        Me.picATSMain_2.Image = My.Resources.Resources.switch
        Me.picATSMain_2.Location = New System.Drawing.Point(606, 117)
        Me.picATSMain_2.Name = "picATSMain_2"
        Me.picATSMain_2.Size = New System.Drawing.Size(51, 20)
        Me.picATSMain_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picATSMain_2.TabIndex = 10
        Me.picATSMain_2.TabStop = False
        '
        'ledBusATS_2
        '
        Me.ledBusATS_2.Image = My.Resources.Resources.led_unlight
        Me.ledBusATS_2.Location = New System.Drawing.Point(280, 140)
        Me.ledBusATS_2.Name = "ledBusATS_2"
        Me.ledBusATS_2.Size = New System.Drawing.Size(8, 8)
        Me.ledBusATS_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ledBusATS_2.TabIndex = 28
        Me.ledBusATS_2.TabStop = False
        '
        'LedATSPic_2
        '
        Me.LedATSPic_2.Image = My.Resources.Resources.led_unlight
        Me.LedATSPic_2.Location = New System.Drawing.Point(642, 140)
        Me.LedATSPic_2.Name = "LedATSPic_2"
        Me.LedATSPic_2.Size = New System.Drawing.Size(8, 8)
        Me.LedATSPic_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LedATSPic_2.TabIndex = 27
        Me.LedATSPic_2.TabStop = False
        '
        'pnlHorMiddleLeft_2
        '
        Me.pnlHorMiddleLeft_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.pnlHorMiddleLeft_2.Location = New System.Drawing.Point(307, 131)
        Me.pnlHorMiddleLeft_2.Name = "pnlHorMiddleLeft_2"
        Me.pnlHorMiddleLeft_2.Size = New System.Drawing.Size(160, 4)
        Me.pnlHorMiddleLeft_2.TabIndex = 24
        '
        'pnlHorLeft_2
        '
        Me.pnlHorLeft_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.pnlHorLeft_2.Location = New System.Drawing.Point(112, 131)
        Me.pnlHorLeft_2.Name = "pnlHorLeft_2"
        Me.pnlHorLeft_2.Size = New System.Drawing.Size(160, 4)
        Me.pnlHorLeft_2.TabIndex = 23
        '
        'pnlVerRight_2
        '
        Me.pnlVerRight_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.pnlVerRight_2.Location = New System.Drawing.Point(822, 96)
        Me.pnlVerRight_2.Name = "pnlVerRight_2"
        Me.pnlVerRight_2.Size = New System.Drawing.Size(4, 30)
        Me.pnlVerRight_2.TabIndex = 22
        '
        'pnlVerLeft_2
        '
        Me.pnlVerLeft_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.pnlVerLeft_2.Location = New System.Drawing.Point(102, 96)
        Me.pnlVerLeft_2.Name = "pnlVerLeft_2"
        Me.pnlVerLeft_2.Size = New System.Drawing.Size(4, 30)
        Me.pnlVerLeft_2.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(421, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 23)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "负载"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(590, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 23)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "市电合分闸键"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(224, 67)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(124, 23)
        Me.Label52.TabIndex = 18
        Me.Label52.Text = "发电合分闸键"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Location = New System.Drawing.Point(781, 67)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(89, 23)
        Me.Label92.TabIndex = 17
        Me.Label92.Text = "市电"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(61, 67)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(89, 23)
        Me.Label53.TabIndex = 16
        Me.Label53.Text = "发电"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picContrLoad_2
        '
        Me.picContrLoad_2.Image = My.Resources.Resources.load
        Me.picContrLoad_2.Location = New System.Drawing.Point(432, 19)
        Me.picContrLoad_2.Name = "picContrLoad_2"
        Me.picContrLoad_2.Size = New System.Drawing.Size(66, 40)
        Me.picContrLoad_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picContrLoad_2.TabIndex = 14
        Me.picContrLoad_2.TabStop = False
        '
        'btnOpen_2
        '
        Me.btnOpen_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOpen_2.Image = My.Resources.Resources.close_open
        Me.btnOpen_2.Location = New System.Drawing.Point(613, 19)
        Me.btnOpen_2.Name = "btnOpen_2"
        Me.btnOpen_2.Size = New System.Drawing.Size(66, 40)
        Me.btnOpen_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnOpen_2.TabIndex = 13
        Me.btnOpen_2.TabStop = False
        '
        'btnClose_2
        '
        Me.btnClose_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose_2.Image = My.Resources.Resources.close_open
        Me.btnClose_2.Location = New System.Drawing.Point(251, 19)
        Me.btnClose_2.Name = "btnClose_2"
        Me.btnClose_2.Size = New System.Drawing.Size(66, 40)
        Me.btnClose_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnClose_2.TabIndex = 12
        Me.btnClose_2.TabStop = False
        '
        'LedMainPic_2
        '
        Me.LedMainPic_2.Image = My.Resources.Resources.led_unlight
        Me.LedMainPic_2.Location = New System.Drawing.Point(820, 129)
        Me.LedMainPic_2.Name = "LedMainPic_2"
        Me.LedMainPic_2.Size = New System.Drawing.Size(8, 8)
        Me.LedMainPic_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LedMainPic_2.TabIndex = 11
        Me.LedMainPic_2.TabStop = False
        '
        'LedBusPic_2
        '
        Me.LedBusPic_2.Image = My.Resources.Resources.led_unlight
        Me.LedBusPic_2.Location = New System.Drawing.Point(100, 129)
        Me.LedBusPic_2.Name = "LedBusPic_2"
        Me.LedBusPic_2.Size = New System.Drawing.Size(8, 8)
        Me.LedBusPic_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LedBusPic_2.TabIndex = 9
        Me.LedBusPic_2.TabStop = False
        '
        'picContrMain_2
        '
        Me.picContrMain_2.Image = My.Resources.Resources.main
        Me.picContrMain_2.Location = New System.Drawing.Point(792, 19)
        Me.picContrMain_2.Name = "picContrMain_2"
        Me.picContrMain_2.Size = New System.Drawing.Size(66, 40)
        Me.picContrMain_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picContrMain_2.TabIndex = 6
        Me.picContrMain_2.TabStop = False
        '
        'picContrGen_2
        '
        Me.picContrGen_2.Image = My.Resources.Resources.gen
        Me.picContrGen_2.Location = New System.Drawing.Point(72, 19)
        Me.picContrGen_2.Name = "picContrGen_2"
        Me.picContrGen_2.Size = New System.Drawing.Size(66, 40)
        Me.picContrGen_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picContrGen_2.TabIndex = 15
        Me.picContrGen_2.TabStop = False
        '
        'picATSBus_2
        '
        Me.picATSBus_2.Image = My.Resources.Resources.switchRight
        Me.picATSBus_2.Location = New System.Drawing.Point(274, 117)
        Me.picATSBus_2.Name = "picATSBus_2"
        Me.picATSBus_2.Size = New System.Drawing.Size(51, 20)
        Me.picATSBus_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picATSBus_2.TabIndex = 5
        Me.picATSBus_2.TabStop = False
        '
        'Label91
        '
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Location = New System.Drawing.Point(827, 260)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(89, 23)
        Me.Label91.TabIndex = 1
        Me.Label91.Text = "开机键"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(645, 260)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "消音键"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label90
        '
        Me.Label90.ForeColor = System.Drawing.Color.White
        Me.Label90.Location = New System.Drawing.Point(464, 260)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(89, 23)
        Me.Label90.TabIndex = 1
        Me.Label90.Text = "手动键"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Location = New System.Drawing.Point(283, 260)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(89, 23)
        Me.Label89.TabIndex = 1
        Me.Label89.Text = "自动键 "
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Location = New System.Drawing.Point(104, 260)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(89, 23)
        Me.Label88.TabIndex = 1
        Me.Label88.Text = "停机键"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnStart
        '
        Me.btnStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStart.Image = My.Resources.Resources.start
        Me.btnStart.Location = New System.Drawing.Point(835, 212)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(66, 40)
        Me.btnStart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnStart.TabIndex = 0
        Me.btnStart.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = My.Resources.Resources.alarmMute
        Me.PictureBox4.Location = New System.Drawing.Point(654, 212)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(70, 44)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'btnManual
        '
        Me.btnManual.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnManual.Image = My.Resources.Resources.manual
        Me.btnManual.Location = New System.Drawing.Point(473, 212)
        Me.btnManual.Name = "btnManual"
        Me.btnManual.Size = New System.Drawing.Size(70, 44)
        Me.btnManual.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnManual.TabIndex = 0
        Me.btnManual.TabStop = False
        '
        'btnAuto
        '
        Me.btnAuto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAuto.Image = My.Resources.Resources._auto
        Me.btnAuto.Location = New System.Drawing.Point(292, 212)
        Me.btnAuto.Name = "btnAuto"
        Me.btnAuto.Size = New System.Drawing.Size(70, 44)
        Me.btnAuto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnAuto.TabIndex = 0
        Me.btnAuto.TabStop = False
        '
        'LedAlarmMutePic
        '
        Me.LedAlarmMutePic.Image = My.Resources.Resources.led_unlight
        Me.LedAlarmMutePic.Location = New System.Drawing.Point(685, 197)
        Me.LedAlarmMutePic.Name = "LedAlarmMutePic"
        Me.LedAlarmMutePic.Size = New System.Drawing.Size(8, 8)
        Me.LedAlarmMutePic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LedAlarmMutePic.TabIndex = 0
        Me.LedAlarmMutePic.TabStop = False
        '
        'LedManualPic
        '
        Me.LedManualPic.Image = My.Resources.Resources.led_unlight
        Me.LedManualPic.Location = New System.Drawing.Point(504, 197)
        Me.LedManualPic.Name = "LedManualPic"
        Me.LedManualPic.Size = New System.Drawing.Size(8, 8)
        Me.LedManualPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LedManualPic.TabIndex = 0
        Me.LedManualPic.TabStop = False
        '
        'LedAutoPic
        '
        Me.LedAutoPic.Image = My.Resources.Resources.led_unlight
        Me.LedAutoPic.Location = New System.Drawing.Point(323, 198)
        Me.LedAutoPic.Name = "LedAutoPic"
        Me.LedAutoPic.Size = New System.Drawing.Size(8, 8)
        Me.LedAutoPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LedAutoPic.TabIndex = 0
        Me.LedAutoPic.TabStop = False
        '
        'LedStopPic
        '
        Me.LedStopPic.Image = My.Resources.Resources.led_unlight
        Me.LedStopPic.Location = New System.Drawing.Point(144, 197)
        Me.LedStopPic.Name = "LedStopPic"
        Me.LedStopPic.Size = New System.Drawing.Size(8, 8)
        Me.LedStopPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LedStopPic.TabIndex = 0
        Me.LedStopPic.TabStop = False
        '
        'btnStop
        '
        Me.btnStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStop.Image = My.Resources.Resources._stop
        Me.btnStop.Location = New System.Drawing.Point(115, 212)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(66, 40)
        Me.btnStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnStop.TabIndex = 0
        Me.btnStop.TabStop = False
        '
        'pnl_XX10
        '
        Me.pnl_XX10.Controls.Add(Me.picGenClose)
        Me.pnl_XX10.Controls.Add(Me.pnlATSright)
        Me.pnl_XX10.Controls.Add(Me.PicGenOpen)
        Me.pnl_XX10.Controls.Add(Me.LedATSPic)
        Me.pnl_XX10.Controls.Add(Me.pnlATSleft)
        Me.pnl_XX10.Controls.Add(Me.pnlLoad)
        Me.pnl_XX10.Controls.Add(Me.pnlGen)
        Me.pnl_XX10.Controls.Add(Me.Label87)
        Me.pnl_XX10.Controls.Add(Me.Label86)
        Me.pnl_XX10.Controls.Add(Me.Label85)
        Me.pnl_XX10.Controls.Add(Me.Label84)
        Me.pnl_XX10.Controls.Add(Me.picContrLoad)
        Me.pnl_XX10.Controls.Add(Me.btnOpen)
        Me.pnl_XX10.Controls.Add(Me.btnClose)
        Me.pnl_XX10.Controls.Add(Me.LedGenPic)
        Me.pnl_XX10.Controls.Add(Me.picContrGen)
        Me.pnl_XX10.Location = New System.Drawing.Point(70, 20)
        Me.pnl_XX10.Name = "pnl_XX10"
        Me.pnl_XX10.Size = New System.Drawing.Size(889, 162)
        Me.pnl_XX10.TabIndex = 5
        '
        'picGenClose
        '
        Me.picGenClose.Image = My.Resources.Resources.switch_Close
        Me.picGenClose.Location = New System.Drawing.Point(594, 117)
        Me.picGenClose.Name = "picGenClose"
        Me.picGenClose.Size = New System.Drawing.Size(51, 20)
        Me.picGenClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picGenClose.TabIndex = 0
        Me.picGenClose.TabStop = False
        Me.picGenClose.Visible = False
        '
        'pnlATSright
        '
        Me.pnlATSright.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.pnlATSright.Location = New System.Drawing.Point(630, 131)
        Me.pnlATSright.Name = "pnlATSright"
        Me.pnlATSright.Size = New System.Drawing.Size(173, 4)
        Me.pnlATSright.TabIndex = 4
        '
        'PicGenOpen
        '
        Me.PicGenOpen.Image = My.Resources.Resources.switch
        Me.PicGenOpen.Location = New System.Drawing.Point(579, 117)
        Me.PicGenOpen.Name = "PicGenOpen"
        Me.PicGenOpen.Size = New System.Drawing.Size(51, 20)
        Me.PicGenOpen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicGenOpen.TabIndex = 0
        Me.PicGenOpen.TabStop = False
        '
        'LedATSPic
        '
        Me.LedATSPic.Image = My.Resources.Resources.led_unlight
        Me.LedATSPic.Location = New System.Drawing.Point(615, 140)
        Me.LedATSPic.Name = "LedATSPic"
        Me.LedATSPic.Size = New System.Drawing.Size(8, 8)
        Me.LedATSPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LedATSPic.TabIndex = 3
        Me.LedATSPic.TabStop = False
        '
        'pnlATSleft
        '
        Me.pnlATSleft.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.pnlATSleft.Location = New System.Drawing.Point(85, 131)
        Me.pnlATSleft.Name = "pnlATSleft"
        Me.pnlATSleft.Size = New System.Drawing.Size(510, 4)
        Me.pnlATSleft.TabIndex = 2
        '
        'pnlLoad
        '
        Me.pnlLoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.pnlLoad.Location = New System.Drawing.Point(799, 96)
        Me.pnlLoad.Name = "pnlLoad"
        Me.pnlLoad.Size = New System.Drawing.Size(4, 38)
        Me.pnlLoad.TabIndex = 2
        '
        'pnlGen
        '
        Me.pnlGen.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.pnlGen.Location = New System.Drawing.Point(75, 96)
        Me.pnlGen.Name = "pnlGen"
        Me.pnlGen.Size = New System.Drawing.Size(4, 30)
        Me.pnlGen.TabIndex = 2
        '
        'Label87
        '
        Me.Label87.ForeColor = System.Drawing.Color.White
        Me.Label87.Location = New System.Drawing.Point(757, 67)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(89, 23)
        Me.Label87.TabIndex = 1
        Me.Label87.Text = "负载"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Location = New System.Drawing.Point(575, 67)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(89, 23)
        Me.Label86.TabIndex = 1
        Me.Label86.Text = "分闸键"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Location = New System.Drawing.Point(213, 67)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(89, 23)
        Me.Label85.TabIndex = 1
        Me.Label85.Text = "合闸键 "
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.ForeColor = System.Drawing.Color.White
        Me.Label84.Location = New System.Drawing.Point(34, 67)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(89, 23)
        Me.Label84.TabIndex = 1
        Me.Label84.Text = "发电"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picContrLoad
        '
        Me.picContrLoad.Image = My.Resources.Resources.load
        Me.picContrLoad.Location = New System.Drawing.Point(768, 19)
        Me.picContrLoad.Name = "picContrLoad"
        Me.picContrLoad.Size = New System.Drawing.Size(66, 40)
        Me.picContrLoad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picContrLoad.TabIndex = 0
        Me.picContrLoad.TabStop = False
        '
        'btnOpen
        '
        Me.btnOpen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOpen.Image = My.Resources.Resources.openbtn
        Me.btnOpen.Location = New System.Drawing.Point(586, 19)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(66, 40)
        Me.btnOpen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnOpen.TabIndex = 0
        Me.btnOpen.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Image = My.Resources.Resources.closebtn
        Me.btnClose.Location = New System.Drawing.Point(224, 19)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(66, 40)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnClose.TabIndex = 0
        Me.btnClose.TabStop = False
        '
        'LedGenPic
        '
        Me.LedGenPic.Image = My.Resources.Resources.led_unlight
        Me.LedGenPic.Location = New System.Drawing.Point(73, 129)
        Me.LedGenPic.Name = "LedGenPic"
        Me.LedGenPic.Size = New System.Drawing.Size(8, 8)
        Me.LedGenPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LedGenPic.TabIndex = 0
        Me.LedGenPic.TabStop = False
        '
        'picContrGen
        '
        Me.picContrGen.Image = My.Resources.Resources.gen
        Me.picContrGen.Location = New System.Drawing.Point(45, 19)
        Me.picContrGen.Name = "picContrGen"
        Me.picContrGen.Size = New System.Drawing.Size(66, 40)
        Me.picContrGen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picContrGen.TabIndex = 0
        Me.picContrGen.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.Panel6.Controls.Add(Me.picAlarm)
        Me.Panel6.Controls.Add(Me.flpAlarm)
        Me.Panel6.Controls.Add(Me.Label79)
        Me.Panel6.Location = New System.Drawing.Point(216, 346)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(684, 197)
        Me.Panel6.TabIndex = 8
        '
        'picAlarm
        '
        Me.picAlarm.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.picAlarm.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.picAlarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.picAlarm.Image = My.Resources.Resources.warning
        Me.picAlarm.Location = New System.Drawing.Point(648, 5)
        Me.picAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.picAlarm.Name = "picAlarm"
        Me.picAlarm.Size = New System.Drawing.Size(28, 28)
        Me.picAlarm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAlarm.TabIndex = 20
        Me.picAlarm.TabStop = False
        Me.picAlarm.Visible = False
        '
        'flpAlarm
        '
        Me.flpAlarm.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpAlarm.Location = New System.Drawing.Point(3, 47)
        Me.flpAlarm.Name = "flpAlarm"
        Me.flpAlarm.Size = New System.Drawing.Size(678, 147)
        Me.flpAlarm.TabIndex = 3
        '
        'Label79
        '
        Me.Label79.AllowDrop = True
        Me.Label79.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.Label79.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label79.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label79.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Location = New System.Drawing.Point(0, 0)
        Me.Label79.Margin = New System.Windows.Forms.Padding(0)
        Me.Label79.Name = "Label79"
        Me.Label79.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label79.Size = New System.Drawing.Size(684, 44)
        Me.Label79.TabIndex = 2
        Me.Label79.Text = "报警"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.Label36)
        Me.Panel4.Controls.Add(Me.Label35)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.Label34)
        Me.Panel4.Controls.Add(Me.Label33)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Location = New System.Drawing.Point(472, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(428, 340)
        Me.Panel4.TabIndex = 9
        '
        'Label19
        '
        Me.Label19.AllowDrop = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label19.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label19.Size = New System.Drawing.Size(428, 38)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "母排"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label20.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(95, 163)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(312, 23)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "0Hz"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label21.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.LightGray
        Me.Label21.Location = New System.Drawing.Point(10, 163)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(78, 23)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "频率"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label36.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(309, 126)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(98, 23)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "0°"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label35.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(202, 126)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(98, 23)
        Me.Label35.TabIndex = 13
        Me.Label35.Text = "0°"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label22.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(95, 126)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(98, 23)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "0°"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label23.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.LightGray
        Me.Label23.Location = New System.Drawing.Point(10, 126)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 23)
        Me.Label23.TabIndex = 18
        Me.Label23.Text = "相序"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label34.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(309, 89)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(98, 23)
        Me.Label34.TabIndex = 13
        Me.Label34.Text = "0V"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label33.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(202, 89)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(98, 23)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "0V"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label24.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(95, 89)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(98, 23)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "0V"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.LightGray
        Me.Label25.Location = New System.Drawing.Point(10, 89)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(78, 23)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "相电压"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label32.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(309, 52)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(98, 23)
        Me.Label32.TabIndex = 13
        Me.Label32.Text = "0V"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label31.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(202, 52)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(98, 23)
        Me.Label31.TabIndex = 13
        Me.Label31.Text = "0V"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label26.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(95, 52)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(98, 23)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "0V"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label27.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.LightGray
        Me.Label27.Location = New System.Drawing.Point(10, 52)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(78, 23)
        Me.Label27.TabIndex = 18
        Me.Label27.Text = "线电压"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Location = New System.Drawing.Point(216, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(240, 340)
        Me.Panel3.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AllowDrop = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(240, 38)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "发动机"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(95, 250)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(130, 23)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "0"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.LightGray
        Me.Label17.Location = New System.Drawing.Point(8, 250)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 23)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "开机次数"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(95, 217)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(130, 23)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "00:00:00"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.LightGray
        Me.Label15.Location = New System.Drawing.Point(8, 217)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 23)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "运行时间"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(95, 184)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(130, 23)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "0.0V"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.LightGray
        Me.Label13.Location = New System.Drawing.Point(8, 184)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 23)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "电池电压"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(95, 151)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 23)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "100%"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.LightGray
        Me.Label11.Location = New System.Drawing.Point(8, 151)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 23)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "燃油位"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(95, 118)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 23)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "0kPa"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.LightGray
        Me.Label9.Location = New System.Drawing.Point(8, 118)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 23)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "机油压力"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(95, 85)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 23)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "0℃"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.LightGray
        Me.Label7.Location = New System.Drawing.Point(8, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 23)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "温度"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(95, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 23)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "0r/min"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.LightGray
        Me.Label5.Location = New System.Drawing.Point(8, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 23)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "转速"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Panel11)
        Me.Panel2.Controls.Add(Me.pnlEmptyRight)
        Me.Panel2.Controls.Add(Me.pnlEmptyLeft)
        Me.Panel2.Controls.Add(Me.Label51)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.picCricle)
        Me.Panel2.Controls.Add(Me.lblSystemMode)
        Me.Panel2.Controls.Add(Me.lblATSStatus)
        Me.Panel2.Controls.Add(Me.lblGenStatus)
        Me.Panel2.Controls.Add(Me.Panel9)
        Me.Panel2.Controls.Add(Me.picATS)
        Me.Panel2.Controls.Add(Me.piccom)
        Me.Panel2.Controls.Add(Me.picstatus)
        Me.Panel2.Controls.Add(Me.picGen)
        Me.Panel2.Controls.Add(Me.lblGenName)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 924)
        Me.Panel2.TabIndex = 4
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label29)
        Me.Panel11.Controls.Add(Me.lblDC)
        Me.Panel11.Controls.Add(Me.lblOilPress)
        Me.Panel11.Controls.Add(Me.lblHz)
        Me.Panel11.Controls.Add(Me.lblCur)
        Me.Panel11.Controls.Add(Me.lblVolt)
        Me.Panel11.Controls.Add(Me.Label28)
        Me.Panel11.Controls.Add(Me.lblDCStr)
        Me.Panel11.Controls.Add(Me.lblOilPressStr)
        Me.Panel11.Controls.Add(Me.lblHzStr)
        Me.Panel11.Controls.Add(Me.lblCurStr)
        Me.Panel11.Controls.Add(Me.lblVoltStr)
        Me.Panel11.Location = New System.Drawing.Point(5, 515)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(194, 364)
        Me.Panel11.TabIndex = 20
        '
        'Label29
        '
        Me.Label29.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label29.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(9, 334)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(170, 23)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = "0kVA"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDC
        '
        Me.lblDC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDC.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.lblDC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblDC.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblDC.ForeColor = System.Drawing.Color.White
        Me.lblDC.Location = New System.Drawing.Point(9, 274)
        Me.lblDC.Name = "lblDC"
        Me.lblDC.Size = New System.Drawing.Size(170, 23)
        Me.lblDC.TabIndex = 9
        Me.lblDC.Text = "0.0V"
        Me.lblDC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOilPress
        '
        Me.lblOilPress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOilPress.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.lblOilPress.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblOilPress.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblOilPress.ForeColor = System.Drawing.Color.White
        Me.lblOilPress.Location = New System.Drawing.Point(9, 214)
        Me.lblOilPress.Name = "lblOilPress"
        Me.lblOilPress.Size = New System.Drawing.Size(170, 23)
        Me.lblOilPress.TabIndex = 10
        Me.lblOilPress.Text = "0.0kPa"
        Me.lblOilPress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHz
        '
        Me.lblHz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHz.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.lblHz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblHz.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblHz.ForeColor = System.Drawing.Color.White
        Me.lblHz.Location = New System.Drawing.Point(9, 154)
        Me.lblHz.Name = "lblHz"
        Me.lblHz.Size = New System.Drawing.Size(170, 23)
        Me.lblHz.TabIndex = 11
        Me.lblHz.Text = "0.0Hz"
        Me.lblHz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCur
        '
        Me.lblCur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCur.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.lblCur.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCur.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblCur.ForeColor = System.Drawing.Color.White
        Me.lblCur.Location = New System.Drawing.Point(9, 94)
        Me.lblCur.Name = "lblCur"
        Me.lblCur.Size = New System.Drawing.Size(170, 23)
        Me.lblCur.TabIndex = 12
        Me.lblCur.Text = "0.0A"
        Me.lblCur.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVolt
        '
        Me.lblVolt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVolt.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.lblVolt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblVolt.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblVolt.ForeColor = System.Drawing.Color.White
        Me.lblVolt.Location = New System.Drawing.Point(9, 34)
        Me.lblVolt.Name = "lblVolt"
        Me.lblVolt.Size = New System.Drawing.Size(170, 23)
        Me.lblVolt.TabIndex = 13
        Me.lblVolt.Text = "0.0V"
        Me.lblVolt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label28.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.LightGray
        Me.Label28.Location = New System.Drawing.Point(9, 309)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(170, 23)
        Me.Label28.TabIndex = 14
        Me.Label28.Text = "总视在功率"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDCStr
        '
        Me.lblDCStr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDCStr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblDCStr.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblDCStr.ForeColor = System.Drawing.Color.LightGray
        Me.lblDCStr.Location = New System.Drawing.Point(9, 249)
        Me.lblDCStr.Name = "lblDCStr"
        Me.lblDCStr.Size = New System.Drawing.Size(170, 23)
        Me.lblDCStr.TabIndex = 14
        Me.lblDCStr.Text = "电池电压"
        Me.lblDCStr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOilPressStr
        '
        Me.lblOilPressStr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOilPressStr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblOilPressStr.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblOilPressStr.ForeColor = System.Drawing.Color.LightGray
        Me.lblOilPressStr.Location = New System.Drawing.Point(9, 189)
        Me.lblOilPressStr.Name = "lblOilPressStr"
        Me.lblOilPressStr.Size = New System.Drawing.Size(170, 23)
        Me.lblOilPressStr.TabIndex = 15
        Me.lblOilPressStr.Text = "机油压力"
        Me.lblOilPressStr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHzStr
        '
        Me.lblHzStr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHzStr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblHzStr.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblHzStr.ForeColor = System.Drawing.Color.LightGray
        Me.lblHzStr.Location = New System.Drawing.Point(9, 129)
        Me.lblHzStr.Name = "lblHzStr"
        Me.lblHzStr.Size = New System.Drawing.Size(170, 23)
        Me.lblHzStr.TabIndex = 16
        Me.lblHzStr.Text = "频率"
        Me.lblHzStr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurStr
        '
        Me.lblCurStr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurStr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCurStr.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblCurStr.ForeColor = System.Drawing.Color.LightGray
        Me.lblCurStr.Location = New System.Drawing.Point(9, 69)
        Me.lblCurStr.Name = "lblCurStr"
        Me.lblCurStr.Size = New System.Drawing.Size(170, 23)
        Me.lblCurStr.TabIndex = 17
        Me.lblCurStr.Text = "电流"
        Me.lblCurStr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVoltStr
        '
        Me.lblVoltStr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVoltStr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblVoltStr.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblVoltStr.ForeColor = System.Drawing.Color.LightGray
        Me.lblVoltStr.Location = New System.Drawing.Point(9, 9)
        Me.lblVoltStr.Name = "lblVoltStr"
        Me.lblVoltStr.Size = New System.Drawing.Size(170, 23)
        Me.lblVoltStr.TabIndex = 18
        Me.lblVoltStr.Text = "线电压"
        Me.lblVoltStr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlEmptyRight
        '
        Me.pnlEmptyRight.Location = New System.Drawing.Point(191, 69)
        Me.pnlEmptyRight.Name = "pnlEmptyRight"
        Me.pnlEmptyRight.Size = New System.Drawing.Size(10, 23)
        Me.pnlEmptyRight.TabIndex = 19
        Me.pnlEmptyRight.Visible = False
        '
        'pnlEmptyLeft
        '
        Me.pnlEmptyLeft.Location = New System.Drawing.Point(0, 69)
        Me.pnlEmptyLeft.Name = "pnlEmptyLeft"
        Me.pnlEmptyLeft.Size = New System.Drawing.Size(10, 23)
        Me.pnlEmptyLeft.TabIndex = 3
        Me.pnlEmptyLeft.Visible = False
        '
        'Label51
        '
        Me.Label51.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label51.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(14, 908)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(170, 23)
        Me.Label51.TabIndex = 9
        Me.Label51.Text = "0.00"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label30.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.LightGray
        Me.Label30.Location = New System.Drawing.Point(14, 883)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(170, 23)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "平均功率因数"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picCricle
        '
        Me.picCricle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picCricle.Location = New System.Drawing.Point(0, 326)
        Me.picCricle.Name = "picCricle"
        Me.picCricle.Size = New System.Drawing.Size(200, 182)
        Me.picCricle.TabIndex = 8
        Me.picCricle.TabStop = False
        '
        'lblSystemMode
        '
        Me.lblSystemMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSystemMode.BackColor = System.Drawing.Color.Transparent
        Me.lblSystemMode.ForeColor = System.Drawing.Color.White
        Me.lblSystemMode.Location = New System.Drawing.Point(0, 292)
        Me.lblSystemMode.Name = "lblSystemMode"
        Me.lblSystemMode.Size = New System.Drawing.Size(200, 22)
        Me.lblSystemMode.TabIndex = 7
        Me.lblSystemMode.Text = "系统在停机模式"
        Me.lblSystemMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblATSStatus
        '
        Me.lblATSStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblATSStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblATSStatus.ForeColor = System.Drawing.Color.White
        Me.lblATSStatus.Location = New System.Drawing.Point(0, 267)
        Me.lblATSStatus.Name = "lblATSStatus"
        Me.lblATSStatus.Size = New System.Drawing.Size(200, 22)
        Me.lblATSStatus.TabIndex = 7
        Me.lblATSStatus.Text = "发电正在同步"
        Me.lblATSStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGenStatus
        '
        Me.lblGenStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGenStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblGenStatus.ForeColor = System.Drawing.Color.White
        Me.lblGenStatus.Location = New System.Drawing.Point(0, 242)
        Me.lblGenStatus.Name = "lblGenStatus"
        Me.lblGenStatus.Size = New System.Drawing.Size(200, 22)
        Me.lblGenStatus.TabIndex = 7
        Me.lblGenStatus.Text = "发电机组待机"
        Me.lblGenStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.Panel9.Location = New System.Drawing.Point(0, 79)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(200, 6)
        Me.Panel9.TabIndex = 6
        '
        'picATS
        '
        Me.picATS.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.picATS.Image = My.Resources.Resources.atsopen
        Me.picATS.Location = New System.Drawing.Point(84, 84)
        Me.picATS.Margin = New System.Windows.Forms.Padding(0)
        Me.picATS.Name = "picATS"
        Me.picATS.Size = New System.Drawing.Size(22, 76)
        Me.picATS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picATS.TabIndex = 2
        Me.picATS.TabStop = False
        '
        'piccom
        '
        Me.piccom.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.piccom.Image = My.Resources.Resources.comerr
        Me.piccom.Location = New System.Drawing.Point(31, 94)
        Me.piccom.Margin = New System.Windows.Forms.Padding(0)
        Me.piccom.Name = "piccom"
        Me.piccom.Size = New System.Drawing.Size(28, 28)
        Me.piccom.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.piccom.TabIndex = 3
        Me.piccom.TabStop = False
        Me.piccom.Visible = False
        '
        'picstatus
        '
        Me.picstatus.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.picstatus.Image = My.Resources.Resources.run1
        Me.picstatus.Location = New System.Drawing.Point(137, 114)
        Me.picstatus.Margin = New System.Windows.Forms.Padding(0)
        Me.picstatus.Name = "picstatus"
        Me.picstatus.Size = New System.Drawing.Size(28, 28)
        Me.picstatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picstatus.TabIndex = 4
        Me.picstatus.TabStop = False
        Me.picstatus.Visible = False
        '
        'picGen
        '
        Me.picGen.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.picGen.Image = My.Resources.Resources.genoffline
        Me.picGen.Location = New System.Drawing.Point(25, 159)
        Me.picGen.Margin = New System.Windows.Forms.Padding(0)
        Me.picGen.Name = "picGen"
        Me.picGen.Size = New System.Drawing.Size(140, 65)
        Me.picGen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGen.TabIndex = 5
        Me.picGen.TabStop = False
        '
        'lblGenName
        '
        Me.lblGenName.AllowDrop = True
        Me.lblGenName.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.lblGenName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblGenName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblGenName.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblGenName.ForeColor = System.Drawing.Color.White
        Me.lblGenName.Location = New System.Drawing.Point(0, 0)
        Me.lblGenName.Margin = New System.Windows.Forms.Padding(0)
        Me.lblGenName.Name = "lblGenName"
        Me.lblGenName.Size = New System.Drawing.Size(200, 44)
        Me.lblGenName.TabIndex = 1
        Me.lblGenName.Text = "XX号机组"
        Me.lblGenName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UCMoreInfo_1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Name = "UCMoreInfo_1"
        Me.Size = New System.Drawing.Size(1523, 880)
        Me.Panel1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.pnl_XX20.ResumeLayout(False)
        Me.pnl_XX20.PerformLayout()
        CType(Me.picATSBusClose_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picATSMainClose_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picATSMain_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledBusATS_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedATSPic_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContrLoad_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOpen_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedMainPic_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedBusPic_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContrMain_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContrGen_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picATSBus_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnManual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedAlarmMutePic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedManualPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedAutoPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedStopPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_XX10.ResumeLayout(False)
        Me.pnl_XX10.PerformLayout()
        CType(Me.picGenClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicGenOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedATSPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContrLoad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedGenPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picContrGen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.picAlarm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        CType(Me.picCricle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picATS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piccom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents btnStart As System.Windows.Forms.PictureBox
    Friend WithEvents btnManual As System.Windows.Forms.PictureBox
    Friend WithEvents btnAuto As System.Windows.Forms.PictureBox
    Friend WithEvents LedManualPic As System.Windows.Forms.PictureBox
    Friend WithEvents LedAutoPic As System.Windows.Forms.PictureBox
    Friend WithEvents LedStopPic As System.Windows.Forms.PictureBox
    Friend WithEvents btnStop As System.Windows.Forms.PictureBox
    Friend WithEvents PicGenOpen As System.Windows.Forms.PictureBox
    Friend WithEvents LedATSPic As System.Windows.Forms.PictureBox
    Friend WithEvents pnlATSleft As System.Windows.Forms.Panel
    Friend WithEvents pnlLoad As System.Windows.Forms.Panel
    Friend WithEvents pnlGen As System.Windows.Forms.Panel
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents picContrLoad As System.Windows.Forms.PictureBox
    Friend WithEvents btnOpen As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents LedGenPic As System.Windows.Forms.PictureBox
    Friend WithEvents picContrGen As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblDC As System.Windows.Forms.Label
    Friend WithEvents lblOilPress As System.Windows.Forms.Label
    Friend WithEvents lblHz As System.Windows.Forms.Label
    Friend WithEvents lblCur As System.Windows.Forms.Label
    Friend WithEvents lblVolt As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblDCStr As System.Windows.Forms.Label
    Friend WithEvents lblOilPressStr As System.Windows.Forms.Label
    Friend WithEvents lblHzStr As System.Windows.Forms.Label
    Friend WithEvents lblCurStr As System.Windows.Forms.Label
    Friend WithEvents lblVoltStr As System.Windows.Forms.Label
    Friend WithEvents pnlEmptyRight As System.Windows.Forms.Panel
    Friend WithEvents pnlEmptyLeft As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents picCricle As System.Windows.Forms.PictureBox
    Friend WithEvents lblSystemMode As System.Windows.Forms.Label
    Friend WithEvents lblATSStatus As System.Windows.Forms.Label
    Friend WithEvents lblGenStatus As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents picATS As System.Windows.Forms.PictureBox
    Friend WithEvents piccom As System.Windows.Forms.PictureBox
    Friend WithEvents picstatus As System.Windows.Forms.PictureBox
    Friend WithEvents picGen As System.Windows.Forms.PictureBox
    Friend WithEvents lblGenName As System.Windows.Forms.Label
End Class
