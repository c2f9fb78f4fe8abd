Partial Public Class UCMoreInfo_1
    Inherits System.Windows.Forms.UserControl
    Public LGen As Gen
    Private LastCom As Boolean?
    Private AlarmText As String

    Public Sub New()
        ' The designer file has no DesignerGenerated attribute, so no constructor calls this for us.
        InitializeComponent()
        ' The 其他 column takes the width the page gains beyond its design size, so its values show.
        Panel8.Anchor = Panel8.Anchor Or AnchorStyles.Right
    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Renaming or removing a field breaks
    ''' every reference to it by name, including those in Linguister.
    ''' </summary>
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LedAlarmMutePic As System.Windows.Forms.PictureBox
    Friend WithEvents picAlarm As System.Windows.Forms.PictureBox
    Friend WithEvents flpAlarm As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlATSright As System.Windows.Forms.Panel
    Friend WithEvents picGenClose As System.Windows.Forms.PictureBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents pnl_XX10 As System.Windows.Forms.Panel
    Friend WithEvents pnl_XX20 As System.Windows.Forms.Panel
    Friend WithEvents pnlVerMiddle_2 As System.Windows.Forms.Panel
    Friend WithEvents pnlHorMiddleRight_2 As System.Windows.Forms.Panel
    Friend WithEvents picATSBusClose_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picATSMainClose_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlHorRight_2 As System.Windows.Forms.Panel
    Friend WithEvents picATSMain_2 As System.Windows.Forms.PictureBox
    Friend WithEvents ledBusATS_2 As System.Windows.Forms.PictureBox
    Friend WithEvents LedATSPic_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlHorMiddleLeft_2 As System.Windows.Forms.Panel
    Friend WithEvents pnlHorLeft_2 As System.Windows.Forms.Panel
    Friend WithEvents pnlVerRight_2 As System.Windows.Forms.Panel
    Friend WithEvents pnlVerLeft_2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents picContrLoad_2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnOpen_2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose_2 As System.Windows.Forms.PictureBox
    Friend WithEvents LedMainPic_2 As System.Windows.Forms.PictureBox
    Friend WithEvents LedBusPic_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picContrMain_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picContrGen_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picATSBus_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Sets every caption from GetLangStr at call time. The controls must already exist, or the
    ''' first assignment throws NullReferenceException. A later language change shows up only after
    ''' this is called again.
    ''' </summary>
    Private Sub Linguister()
        ' Several LangStr keys feed more than one label, so a label gets no caption unless it has
        ' its own line here.
        Me.lblVoltStr.Text = GetLangStr(LangStr.线电压)
        Me.lblCurStr.Text = GetLangStr(LangStr.电流)
        Me.lblHzStr.Text = GetLangStr(LangStr.频率)
        ' lblOilPressStr and Label9 share one key, so one string changes both captions.
        Me.lblOilPressStr.Text = GetLangStr(LangStr.机油压力)
        Me.lblDCStr.Text = GetLangStr(LangStr.电池电压)
        Me.Label28.Text = GetLangStr(LangStr.总视在功率)
        Me.Label30.Text = GetLangStr(LangStr.平均功率因数)
        Me.Label4.Text = GetLangStr(LangStr.发动机)
        Me.Label5.Text = GetLangStr(LangStr.转速)
        Me.Label7.Text = GetLangStr(LangStr.温度)
        Me.Label9.Text = GetLangStr(LangStr.机油压力)
        Me.Label11.Text = GetLangStr(LangStr.燃油位)
        Me.Label13.Text = GetLangStr(LangStr.电池电压)
        Me.Label15.Text = GetLangStr(LangStr.运行时间)
        Me.Label17.Text = GetLangStr(LangStr.开机次数)
        Me.Label19.Text = GetLangStr(LangStr.母排)
        Me.Label27.Text = GetLangStr(LangStr.线电压)
        Me.Label25.Text = GetLangStr(LangStr.相电压)
        Me.Label23.Text = GetLangStr(LangStr.相序)
        Me.Label21.Text = GetLangStr(LangStr.频率)
        Me.Label79.Text = GetLangStr(LangStr.报警)
        Me.Label81.Text = GetLangStr(LangStr.远程控制)
        Me.Label84.Text = GetLangStr(LangStr.发电)
        Me.Label85.Text = GetLangStr(LangStr.合闸键)
        Me.Label86.Text = GetLangStr(LangStr.分闸键)
        Me.Label87.Text = GetLangStr(LangStr.负载)
        Me.Label88.Text = GetLangStr(LangStr.停机键)
        Me.Label89.Text = GetLangStr(LangStr.自动键)
        Me.Label90.Text = GetLangStr(LangStr.手动键)
        Me.Label1.Text = GetLangStr(LangStr.消音键)
        Me.Label91.Text = GetLangStr(LangStr.开机键)
        Me.Label83.Text = GetLangStr(LangStr.其他)
        Me.Label97.Text = GetLangStr(LangStr.燃油温度)
        Me.Label99.Text = GetLangStr(LangStr.燃油消耗)
        Me.Label101.Text = GetLangStr(LangStr.进气口温度)
        Me.Label103.Text = GetLangStr(LangStr.排气口温度)
        Me.Label105.Text = GetLangStr(LangStr.冷却液位)
        Me.Label107.Text = GetLangStr(LangStr.冷却液压力)
        Me.Label109.Text = GetLangStr(LangStr.机油温度)
        Me.Label111.Text = GetLangStr(LangStr.燃油压力)
        ' This is the only caption that depends on the controller model, so it is fixed when this
        ' method runs. If ModType changes after that, Linguister must be called again or Label113
        ' keeps the old model's caption.
        If LGen.GenInfo.ModType = EnumClass.EnumModType.HGM9510 Or LGen.GenInfo.ModType = EnumClass.EnumModType.HGM9510N Then
            ' Both HGM9510 and HGM9510N take this caption. Any other ModType value, including a
            ' new model, falls through to the Else caption.
            Me.Label113.Text = GetLangStr(LangStr.进气歧管压力)
        Else
            Me.Label113.Text = GetLangStr(LangStr.涡轮压力)
        End If

        Me.Label115.Text = GetLangStr(LangStr.累计燃油消耗)
        ' Only the three version headings are set here. Nothing in this method sets the labels
        ' declared beside them.
        Me.Label134.Text = GetLangStr(LangStr.控制器型号)
        Me.Label132.Text = GetLangStr(LangStr.软件版本号)
        Me.Label130.Text = GetLangStr(LangStr.硬件版本号)

        ' Each caption in this group is set separately from the matching key used for the bus
        ' group above.
        Me.Label37.Text = GetLangStr(LangStr.发电机)
        Me.Label54.Text = GetLangStr(LangStr.线电压)
        Me.Label47.Text = GetLangStr(LangStr.相电压)
        Me.Label43.Text = GetLangStr(LangStr.相序)
        Me.Label39.Text = GetLangStr(LangStr.频率)
        Me.Label55.Text = GetLangStr(LangStr.电流)
        Me.Label59.Text = GetLangStr(LangStr.有功功率)
        Me.Label63.Text = GetLangStr(LangStr.无功功率)
        Me.Label67.Text = GetLangStr(LangStr.视在功率)
        Me.Label71.Text = GetLangStr(LangStr.功率因数)
        Me.Label76.Text = GetLangStr(LangStr.累计有功电能)
        Me.Label75.Text = GetLangStr(LangStr.累计无功电能)
        Me.Label77.Text = GetLangStr(LangStr.累计视在电能)
        ' Label53 and Label52 are declared with the second set of switch controls, but they use
        ' the same key as Label84.
        Me.Label53.Text = GetLangStr(LangStr.发电)
        Me.Label52.Text = GetLangStr(LangStr.发电合分闸键)

        ' Label2 and Label92 caption the mains side, and Label3 captions its breaker button.
        Me.Label2.Text = GetLangStr(LangStr.负载)
        Me.Label3.Text = GetLangStr(LangStr.市电合分闸键)
        Me.Label92.Text = GetLangStr(LangStr.市电)

    End Sub

    Private Sub UCMoreInfo_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        Common.LoadFont()
        SetFonts(Me)
        ' 普通机组 have a mains input and two toggle keys (发电/市电合分闸键); the others a bus and a
        ' close key and an open key for the generator breaker.
        Dim isCommon As Boolean = GetGenType(LGen.GenInfo.ModType) = EnumGenType.普通机组
        pnl_XX10.Visible = Not isCommon
        pnl_XX20.Visible = isCommon
        If isCommon Then Label19.Text = GetLangStr(LangStr.市电)
        ' The programmable sensor rows show only when the sensor has a name.
        Label94.Text = LGen.GenInfo.Sensor1
        Label116.Text = LGen.GenInfo.Sensor2
        Label94.Visible = LGen.GenInfo.Sensor1.Trim.Length > 0
        Label116.Visible = LGen.GenInfo.Sensor2.Trim.Length > 0
        Label95.Visible = Label94.Visible
        Label117.Visible = Label116.Visible
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblGenName.Text = LGen.GenInfo.Name
        ' The generator picture is swapped only when the communication state changes.
        If Not LastCom.HasValue OrElse LastCom.Value <> LGen.ComStatus Then
            LastCom = LGen.ComStatus
            piccom.Visible = Not LGen.ComStatus
            picGen.Image = If(LGen.ComStatus, My.Resources.gen, My.Resources.genoffline)
        End If
        With LGen.DisplayData
            picstatus.Visible = LGen.ComStatus And .RunStatus <> EnumRunStatus.正常停机
            lblGenStatus.Text = .GenStatusStr
            lblATSStatus.Text = .ATSStatusStr
            lblSystemMode.Text = .SystemMode
            ShowTexts({lblVolt, lblCur, lblHz, lblOilPress, lblDC, Label29, Label51}, .发电UAB, .IA, .发电频率, .机油压力, .电池电压, .总视在功率, .平均功率因数)
            ShowTexts({Label6, Label8, Label10, Label12, Label14, Label16, Label18}, .转速, .温度, .机油压力, .燃油位, .电池电压, .运行时间, .开机次数)
            Dim busLbls As Label() = {Label26, Label31, Label32, Label24, Label33, Label34, Label22, Label35, Label36, Label20}
            ' Sets with mains keep their mains readings in the 母排 fields (as UCHistory reads them); the panel is titled 市电 then.
            ShowTexts(busLbls, .母排UAB, .母排UBC, .母排UCA, .母排UA, .母排UB, .母排UC, .母排UA相位, .母排UB相位, .母排UC相位, .母排频率)
            ShowTexts({Label50, Label49, Label48, Label46, Label45, Label44, Label42, Label41, Label40, Label38}, .发电UAB, .发电UBC, .发电UCA, .发电UA, .发电UB, .发电UC, .发电UA相位, .发电UB相位, .发电UC相位, .发电频率)
            ShowTexts({Label56, Label57, Label58, Label60, Label61, Label62, Label64, Label65, Label66}, .IA, .IB, .IC, .A相有功功率, .B相有功功率, .C相有功功率, .A相无功功率, .B相无功功率, .C相无功功率)
            ShowTexts({Label68, Label69, Label70, Label72, Label73, Label74, Label78, Label80, Label82}, .A相视在功率, .B相视在功率, .C相视在功率, .A相功率因数, .B相功率因数, .C相功率因数, .累计有功电能, .累计无功电能, .累计视在电能)
            ShowTexts({Label96, Label98, Label100, Label102, Label104, Label106, Label108, Label110, Label112, Label114, Label95, Label117}, .燃油温度, .燃油消耗, .进气口温度, .排气口温度, .冷却液位, .冷却液压力, .机油温度, .燃油压力, .涡轮压力, .累计燃油消耗, .可编程传感器1, .可编程传感器2)
            ShowTexts({Label135, Label133, Label131}, .控制器型号, .软件版本号, .硬件版本号)
            SetLed(LedStopPic, .LedStop)
            SetLed(LedAutoPic, .LedAuto)
            SetLed(LedManualPic, .LedManual)
            SetLed(LedAlarmMutePic, .LedAlarmMute)
            SetLed(LedGenPic, .GenNormal)
            SetLed(LedBusPic_2, .GenNormal)
            SetLed(LedMainPic_2, .MainNormal)
            SetBreaker(PicGenOpen, picGenClose, LedATSPic, .GenCloseStatus)
            SetBreaker(picATSBus_2, picATSBusClose_2, ledBusATS_2, .GenCloseStatus)
            SetBreaker(picATSMain_2, picATSMainClose_2, LedATSPic_2, .MainCloseStatus)
        End With
        Dim oldImage As Image = picCricle.Image
        Common.DrawCricle(picCricle, LGen)
        If oldImage IsNot Nothing Then oldImage.Dispose()
        ShowAlarms(LGen, flpAlarm, picAlarm, AlarmText)
    End Sub

    Private Sub btnCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click, btnAuto.Click, btnManual.Click, PictureBox4.Click, btnStart.Click, btnClose.Click, btnOpen.Click, btnClose_2.Click, btnOpen_2.Click
        If ConfirmCmd() Then DoCmd(sender)
    End Sub

    ''' <summary>
    ''' The part of a button click after the role check and the confirmation. The 普通机组 toggle keys
    ''' send 合闸 (发电合分闸键) and 分闸 (市电合分闸键): their models map these two commands to the
    ''' generator and the mains key.
    ''' </summary>
    Private Sub DoCmd(ByVal btn As Object)
        Select Case True
            Case btn Is btnStop : SendCmd(LGen, EnumWriteCMD.停机, GetLangStr(LangStr.停机键))
            Case btn Is btnAuto : SendCmd(LGen, EnumWriteCMD.自动, GetLangStr(LangStr.自动键))
            Case btn Is btnManual : SendCmd(LGen, EnumWriteCMD.手动, GetLangStr(LangStr.手动键))
            Case btn Is PictureBox4 : SendCmd(LGen, EnumWriteCMD.静音, GetLangStr(LangStr.消音键))
            Case btn Is btnStart : SendCmd(LGen, EnumWriteCMD.开机, GetLangStr(LangStr.开机键))
            Case btn Is btnClose : SendCmd(LGen, EnumWriteCMD.合闸, GetLangStr(LangStr.合闸键))
            Case btn Is btnOpen : SendCmd(LGen, EnumWriteCMD.分闸, GetLangStr(LangStr.分闸键))
            Case btn Is btnClose_2 : SendCmd(LGen, EnumWriteCMD.合闸, GetLangStr(LangStr.发电合分闸键))
            Case btn Is btnOpen_2 : SendCmd(LGen, EnumWriteCMD.分闸, GetLangStr(LangStr.市电合分闸键))
        End Select
    End Sub

    ''' <summary>
    ''' As on the other pages' buttons, MouseEnter and MouseUp grow a button and MouseLeave and
    ''' MouseDown shrink it back, here by 1 px on every side.
    ''' </summary>
    Private Sub btnCmd_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.MouseEnter, btnAuto.MouseEnter, btnManual.MouseEnter, PictureBox4.MouseEnter, btnStart.MouseEnter, btnClose.MouseEnter, btnOpen.MouseEnter, btnClose_2.MouseEnter, btnOpen_2.MouseEnter,
            btnStop.MouseUp, btnAuto.MouseUp, btnManual.MouseUp, PictureBox4.MouseUp, btnStart.MouseUp, btnClose.MouseUp, btnOpen.MouseUp, btnClose_2.MouseUp, btnOpen_2.MouseUp
        Press(sender, 1)
    End Sub

    Private Sub btnCmd_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.MouseLeave, btnAuto.MouseLeave, btnManual.MouseLeave, PictureBox4.MouseLeave, btnStart.MouseLeave, btnClose.MouseLeave, btnOpen.MouseLeave, btnClose_2.MouseLeave, btnOpen_2.MouseLeave,
            btnStop.MouseDown, btnAuto.MouseDown, btnManual.MouseDown, PictureBox4.MouseDown, btnStart.MouseDown, btnClose.MouseDown, btnOpen.MouseDown, btnClose_2.MouseDown, btnOpen_2.MouseDown
        Press(sender, -1)
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' WS_EX_COMPOSITED: double-buffered painting, so the 100 ms refresh does not flicker.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    '********************两个更多页共用*******************
    ''' <summary>
    ''' The role check and the 确定操作 question before a remote command. Both are modal.
    ''' </summary>
    Friend Shared Function ConfirmCmd() As Boolean
        If Not ModToolFun.PDRole(Enum_role.工程师) Then Return False
        Return Common.MsgInfo(GetLangStr(LangStr.确定操作), True) = DialogResult.OK
    End Function

    ''' <summary>
    ''' Queues the command for the set's ComTask, which sends it on its next pass, and logs it. What
    ''' is written is what the model's SetWriteCMD queues; a model with no coil for the command
    ''' queues only its status read.
    ''' </summary>
    Friend Shared Sub SendCmd(ByVal gn As Gen, ByVal cmd As EnumWriteCMD, ByVal item As String)
        gn.SetWriteCMD(cmd)
        gn.CmdWriteFlag = True
        Common.SaveOperLog(gn.GenInfo.Id, item)
    End Sub

    Friend Shared Sub Press(ByVal btn As Object, ByVal d As Integer)
        Dim c As Control = DirectCast(btn, Control)
        c.Bounds = Rectangle.Inflate(c.Bounds, d, d)
    End Sub

    ''' <summary>
    ''' Captions get the Chinese font, the panel titles (docked at the top) the larger one. Values
    ''' get the English font in ShowTexts.
    ''' </summary>
    Friend Shared Sub SetFonts(ByVal parent As Control)
        For Each c As Control In parent.Controls
            If TypeOf c Is Label Then c.Font = If(c.Dock = DockStyle.Top, MyFont.FontCN16, MyFont.FontCN14)
            SetFonts(c)
        Next
    End Sub

    ''' <summary>
    ''' Shows the values, which already carry their units, in the labels of the same position.
    ''' </summary>
    Friend Shared Sub ShowTexts(ByVal lbls As Label(), ByVal ParamArray values As String())
        For i As Integer = 0 To lbls.Length - 1
            lbls(i).Text = values(i)
            lbls(i).Font = MyFont.FontEN14
        Next
    End Sub

    Private Shared LedOnImage As Bitmap

    ''' <summary>
    ''' There is no lit LED image among the resources, so a lit LED is a green dot drawn once at the
    ''' LEDs' 8 px size; an unlit one gets the led_unlight image back. Nothing changes while the state
    ''' stays the same.
    ''' </summary>
    Friend Shared Sub SetLed(ByVal led As PictureBox, ByVal isOn As Boolean)
        If LedOnImage Is Nothing Then
            LedOnImage = New Bitmap(8, 8)
            Using g As Graphics = Graphics.FromImage(LedOnImage)
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                g.FillEllipse(Brushes.Lime, 0, 0, 7, 7)
            End Using
        End If
        If isOn = (led.Image Is LedOnImage) Then Exit Sub
        led.Image = If(isOn, LedOnImage, My.Resources.led_unlight)
    End Sub

    Friend Shared Sub SetBreaker(ByVal picOpen As PictureBox, ByVal picClose As PictureBox, ByVal led As PictureBox, ByVal closed As Boolean)
        picOpen.Visible = Not closed
        picClose.Visible = closed
        SetLed(led, closed)
    End Sub

    ''' <summary>
    ''' One FAlarmLbl per alarm of the set, or one 无报警 line. The list is rebuilt only when its text
    ''' changed since the last call (lastText).
    ''' </summary>
    Friend Shared Sub ShowAlarms(ByVal gn As Gen, ByVal flp As FlowLayoutPanel, ByVal picAlarm As PictureBox, ByRef lastText As String)
        Dim alarms As New List(Of String)
        For Each AlarmType As EnumAlarmType In gn.AlarmDic.Keys
            ' The communication task may change a list while it is copied; the next tick retries.
            Try
                For Each alm As String In gn.AlarmDic(AlarmType).ToArray
                    alarms.Add("[" & GetLanStr(AlarmType, AlarmType_C, AlarmType_TW, AlarmType_E) & "]" & ReplaceSensor(alm, gn))
                Next
            Catch ex As Exception
                Exit Sub
            End Try
        Next
        picAlarm.Visible = alarms.Count > 0
        If alarms.Count = 0 Then alarms.Add(GetLangStr(LangStr.无报警))
        Dim text As String = String.Join(vbLf, alarms)
        If text = lastText Then Exit Sub
        lastText = text
        flp.Controls.Clear()
        For Each a As String In alarms
            Dim Fa As New FAlarmLbl
            Fa.lbl.Text = a
            flp.Controls.Add(Fa)
        Next
    End Sub

End Class
