Partial Class UCHistory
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCHistory))
        Me.cbogen = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.lblTip = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.UC_Mylabel2 = New GME6.UC_Mylabel()
        Me.UC_Mylabel1 = New GME6.UC_Mylabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.chk_2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.nud_22 = New System.Windows.Forms.NumericUpDown()
        Me.nud_21 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.chk_1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.nud_12 = New System.Windows.Forms.NumericUpDown()
        Me.nud_11 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.chk_3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.nud_32 = New System.Windows.Forms.NumericUpDown()
        Me.nud_31 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.nud_02 = New System.Windows.Forms.NumericUpDown()
        Me.nud_01 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.chk_4 = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.nud_42 = New System.Windows.Forms.NumericUpDown()
        Me.nud_41 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.chk_7 = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.nud_72 = New System.Windows.Forms.NumericUpDown()
        Me.nud_71 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.chk_5 = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.nud_52 = New System.Windows.Forms.NumericUpDown()
        Me.nud_51 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.chk_6 = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.nud_62 = New System.Windows.Forms.NumericUpDown()
        Me.nud_61 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.flpAlarm = New System.Windows.Forms.FlowLayoutPanel()
        Me.FAlarmLbl1 = New GME6.FAlarmLbl()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Panel69 = New System.Windows.Forms.Panel()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.AxTChart1 = New AxTeeChart.AxTChart()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nud_22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nud_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.nud_32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nud_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.nud_42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_41, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel18.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.nud_72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_71, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.nud_52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_51, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.nud_62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_61, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.flpAlarm.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.AxTChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbogen
        '
        Me.cbogen.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.cbogen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbogen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbogen.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbogen.ForeColor = System.Drawing.Color.White
        Me.cbogen.FormattingEnabled = True
        Me.cbogen.Location = New System.Drawing.Point(100, 5)
        Me.cbogen.Name = "cbogen"
        Me.cbogen.Size = New System.Drawing.Size(329, 24)
        Me.cbogen.TabIndex = 15
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.Panel1.Controls.Add(Me.btnSearch)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.DateTimePicker3)
        Me.Panel1.Controls.Add(Me.DateTimePicker2)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cbogen)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1150, 38)
        Me.Panel1.TabIndex = 16
        '
        'btnSearch
        '
        Me.btnSearch.BackgroundImage = My.Resources.btnmore
        Me.btnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnSearch.Image = My.Resources.search16px
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(934, 5)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.btnSearch.Size = New System.Drawing.Size(85, 28)
        Me.btnSearch.TabIndex = 20
        Me.btnSearch.Text = " 查询"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(816, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(12, 2)
        Me.Label2.TabIndex = 19
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.CustomFormat = "HH:mm:ss"
        Me.DateTimePicker3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker3.Location = New System.Drawing.Point(832, 8)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.ShowUpDown = True
        Me.DateTimePicker3.Size = New System.Drawing.Size(84, 23)
        Me.DateTimePicker3.TabIndex = 18
        Me.DateTimePicker3.Value = New Date(2022, 6, 29, 23, 59, 59, 0)
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "HH:mm:ss"
        Me.DateTimePicker2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2.Location = New System.Drawing.Point(728, 8)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(84, 23)
        Me.DateTimePicker2.TabIndex = 18
        Me.DateTimePicker2.Value = New Date(2022, 6, 29, 0, 0, 0, 0)
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarFont = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DateTimePicker1.CustomFormat = ""
        Me.DateTimePicker1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(513, 6)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(137, 23)
        Me.DateTimePicker1.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(654, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 23)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "时间"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(435, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "日期"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(6, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 23)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "选择机组"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Panel3.Controls.Add(Me.ComboBox9)
        Me.Panel3.Controls.Add(Me.lblTip)
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.Button5)
        Me.Panel3.Controls.Add(Me.Button6)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(946, 42)
        Me.Panel3.TabIndex = 18
        '
        'ComboBox9
        '
        Me.ComboBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox9.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox9.ForeColor = System.Drawing.Color.White
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(103, 9)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(59, 24)
        Me.ComboBox9.TabIndex = 22
        '
        'lblTip
        '
        Me.lblTip.ForeColor = System.Drawing.Color.White
        Me.lblTip.Location = New System.Drawing.Point(666, 9)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(246, 23)
        Me.lblTip.TabIndex = 21
        Me.lblTip.Text = "无记录"
        Me.lblTip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button3
        '
        Me.Button3.BackgroundImage = My.Resources.btnmore
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(506, 7)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(147, 28)
        Me.Button3.TabIndex = 20
        Me.Button3.Text = "保存图片(当前页面)"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackgroundImage = My.Resources.btnmore
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(172, 7)
        Me.Button5.Name = "Button5"
        Me.Button5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Button5.Size = New System.Drawing.Size(78, 28)
        Me.Button5.TabIndex = 20
        Me.Button5.Text = "还原Y轴"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.BackgroundImage = My.Resources.btnmore
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(395, 7)
        Me.Button6.Name = "Button6"
        Me.Button6.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Button6.Size = New System.Drawing.Size(105, 28)
        Me.Button6.TabIndex = 20
        Me.Button6.Text = " 导入数据"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.btnmore
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(284, 7)
        Me.Button2.Name = "Button2"
        Me.Button2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Button2.Size = New System.Drawing.Size(105, 28)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = " 保存数据"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.btnmore
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Button1.Image = My.Resources.play_green
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(15, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Button1.Size = New System.Drawing.Size(78, 28)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "回放"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.TabControl1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(950, 38)
        Me.Panel4.MaximumSize = New System.Drawing.Size(700, 0)
        Me.Panel4.MinimumSize = New System.Drawing.Size(200, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 862)
        Me.Panel4.TabIndex = 19
        Me.Panel4.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UC_Mylabel2)
        Me.Panel5.Controls.Add(Me.UC_Mylabel1)
        Me.Panel5.Location = New System.Drawing.Point(0, 12)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(203, 30)
        Me.Panel5.TabIndex = 0
        '
        'UC_Mylabel2
        '
        Me.UC_Mylabel2.ForeColor = System.Drawing.Color.White
        Me.UC_Mylabel2.Location = New System.Drawing.Point(84, 2)
        Me.UC_Mylabel2.Name = "UC_Mylabel2"
        Me.UC_Mylabel2.Selected = False
        Me.UC_Mylabel2.Size = New System.Drawing.Size(84, 28)
        Me.UC_Mylabel2.TabIndex = 0
        Me.UC_Mylabel2.Text = "详细信息"
        Me.UC_Mylabel2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'UC_Mylabel1
        '
        Me.UC_Mylabel1.ForeColor = System.Drawing.Color.White
        Me.UC_Mylabel1.Location = New System.Drawing.Point(0, 2)
        Me.UC_Mylabel1.Name = "UC_Mylabel1"
        Me.UC_Mylabel1.Selected = False
        Me.UC_Mylabel1.Size = New System.Drawing.Size(84, 28)
        Me.UC_Mylabel1.TabIndex = 0
        Me.UC_Mylabel1.Text = "选择曲线"
        Me.UC_Mylabel1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ItemSize = New System.Drawing.Size(60, 18)
        Me.TabControl1.Location = New System.Drawing.Point(-3, 21)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(206, 844)
        Me.TabControl1.TabIndex = 22
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(198, 818)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel10, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel20, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel12, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel18, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel14, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel16, 0, 7)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(198, 818)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.chk_2)
        Me.Panel8.Controls.Add(Me.GroupBox3)
        Me.Panel8.Location = New System.Drawing.Point(3, 207)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(192, 87)
        Me.Panel8.TabIndex = 11
        '
        'chk_2
        '
        Me.chk_2.AutoSize = True
        Me.chk_2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chk_2.ForeColor = System.Drawing.Color.White
        Me.chk_2.Location = New System.Drawing.Point(13, 1)
        Me.chk_2.Name = "chk_2"
        Me.chk_2.Size = New System.Drawing.Size(61, 18)
        Me.chk_2.TabIndex = 1
        Me.chk_2.Text = "曲线3"
        Me.chk_2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel9)
        Me.GroupBox3.Controls.Add(Me.nud_22)
        Me.GroupBox3.Controls.Add(Me.nud_21)
        Me.GroupBox3.Controls.Add(Me.ComboBox3)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(176, 83)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Location = New System.Drawing.Point(76, 62)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(15, 2)
        Me.Panel9.TabIndex = 2
        '
        'nud_22
        '
        Me.nud_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_22.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_22.ForeColor = System.Drawing.Color.White
        Me.nud_22.Location = New System.Drawing.Point(95, 53)
        Me.nud_22.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_22.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_22.Name = "nud_22"
        Me.nud_22.Size = New System.Drawing.Size(75, 21)
        Me.nud_22.TabIndex = 1
        Me.nud_22.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'nud_21
        '
        Me.nud_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_21.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_21.ForeColor = System.Drawing.Color.White
        Me.nud_21.Location = New System.Drawing.Point(6, 53)
        Me.nud_21.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_21.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_21.Name = "nud_21"
        Me.nud_21.Size = New System.Drawing.Size(67, 21)
        Me.nud_21.TabIndex = 1
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox3.ForeColor = System.Drawing.Color.White
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(6, 22)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(164, 20)
        Me.ComboBox3.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.chk_1)
        Me.Panel6.Controls.Add(Me.GroupBox2)
        Me.Panel6.Location = New System.Drawing.Point(3, 109)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(192, 87)
        Me.Panel6.TabIndex = 9
        '
        'chk_1
        '
        Me.chk_1.AutoSize = True
        Me.chk_1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chk_1.ForeColor = System.Drawing.Color.White
        Me.chk_1.Location = New System.Drawing.Point(13, 1)
        Me.chk_1.Name = "chk_1"
        Me.chk_1.Size = New System.Drawing.Size(61, 18)
        Me.chk_1.TabIndex = 1
        Me.chk_1.Text = "曲线2"
        Me.chk_1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.nud_12)
        Me.GroupBox2.Controls.Add(Me.nud_11)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(176, 83)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Location = New System.Drawing.Point(76, 61)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(15, 2)
        Me.Panel7.TabIndex = 2
        '
        'nud_12
        '
        Me.nud_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_12.ForeColor = System.Drawing.Color.White
        Me.nud_12.Location = New System.Drawing.Point(95, 52)
        Me.nud_12.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_12.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_12.Name = "nud_12"
        Me.nud_12.Size = New System.Drawing.Size(75, 21)
        Me.nud_12.TabIndex = 1
        Me.nud_12.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'nud_11
        '
        Me.nud_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_11.ForeColor = System.Drawing.Color.White
        Me.nud_11.Location = New System.Drawing.Point(6, 52)
        Me.nud_11.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_11.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_11.Name = "nud_11"
        Me.nud_11.Size = New System.Drawing.Size(67, 21)
        Me.nud_11.TabIndex = 1
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox2.ForeColor = System.Drawing.Color.White
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(6, 22)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(164, 20)
        Me.ComboBox2.TabIndex = 0
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.chk_3)
        Me.Panel10.Controls.Add(Me.GroupBox4)
        Me.Panel10.Location = New System.Drawing.Point(3, 305)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(192, 87)
        Me.Panel10.TabIndex = 12
        '
        'chk_3
        '
        Me.chk_3.AutoSize = True
        Me.chk_3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chk_3.ForeColor = System.Drawing.Color.White
        Me.chk_3.Location = New System.Drawing.Point(13, 1)
        Me.chk_3.Name = "chk_3"
        Me.chk_3.Size = New System.Drawing.Size(61, 18)
        Me.chk_3.TabIndex = 1
        Me.chk_3.Text = "曲线4"
        Me.chk_3.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel11)
        Me.GroupBox4.Controls.Add(Me.nud_32)
        Me.GroupBox4.Controls.Add(Me.nud_31)
        Me.GroupBox4.Controls.Add(Me.ComboBox4)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(176, 83)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.Location = New System.Drawing.Point(76, 62)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(15, 2)
        Me.Panel11.TabIndex = 2
        '
        'nud_32
        '
        Me.nud_32.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_32.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_32.ForeColor = System.Drawing.Color.White
        Me.nud_32.Location = New System.Drawing.Point(95, 53)
        Me.nud_32.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_32.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_32.Name = "nud_32"
        Me.nud_32.Size = New System.Drawing.Size(75, 21)
        Me.nud_32.TabIndex = 1
        Me.nud_32.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'nud_31
        '
        Me.nud_31.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_31.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_31.ForeColor = System.Drawing.Color.White
        Me.nud_31.Location = New System.Drawing.Point(6, 53)
        Me.nud_31.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_31.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_31.Name = "nud_31"
        Me.nud_31.Size = New System.Drawing.Size(67, 21)
        Me.nud_31.TabIndex = 1
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox4.ForeColor = System.Drawing.Color.White
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(6, 22)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(164, 20)
        Me.ComboBox4.TabIndex = 0
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.GroupBox1)
        Me.Panel20.Location = New System.Drawing.Point(3, 11)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(192, 90)
        Me.Panel20.TabIndex = 10
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Panel21)
        Me.GroupBox1.Controls.Add(Me.nud_02)
        Me.GroupBox1.Controls.Add(Me.nud_01)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(176, 83)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(9, -1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 14)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "曲线1"
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.White
        Me.Panel21.Location = New System.Drawing.Point(76, 62)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(15, 2)
        Me.Panel21.TabIndex = 2
        '
        'nud_02
        '
        Me.nud_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_02.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_02.ForeColor = System.Drawing.Color.White
        Me.nud_02.Location = New System.Drawing.Point(95, 53)
        Me.nud_02.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_02.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_02.Name = "nud_02"
        Me.nud_02.Size = New System.Drawing.Size(75, 21)
        Me.nud_02.TabIndex = 1
        Me.nud_02.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'nud_01
        '
        Me.nud_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_01.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_01.ForeColor = System.Drawing.Color.White
        Me.nud_01.Location = New System.Drawing.Point(6, 53)
        Me.nud_01.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_01.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_01.Name = "nud_01"
        Me.nud_01.Size = New System.Drawing.Size(67, 21)
        Me.nud_01.TabIndex = 1
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox1.ForeColor = System.Drawing.Color.White
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(6, 22)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(164, 20)
        Me.ComboBox1.TabIndex = 0
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.chk_4)
        Me.Panel12.Controls.Add(Me.GroupBox5)
        Me.Panel12.Location = New System.Drawing.Point(3, 403)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(192, 87)
        Me.Panel12.TabIndex = 13
        '
        'chk_4
        '
        Me.chk_4.AutoSize = True
        Me.chk_4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chk_4.ForeColor = System.Drawing.Color.White
        Me.chk_4.Location = New System.Drawing.Point(13, 1)
        Me.chk_4.Name = "chk_4"
        Me.chk_4.Size = New System.Drawing.Size(61, 18)
        Me.chk_4.TabIndex = 1
        Me.chk_4.Text = "曲线5"
        Me.chk_4.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel13)
        Me.GroupBox5.Controls.Add(Me.nud_42)
        Me.GroupBox5.Controls.Add(Me.nud_41)
        Me.GroupBox5.Controls.Add(Me.ComboBox5)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(176, 83)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.Location = New System.Drawing.Point(76, 62)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(15, 2)
        Me.Panel13.TabIndex = 2
        '
        'nud_42
        '
        Me.nud_42.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_42.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_42.ForeColor = System.Drawing.Color.White
        Me.nud_42.Location = New System.Drawing.Point(95, 53)
        Me.nud_42.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_42.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_42.Name = "nud_42"
        Me.nud_42.Size = New System.Drawing.Size(75, 21)
        Me.nud_42.TabIndex = 1
        Me.nud_42.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'nud_41
        '
        Me.nud_41.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_41.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_41.ForeColor = System.Drawing.Color.White
        Me.nud_41.Location = New System.Drawing.Point(6, 53)
        Me.nud_41.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_41.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_41.Name = "nud_41"
        Me.nud_41.Size = New System.Drawing.Size(67, 21)
        Me.nud_41.TabIndex = 1
        '
        'ComboBox5
        '
        Me.ComboBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox5.ForeColor = System.Drawing.Color.White
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(6, 22)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(164, 20)
        Me.ComboBox5.TabIndex = 0
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.chk_7)
        Me.Panel18.Controls.Add(Me.GroupBox8)
        Me.Panel18.Location = New System.Drawing.Point(3, 697)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(192, 87)
        Me.Panel18.TabIndex = 16
        '
        'chk_7
        '
        Me.chk_7.AutoSize = True
        Me.chk_7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chk_7.ForeColor = System.Drawing.Color.White
        Me.chk_7.Location = New System.Drawing.Point(13, 1)
        Me.chk_7.Name = "chk_7"
        Me.chk_7.Size = New System.Drawing.Size(61, 18)
        Me.chk_7.TabIndex = 1
        Me.chk_7.Text = "曲线8"
        Me.chk_7.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel19)
        Me.GroupBox8.Controls.Add(Me.nud_72)
        Me.GroupBox8.Controls.Add(Me.nud_71)
        Me.GroupBox8.Controls.Add(Me.ComboBox8)
        Me.GroupBox8.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(176, 83)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.White
        Me.Panel19.Location = New System.Drawing.Point(76, 62)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(15, 2)
        Me.Panel19.TabIndex = 2
        '
        'nud_72
        '
        Me.nud_72.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_72.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_72.ForeColor = System.Drawing.Color.White
        Me.nud_72.Location = New System.Drawing.Point(95, 53)
        Me.nud_72.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_72.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_72.Name = "nud_72"
        Me.nud_72.Size = New System.Drawing.Size(75, 21)
        Me.nud_72.TabIndex = 1
        Me.nud_72.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'nud_71
        '
        Me.nud_71.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_71.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_71.ForeColor = System.Drawing.Color.White
        Me.nud_71.Location = New System.Drawing.Point(6, 53)
        Me.nud_71.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_71.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_71.Name = "nud_71"
        Me.nud_71.Size = New System.Drawing.Size(67, 21)
        Me.nud_71.TabIndex = 1
        '
        'ComboBox8
        '
        Me.ComboBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox8.ForeColor = System.Drawing.Color.White
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(6, 22)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(164, 20)
        Me.ComboBox8.TabIndex = 0
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.chk_5)
        Me.Panel14.Controls.Add(Me.GroupBox6)
        Me.Panel14.Location = New System.Drawing.Point(3, 501)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(192, 87)
        Me.Panel14.TabIndex = 14
        '
        'chk_5
        '
        Me.chk_5.AutoSize = True
        Me.chk_5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chk_5.ForeColor = System.Drawing.Color.White
        Me.chk_5.Location = New System.Drawing.Point(13, 1)
        Me.chk_5.Name = "chk_5"
        Me.chk_5.Size = New System.Drawing.Size(61, 18)
        Me.chk_5.TabIndex = 1
        Me.chk_5.Text = "曲线6"
        Me.chk_5.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel15)
        Me.GroupBox6.Controls.Add(Me.nud_52)
        Me.GroupBox6.Controls.Add(Me.nud_51)
        Me.GroupBox6.Controls.Add(Me.ComboBox6)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(176, 83)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.White
        Me.Panel15.Location = New System.Drawing.Point(76, 62)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(15, 2)
        Me.Panel15.TabIndex = 2
        '
        'nud_52
        '
        Me.nud_52.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_52.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_52.ForeColor = System.Drawing.Color.White
        Me.nud_52.Location = New System.Drawing.Point(95, 53)
        Me.nud_52.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_52.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_52.Name = "nud_52"
        Me.nud_52.Size = New System.Drawing.Size(75, 21)
        Me.nud_52.TabIndex = 1
        Me.nud_52.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'nud_51
        '
        Me.nud_51.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_51.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_51.ForeColor = System.Drawing.Color.White
        Me.nud_51.Location = New System.Drawing.Point(6, 53)
        Me.nud_51.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_51.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_51.Name = "nud_51"
        Me.nud_51.Size = New System.Drawing.Size(67, 21)
        Me.nud_51.TabIndex = 1
        '
        'ComboBox6
        '
        Me.ComboBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox6.ForeColor = System.Drawing.Color.White
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(6, 22)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(164, 20)
        Me.ComboBox6.TabIndex = 0
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.chk_6)
        Me.Panel16.Controls.Add(Me.GroupBox7)
        Me.Panel16.Location = New System.Drawing.Point(3, 599)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(192, 87)
        Me.Panel16.TabIndex = 15
        '
        'chk_6
        '
        Me.chk_6.AutoSize = True
        Me.chk_6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.chk_6.ForeColor = System.Drawing.Color.White
        Me.chk_6.Location = New System.Drawing.Point(13, 1)
        Me.chk_6.Name = "chk_6"
        Me.chk_6.Size = New System.Drawing.Size(61, 18)
        Me.chk_6.TabIndex = 1
        Me.chk_6.Text = "曲线7"
        Me.chk_6.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel17)
        Me.GroupBox7.Controls.Add(Me.nud_62)
        Me.GroupBox7.Controls.Add(Me.nud_61)
        Me.GroupBox7.Controls.Add(Me.ComboBox7)
        Me.GroupBox7.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(176, 83)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.White
        Me.Panel17.Location = New System.Drawing.Point(76, 62)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(15, 2)
        Me.Panel17.TabIndex = 2
        '
        'nud_62
        '
        Me.nud_62.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_62.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_62.ForeColor = System.Drawing.Color.White
        Me.nud_62.Location = New System.Drawing.Point(95, 53)
        Me.nud_62.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_62.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_62.Name = "nud_62"
        Me.nud_62.Size = New System.Drawing.Size(75, 21)
        Me.nud_62.TabIndex = 1
        Me.nud_62.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'nud_61
        '
        Me.nud_61.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.nud_61.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nud_61.ForeColor = System.Drawing.Color.White
        Me.nud_61.Location = New System.Drawing.Point(6, 53)
        Me.nud_61.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nud_61.Minimum = New Decimal(New Integer() {6000, 0, 0, -2147483648})
        Me.nud_61.Name = "nud_61"
        Me.nud_61.Size = New System.Drawing.Size(67, 21)
        Me.nud_61.TabIndex = 1
        '
        'ComboBox7
        '
        Me.ComboBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox7.ForeColor = System.Drawing.Color.White
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(6, 22)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(164, 20)
        Me.ComboBox7.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.FlowLayoutPanel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(198, 818)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel23)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel69)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel24)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel25)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel26)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel28)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel29)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel30)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel31)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel22)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel32)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel33)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel34)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel35)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel36)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel37)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel38)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel39)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel40)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel41)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel42)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel43)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel44)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel45)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel46)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel47)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel48)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel49)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel50)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel51)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel52)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel53)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel54)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel55)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel56)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel57)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel58)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel59)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel60)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel61)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel62)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel63)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel64)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel65)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel66)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel67)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel68)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(200, 812)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer), CType(CType(36, Byte), Integer))
        Me.Panel23.Controls.Add(Me.flpAlarm)
        Me.Panel23.Controls.Add(Me.Label79)
        Me.Panel23.Location = New System.Drawing.Point(3, 3)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(190, 156)
        Me.Panel23.TabIndex = 23
        '
        'flpAlarm
        '
        Me.flpAlarm.AutoScroll = True
        Me.flpAlarm.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.flpAlarm.Controls.Add(Me.FAlarmLbl1)
        Me.flpAlarm.Location = New System.Drawing.Point(3, 26)
        Me.flpAlarm.Name = "flpAlarm"
        Me.flpAlarm.Size = New System.Drawing.Size(218, 129)
        Me.flpAlarm.TabIndex = 3
        '
        'FAlarmLbl1
        '
        Me.FAlarmLbl1.BackColor = System.Drawing.Color.Transparent
        Me.FAlarmLbl1.Location = New System.Drawing.Point(0, 0)
        Me.FAlarmLbl1.Margin = New System.Windows.Forms.Padding(0)
        Me.FAlarmLbl1.Name = "FAlarmLbl1"
        Me.FAlarmLbl1.Size = New System.Drawing.Size(182, 19)
        Me.FAlarmLbl1.TabIndex = 0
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
        Me.Label79.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Label79.Size = New System.Drawing.Size(190, 25)
        Me.Label79.TabIndex = 2
        Me.Label79.Text = "报警"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel69
        '
        Me.Panel69.Controls.Add(Me.Label99)
        Me.Panel69.Controls.Add(Me.Label100)
        Me.Panel69.Location = New System.Drawing.Point(3, 165)
        Me.Panel69.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(192, 21)
        Me.Panel69.TabIndex = 70
        '
        'Label99
        '
        Me.Label99.ForeColor = System.Drawing.Color.White
        Me.Label99.Location = New System.Drawing.Point(79, 3)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(106, 15)
        Me.Label99.TabIndex = 24
        Me.Label99.Text = "- - -"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.ForeColor = System.Drawing.Color.White
        Me.Label100.Location = New System.Drawing.Point(3, 3)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(70, 15)
        Me.Label100.TabIndex = 24
        Me.Label100.Text = "时间"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Label7)
        Me.Panel24.Controls.Add(Me.Label6)
        Me.Panel24.Location = New System.Drawing.Point(3, 186)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(192, 21)
        Me.Panel24.TabIndex = 24
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(111, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 15)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "0V"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(3, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 15)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "发电UAB"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.Label8)
        Me.Panel25.Controls.Add(Me.Label9)
        Me.Panel25.Location = New System.Drawing.Point(3, 207)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(192, 21)
        Me.Panel25.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(111, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 15)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "0V"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(3, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 15)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "发电UBC"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.Label10)
        Me.Panel26.Controls.Add(Me.Label11)
        Me.Panel26.Location = New System.Drawing.Point(3, 228)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(192, 21)
        Me.Panel26.TabIndex = 26
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(111, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 15)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "0V"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(3, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 15)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "发电UCA"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.Label14)
        Me.Panel28.Controls.Add(Me.Label15)
        Me.Panel28.Location = New System.Drawing.Point(3, 249)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(192, 21)
        Me.Panel28.TabIndex = 28
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(111, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 15)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "0V"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(3, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(102, 15)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "发电UA"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Label16)
        Me.Panel29.Controls.Add(Me.Label17)
        Me.Panel29.Location = New System.Drawing.Point(3, 270)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(192, 21)
        Me.Panel29.TabIndex = 29
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(111, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 15)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "0V"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(3, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(102, 15)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "发电UB"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.Label18)
        Me.Panel30.Controls.Add(Me.Label19)
        Me.Panel30.Location = New System.Drawing.Point(3, 291)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(192, 21)
        Me.Panel30.TabIndex = 30
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(111, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 15)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "0V"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(3, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(102, 15)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "发电UC"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.Label20)
        Me.Panel31.Controls.Add(Me.Label21)
        Me.Panel31.Location = New System.Drawing.Point(3, 312)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(192, 21)
        Me.Panel31.TabIndex = 31
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(111, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 15)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "0°"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(3, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(102, 15)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "发电UA相位"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Label22)
        Me.Panel22.Controls.Add(Me.Label23)
        Me.Panel22.Location = New System.Drawing.Point(3, 333)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(192, 21)
        Me.Panel22.TabIndex = 32
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(111, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(74, 15)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "0°"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(3, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(102, 15)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "发电UB相位"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.Label24)
        Me.Panel32.Controls.Add(Me.Label25)
        Me.Panel32.Location = New System.Drawing.Point(3, 354)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(192, 21)
        Me.Panel32.TabIndex = 33
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(111, 3)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(74, 15)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "0°"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(3, 3)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(102, 15)
        Me.Label25.TabIndex = 24
        Me.Label25.Text = "发电UC相位"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.Label26)
        Me.Panel33.Controls.Add(Me.Label27)
        Me.Panel33.Location = New System.Drawing.Point(3, 375)
        Me.Panel33.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(192, 21)
        Me.Panel33.TabIndex = 34
        '
        'Label26
        '
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(111, 3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(74, 15)
        Me.Label26.TabIndex = 24
        Me.Label26.Text = "0Hz"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(3, 3)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(102, 15)
        Me.Label27.TabIndex = 24
        Me.Label27.Text = "发电频率"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.Label28)
        Me.Panel34.Controls.Add(Me.Label29)
        Me.Panel34.Location = New System.Drawing.Point(3, 396)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(192, 21)
        Me.Panel34.TabIndex = 35
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(111, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(74, 15)
        Me.Label28.TabIndex = 24
        Me.Label28.Text = "0A"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(3, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(102, 15)
        Me.Label29.TabIndex = 24
        Me.Label29.Text = "发电IA"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.Label30)
        Me.Panel35.Controls.Add(Me.Label31)
        Me.Panel35.Location = New System.Drawing.Point(3, 417)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(192, 21)
        Me.Panel35.TabIndex = 36
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(111, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(74, 15)
        Me.Label30.TabIndex = 24
        Me.Label30.Text = "0A"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(3, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(102, 15)
        Me.Label31.TabIndex = 24
        Me.Label31.Text = "发电IB"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.Label32)
        Me.Panel36.Controls.Add(Me.Label33)
        Me.Panel36.Location = New System.Drawing.Point(3, 438)
        Me.Panel36.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(192, 21)
        Me.Panel36.TabIndex = 37
        '
        'Label32
        '
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(111, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(74, 15)
        Me.Label32.TabIndex = 24
        Me.Label32.Text = "0A"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(3, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(102, 15)
        Me.Label33.TabIndex = 24
        Me.Label33.Text = "发电IC"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.Label34)
        Me.Panel37.Controls.Add(Me.Label35)
        Me.Panel37.Location = New System.Drawing.Point(3, 459)
        Me.Panel37.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(192, 21)
        Me.Panel37.TabIndex = 38
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(111, 3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(74, 15)
        Me.Label34.TabIndex = 24
        Me.Label34.Text = "0r/min"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(3, 3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(102, 15)
        Me.Label35.TabIndex = 24
        Me.Label35.Text = "转速"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.Label36)
        Me.Panel38.Controls.Add(Me.Label37)
        Me.Panel38.Location = New System.Drawing.Point(3, 480)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(192, 21)
        Me.Panel38.TabIndex = 39
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(111, 3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(74, 15)
        Me.Label36.TabIndex = 24
        Me.Label36.Text = "0°C"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(3, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(102, 15)
        Me.Label37.TabIndex = 24
        Me.Label37.Text = "温度"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.Label38)
        Me.Panel39.Controls.Add(Me.Label39)
        Me.Panel39.Location = New System.Drawing.Point(3, 501)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(192, 21)
        Me.Panel39.TabIndex = 40
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(111, 3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(74, 15)
        Me.Label38.TabIndex = 24
        Me.Label38.Text = "0kPa"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(3, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(102, 15)
        Me.Label39.TabIndex = 24
        Me.Label39.Text = "机油压力"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.Label40)
        Me.Panel40.Controls.Add(Me.Label41)
        Me.Panel40.Location = New System.Drawing.Point(3, 522)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(192, 21)
        Me.Panel40.TabIndex = 41
        '
        'Label40
        '
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(111, 3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(74, 15)
        Me.Label40.TabIndex = 24
        Me.Label40.Text = "0%"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(3, 3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(102, 15)
        Me.Label41.TabIndex = 24
        Me.Label41.Text = "燃油位"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.Label42)
        Me.Panel41.Controls.Add(Me.Label43)
        Me.Panel41.Location = New System.Drawing.Point(3, 543)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(192, 21)
        Me.Panel41.TabIndex = 42
        '
        'Label42
        '
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(111, 3)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(74, 15)
        Me.Label42.TabIndex = 24
        Me.Label42.Text = "0"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(3, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(102, 15)
        Me.Label43.TabIndex = 24
        Me.Label43.Text = "可编程传感器1"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel42
        '
        Me.Panel42.Controls.Add(Me.Label44)
        Me.Panel42.Controls.Add(Me.Label45)
        Me.Panel42.Location = New System.Drawing.Point(3, 564)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(192, 21)
        Me.Panel42.TabIndex = 43
        '
        'Label44
        '
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(111, 3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(74, 15)
        Me.Label44.TabIndex = 24
        Me.Label44.Text = "0"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(3, 3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(102, 15)
        Me.Label45.TabIndex = 24
        Me.Label45.Text = "可编程传感器2"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.Label46)
        Me.Panel43.Controls.Add(Me.Label47)
        Me.Panel43.Location = New System.Drawing.Point(3, 585)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(192, 21)
        Me.Panel43.TabIndex = 44
        '
        'Label46
        '
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(111, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(74, 15)
        Me.Label46.TabIndex = 24
        Me.Label46.Text = "0V"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(3, 3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(102, 15)
        Me.Label47.TabIndex = 24
        Me.Label47.Text = "电池电压"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.Label48)
        Me.Panel44.Controls.Add(Me.Label49)
        Me.Panel44.Location = New System.Drawing.Point(3, 606)
        Me.Panel44.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(192, 21)
        Me.Panel44.TabIndex = 45
        '
        'Label48
        '
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(111, 3)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(74, 15)
        Me.Label48.TabIndex = 24
        Me.Label48.Text = "0V"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(3, 3)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(102, 15)
        Me.Label49.TabIndex = 24
        Me.Label49.Text = "母排UAB"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel45
        '
        Me.Panel45.Controls.Add(Me.Label50)
        Me.Panel45.Controls.Add(Me.Label51)
        Me.Panel45.Location = New System.Drawing.Point(3, 627)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(192, 21)
        Me.Panel45.TabIndex = 46
        '
        'Label50
        '
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(111, 3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(74, 15)
        Me.Label50.TabIndex = 24
        Me.Label50.Text = "0V"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(3, 3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(102, 15)
        Me.Label51.TabIndex = 24
        Me.Label51.Text = "母排UBC"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel46
        '
        Me.Panel46.Controls.Add(Me.Label52)
        Me.Panel46.Controls.Add(Me.Label53)
        Me.Panel46.Location = New System.Drawing.Point(3, 648)
        Me.Panel46.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(192, 21)
        Me.Panel46.TabIndex = 47
        '
        'Label52
        '
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(111, 3)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(74, 15)
        Me.Label52.TabIndex = 24
        Me.Label52.Text = "0V"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(3, 3)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(102, 15)
        Me.Label53.TabIndex = 24
        Me.Label53.Text = "母排UCA"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.Label54)
        Me.Panel47.Controls.Add(Me.Label55)
        Me.Panel47.Location = New System.Drawing.Point(3, 669)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(192, 21)
        Me.Panel47.TabIndex = 48
        '
        'Label54
        '
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(111, 3)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(74, 15)
        Me.Label54.TabIndex = 24
        Me.Label54.Text = "0V"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(3, 3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(102, 15)
        Me.Label55.TabIndex = 24
        Me.Label55.Text = "母排UA"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel48
        '
        Me.Panel48.Controls.Add(Me.Label56)
        Me.Panel48.Controls.Add(Me.Label57)
        Me.Panel48.Location = New System.Drawing.Point(3, 690)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(192, 21)
        Me.Panel48.TabIndex = 49
        '
        'Label56
        '
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(111, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(74, 15)
        Me.Label56.TabIndex = 24
        Me.Label56.Text = "0V"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(3, 3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(102, 15)
        Me.Label57.TabIndex = 24
        Me.Label57.Text = "母排UB"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.Label58)
        Me.Panel49.Controls.Add(Me.Label59)
        Me.Panel49.Location = New System.Drawing.Point(3, 711)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(192, 21)
        Me.Panel49.TabIndex = 50
        '
        'Label58
        '
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(111, 3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(74, 15)
        Me.Label58.TabIndex = 24
        Me.Label58.Text = "0V"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(3, 3)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(102, 15)
        Me.Label59.TabIndex = 24
        Me.Label59.Text = "母排UC"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.Label60)
        Me.Panel50.Controls.Add(Me.Label61)
        Me.Panel50.Location = New System.Drawing.Point(3, 732)
        Me.Panel50.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(192, 21)
        Me.Panel50.TabIndex = 51
        '
        'Label60
        '
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(111, 3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(74, 15)
        Me.Label60.TabIndex = 24
        Me.Label60.Text = "0°"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(3, 3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(102, 15)
        Me.Label61.TabIndex = 24
        Me.Label61.Text = "母排UA相位"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel51
        '
        Me.Panel51.Controls.Add(Me.Label62)
        Me.Panel51.Controls.Add(Me.Label63)
        Me.Panel51.Location = New System.Drawing.Point(3, 753)
        Me.Panel51.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(192, 21)
        Me.Panel51.TabIndex = 52
        '
        'Label62
        '
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(111, 3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(74, 15)
        Me.Label62.TabIndex = 24
        Me.Label62.Text = "0°"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(3, 3)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(102, 15)
        Me.Label63.TabIndex = 24
        Me.Label63.Text = "母排UB相位"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel52
        '
        Me.Panel52.Controls.Add(Me.Label64)
        Me.Panel52.Controls.Add(Me.Label65)
        Me.Panel52.Location = New System.Drawing.Point(3, 774)
        Me.Panel52.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(192, 21)
        Me.Panel52.TabIndex = 53
        '
        'Label64
        '
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(111, 3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(74, 15)
        Me.Label64.TabIndex = 24
        Me.Label64.Text = "0°"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(3, 3)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(102, 15)
        Me.Label65.TabIndex = 24
        Me.Label65.Text = "母排UC相位"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel53
        '
        Me.Panel53.Controls.Add(Me.Label66)
        Me.Panel53.Controls.Add(Me.Label67)
        Me.Panel53.Location = New System.Drawing.Point(3, 795)
        Me.Panel53.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(192, 21)
        Me.Panel53.TabIndex = 54
        '
        'Label66
        '
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(111, 3)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(74, 15)
        Me.Label66.TabIndex = 24
        Me.Label66.Text = "0Hz"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Location = New System.Drawing.Point(3, 3)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(102, 15)
        Me.Label67.TabIndex = 24
        Me.Label67.Text = "母排频率"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel54
        '
        Me.Panel54.Controls.Add(Me.Label68)
        Me.Panel54.Controls.Add(Me.Label69)
        Me.Panel54.Location = New System.Drawing.Point(3, 816)
        Me.Panel54.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(192, 21)
        Me.Panel54.TabIndex = 55
        '
        'Label68
        '
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(111, 3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(74, 15)
        Me.Label68.TabIndex = 24
        Me.Label68.Text = "0kW"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Location = New System.Drawing.Point(3, 3)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(102, 15)
        Me.Label69.TabIndex = 24
        Me.Label69.Text = "A相有功功率"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel55
        '
        Me.Panel55.Controls.Add(Me.Label70)
        Me.Panel55.Controls.Add(Me.Label71)
        Me.Panel55.Location = New System.Drawing.Point(3, 837)
        Me.Panel55.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(192, 21)
        Me.Panel55.TabIndex = 56
        '
        'Label70
        '
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Location = New System.Drawing.Point(111, 3)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(74, 15)
        Me.Label70.TabIndex = 24
        Me.Label70.Text = "0kW"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Location = New System.Drawing.Point(3, 3)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(102, 15)
        Me.Label71.TabIndex = 24
        Me.Label71.Text = "B相有功功率"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel56
        '
        Me.Panel56.Controls.Add(Me.Label72)
        Me.Panel56.Controls.Add(Me.Label73)
        Me.Panel56.Location = New System.Drawing.Point(3, 858)
        Me.Panel56.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(192, 21)
        Me.Panel56.TabIndex = 57
        '
        'Label72
        '
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(111, 3)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(74, 15)
        Me.Label72.TabIndex = 24
        Me.Label72.Text = "0kW"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(3, 3)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(102, 15)
        Me.Label73.TabIndex = 24
        Me.Label73.Text = "C相有功功率"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel57
        '
        Me.Panel57.Controls.Add(Me.Label74)
        Me.Panel57.Controls.Add(Me.Label75)
        Me.Panel57.Location = New System.Drawing.Point(3, 879)
        Me.Panel57.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(192, 21)
        Me.Panel57.TabIndex = 58
        '
        'Label74
        '
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(111, 3)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(74, 15)
        Me.Label74.TabIndex = 24
        Me.Label74.Text = "0kvar"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(3, 3)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(102, 15)
        Me.Label75.TabIndex = 24
        Me.Label75.Text = "A相无功功率"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel58
        '
        Me.Panel58.Controls.Add(Me.Label76)
        Me.Panel58.Controls.Add(Me.Label77)
        Me.Panel58.Location = New System.Drawing.Point(3, 900)
        Me.Panel58.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(192, 21)
        Me.Panel58.TabIndex = 59
        '
        'Label76
        '
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Location = New System.Drawing.Point(111, 3)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(74, 15)
        Me.Label76.TabIndex = 24
        Me.Label76.Text = "0kvar"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(3, 3)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(102, 15)
        Me.Label77.TabIndex = 24
        Me.Label77.Text = "B相无功功率"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel59
        '
        Me.Panel59.Controls.Add(Me.Label78)
        Me.Panel59.Controls.Add(Me.Label80)
        Me.Panel59.Location = New System.Drawing.Point(3, 921)
        Me.Panel59.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(192, 21)
        Me.Panel59.TabIndex = 60
        '
        'Label78
        '
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(111, 3)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(74, 15)
        Me.Label78.TabIndex = 24
        Me.Label78.Text = "0kvar"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(3, 3)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(102, 15)
        Me.Label80.TabIndex = 24
        Me.Label80.Text = "C相无功功率"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel60
        '
        Me.Panel60.Controls.Add(Me.Label81)
        Me.Panel60.Controls.Add(Me.Label82)
        Me.Panel60.Location = New System.Drawing.Point(3, 942)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(192, 21)
        Me.Panel60.TabIndex = 61
        '
        'Label81
        '
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(111, 3)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(74, 15)
        Me.Label81.TabIndex = 24
        Me.Label81.Text = "0kVA"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Location = New System.Drawing.Point(3, 3)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(102, 15)
        Me.Label82.TabIndex = 24
        Me.Label82.Text = "A相视在功率"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel61
        '
        Me.Panel61.Controls.Add(Me.Label83)
        Me.Panel61.Controls.Add(Me.Label84)
        Me.Panel61.Location = New System.Drawing.Point(3, 963)
        Me.Panel61.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(192, 21)
        Me.Panel61.TabIndex = 62
        '
        'Label83
        '
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Location = New System.Drawing.Point(111, 3)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(74, 15)
        Me.Label83.TabIndex = 24
        Me.Label83.Text = "0kVA"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.ForeColor = System.Drawing.Color.White
        Me.Label84.Location = New System.Drawing.Point(3, 3)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(102, 15)
        Me.Label84.TabIndex = 24
        Me.Label84.Text = "B相视在功率"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel62
        '
        Me.Panel62.Controls.Add(Me.Label85)
        Me.Panel62.Controls.Add(Me.Label86)
        Me.Panel62.Location = New System.Drawing.Point(3, 984)
        Me.Panel62.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(192, 21)
        Me.Panel62.TabIndex = 63
        '
        'Label85
        '
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Location = New System.Drawing.Point(111, 3)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(74, 15)
        Me.Label85.TabIndex = 24
        Me.Label85.Text = "0kVA"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Location = New System.Drawing.Point(3, 3)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(102, 15)
        Me.Label86.TabIndex = 24
        Me.Label86.Text = "C相视在功率"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel63
        '
        Me.Panel63.Controls.Add(Me.Label87)
        Me.Panel63.Controls.Add(Me.Label88)
        Me.Panel63.Location = New System.Drawing.Point(3, 1005)
        Me.Panel63.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(192, 21)
        Me.Panel63.TabIndex = 64
        '
        'Label87
        '
        Me.Label87.ForeColor = System.Drawing.Color.White
        Me.Label87.Location = New System.Drawing.Point(111, 3)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(74, 15)
        Me.Label87.TabIndex = 24
        Me.Label87.Text = "0"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Location = New System.Drawing.Point(3, 3)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(102, 15)
        Me.Label88.TabIndex = 24
        Me.Label88.Text = "A相功率因数"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel64
        '
        Me.Panel64.Controls.Add(Me.Label89)
        Me.Panel64.Controls.Add(Me.Label90)
        Me.Panel64.Location = New System.Drawing.Point(3, 1026)
        Me.Panel64.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(192, 21)
        Me.Panel64.TabIndex = 65
        '
        'Label89
        '
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Location = New System.Drawing.Point(111, 3)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(74, 15)
        Me.Label89.TabIndex = 24
        Me.Label89.Text = "0"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.ForeColor = System.Drawing.Color.White
        Me.Label90.Location = New System.Drawing.Point(3, 3)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(102, 15)
        Me.Label90.TabIndex = 24
        Me.Label90.Text = "B相功率因数"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel65
        '
        Me.Panel65.Controls.Add(Me.Label91)
        Me.Panel65.Controls.Add(Me.Label92)
        Me.Panel65.Location = New System.Drawing.Point(3, 1047)
        Me.Panel65.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(192, 21)
        Me.Panel65.TabIndex = 66
        '
        'Label91
        '
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Location = New System.Drawing.Point(111, 3)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(74, 15)
        Me.Label91.TabIndex = 24
        Me.Label91.Text = "0"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label92
        '
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Location = New System.Drawing.Point(3, 3)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(102, 15)
        Me.Label92.TabIndex = 24
        Me.Label92.Text = "C相功率因数"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel66
        '
        Me.Panel66.Controls.Add(Me.Label93)
        Me.Panel66.Controls.Add(Me.Label94)
        Me.Panel66.Location = New System.Drawing.Point(3, 1068)
        Me.Panel66.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(192, 21)
        Me.Panel66.TabIndex = 67
        '
        'Label93
        '
        Me.Label93.ForeColor = System.Drawing.Color.White
        Me.Label93.Location = New System.Drawing.Point(111, 3)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(74, 15)
        Me.Label93.TabIndex = 24
        Me.Label93.Text = "0kW"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Location = New System.Drawing.Point(3, 3)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(102, 15)
        Me.Label94.TabIndex = 24
        Me.Label94.Text = "总有功功率"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel67
        '
        Me.Panel67.Controls.Add(Me.Label95)
        Me.Panel67.Controls.Add(Me.Label96)
        Me.Panel67.Location = New System.Drawing.Point(3, 1089)
        Me.Panel67.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(192, 21)
        Me.Panel67.TabIndex = 68
        '
        'Label95
        '
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Location = New System.Drawing.Point(111, 3)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(74, 15)
        Me.Label95.TabIndex = 24
        Me.Label95.Text = "0kvar"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Location = New System.Drawing.Point(3, 3)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(102, 15)
        Me.Label96.TabIndex = 24
        Me.Label96.Text = "总无功功率"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel68
        '
        Me.Panel68.Controls.Add(Me.Label97)
        Me.Panel68.Controls.Add(Me.Label98)
        Me.Panel68.Location = New System.Drawing.Point(3, 1110)
        Me.Panel68.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(192, 21)
        Me.Panel68.TabIndex = 69
        '
        'Label97
        '
        Me.Label97.ForeColor = System.Drawing.Color.White
        Me.Label97.Location = New System.Drawing.Point(111, 3)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(74, 15)
        Me.Label97.TabIndex = 24
        Me.Label97.Text = "0kVA"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Location = New System.Drawing.Point(3, 3)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(102, 15)
        Me.Label98.TabIndex = 24
        Me.Label98.Text = "总视在功率"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Panel2.Controls.Add(Me.AxTChart1)
        Me.Panel2.Controls.Add(Me.HScrollBar1)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 38)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(946, 862)
        Me.Panel2.TabIndex = 21
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HScrollBar1.LargeChange = 1
        Me.HScrollBar1.Location = New System.Drawing.Point(0, 842)
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(946, 20)
        Me.HScrollBar1.TabIndex = 19
        Me.HScrollBar1.Value = 100
        Me.HScrollBar1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(946, 38)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(4, 862)
        Me.Splitter1.TabIndex = 20
        Me.Splitter1.TabStop = False
        '
        'AxTChart1
        '
        Me.AxTChart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxTChart1.Enabled = True
        Me.AxTChart1.Location = New System.Drawing.Point(0, 42)
        Me.AxTChart1.Name = "AxTChart1"
        Me.AxTChart1.OcxState = CType(resources.GetObject("AxTChart1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxTChart1.Size = New System.Drawing.Size(946, 800)
        Me.AxTChart1.TabIndex = 22
        '
        'UCHistory
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Name = "UCHistory"
        Me.Size = New System.Drawing.Size(1150, 900)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.nud_22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.nud_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.nud_32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel20.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nud_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.nud_42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_41, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.nud_72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_71, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.nud_52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_51, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.nud_62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_61, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.flpAlarm.ResumeLayout(False)
        Me.Panel69.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Panel44.ResumeLayout(False)
        Me.Panel45.ResumeLayout(False)
        Me.Panel46.ResumeLayout(False)
        Me.Panel47.ResumeLayout(False)
        Me.Panel48.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel50.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Panel52.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        Me.Panel54.ResumeLayout(False)
        Me.Panel55.ResumeLayout(False)
        Me.Panel56.ResumeLayout(False)
        Me.Panel57.ResumeLayout(False)
        Me.Panel58.ResumeLayout(False)
        Me.Panel59.ResumeLayout(False)
        Me.Panel60.ResumeLayout(False)
        Me.Panel61.ResumeLayout(False)
        Me.Panel62.ResumeLayout(False)
        Me.Panel63.ResumeLayout(False)
        Me.Panel64.ResumeLayout(False)
        Me.Panel65.ResumeLayout(False)
        Me.Panel66.ResumeLayout(False)
        Me.Panel67.ResumeLayout(False)
        Me.Panel68.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.AxTChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Panel45 As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Panel55 As System.Windows.Forms.Panel
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Panel56 As System.Windows.Forms.Panel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Panel58 As System.Windows.Forms.Panel
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Panel60 As System.Windows.Forms.Panel
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
End Class
