''' <summary>
''' The more-info page of an HGM9560 (mains and bus). The helpers shared with UCMoreInfo_1 (fonts,
''' values, LEDs, alarm list, remote commands) are the Friend Shared members of UCMoreInfo_1.
''' </summary>
Partial Public Class UCMoreInfo_2
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Must be assigned before the control loads: Timer1 starts in the Load handler and every tick
    ''' reads LGen without a check, so if it is Nothing each tick raises a NullReferenceException.
    ''' </summary>
    Public LGen As Gen
    ''' <summary>
    ''' In this class it is used only as the last argument to UCMoreInfo_1.ShowAlarms on each tick,
    ''' and as a field it keeps its value from one tick to the next.
    ''' </summary>
    Private AlarmText As String

    Public Sub New()
        ' The designer file has no DesignerGenerated attribute, so no constructor calls this for us.
        InitializeComponent()
        ' The 其他 column takes the width the page gains beyond its design size, so its values show.
        Panel8.Anchor = Panel8.Anchor Or AnchorStyles.Right
    End Sub

    ''' <summary>
    ''' Sets each caption from GetLangStr once. Only the Load handler calls it here, so the captions
    ''' follow the language in effect when the page loads. Caption labels and value labels are
    ''' separate controls, and Timer1_Tick fills the value labels.
    ''' </summary>
    Private Sub Linguister()
        Me.lblVoltStr.Text = GetLangStr(LangStr.线电压)
        Me.lblCurStr.Text = GetLangStr(LangStr.电流)
        Me.lblHzStr.Text = GetLangStr(LangStr.频率)
        Me.lblPriorityStr.Text = GetLangStr(LangStr.优先级)
        Me.lblDCStr.Text = GetLangStr(LangStr.电池电压)
        Me.Label28.Text = GetLangStr(LangStr.总视在功率)
        Me.Label30.Text = GetLangStr(LangStr.平均功率因数)
        Me.lblMain.Text = GetLangStr(LangStr.市电)
        Me.lblLoad.Text = GetLangStr(LangStr.负载)

        Me.Label4.Text = GetLangStr(LangStr.差值)
        Me.Label5.Text = GetLangStr(LangStr.电压差)
        Me.Label7.Text = GetLangStr(LangStr.频率差)
        Me.Label9.Text = GetLangStr(LangStr.相位差)

        Me.Label19.Text = GetLangStr(LangStr.母排)
        Me.Label27.Text = GetLangStr(LangStr.线电压)
        Me.Label25.Text = GetLangStr(LangStr.相电压)
        Me.Label23.Text = GetLangStr(LangStr.相序)
        Me.Label21.Text = GetLangStr(LangStr.频率)
        Me.Label2.Text = GetLangStr(LangStr.当前有功百分比)
        Me.Label12.Text = GetLangStr(LangStr.目标有功百分比)
        Me.Label15.Text = GetLangStr(LangStr.当前无功百分比)
        Me.Label16.Text = GetLangStr(LangStr.目标无功百分比)

        Me.Label37.Text = GetLangStr(LangStr.市电)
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

        ' Captions of the alarm list and the remote-control keys. Each key caption uses the same
        ' LangStr entry that DoCmd passes to UCMoreInfo_1.SendCmd for that key, so the label and
        ' the sent command name always agree.
        Me.Label79.Text = GetLangStr(LangStr.报警)
        Me.Label81.Text = GetLangStr(LangStr.远程控制)
        Me.Label84.Text = GetLangStr(LangStr.母排)
        Me.Label85.Text = GetLangStr(LangStr.母排合分闸键)
        Me.Label87.Text = GetLangStr(LangStr.负载)
        Me.Label86.Text = GetLangStr(LangStr.市电合分闸键)
        Me.Label92.Text = GetLangStr(LangStr.市电)
        Me.Label88.Text = GetLangStr(LangStr.停机键)
        Me.Label89.Text = GetLangStr(LangStr.自动键)
        Me.Label90.Text = GetLangStr(LangStr.手动键)
        Me.Label1.Text = GetLangStr(LangStr.消音键)
        Me.Label91.Text = GetLangStr(LangStr.开机键)

        ' Label18 (MSC ID) has no LangStr key and keeps its designer caption.
        Me.Label83.Text = GetLangStr(LangStr.其他)
        ' In the 其他 column each caption label is numbered one above its value label, from Label97
        ' and Label96 down to Label53 and Label52, and Timer1_Tick writes the values.
        Me.Label97.Text = GetLangStr(LangStr.市电频率变化率)
        Me.Label99.Text = GetLangStr(LangStr.市电矢量漂移)
        Me.Label101.Text = GetLangStr(LangStr.市电不平衡电流)
        Me.Label103.Text = GetLangStr(LangStr.接地故障电流)
        Me.Label105.Text = GetLangStr(LangStr.市电有功百分比)
        Me.Label107.Text = GetLangStr(LangStr.市电无功百分比)
        Me.Label53.Text = GetLangStr(LangStr.HGM9510个数)
        ' The model and version captions are numbered one below their value labels, Label135,
        ' Label133 and Label131.
        Me.Label134.Text = GetLangStr(LangStr.控制器型号)
        Me.Label132.Text = GetLangStr(LangStr.软件版本号)
        Me.Label130.Text = GetLangStr(LangStr.硬件版本号)
    End Sub

    ''' <summary>
    ''' Captions are set first, then fonts, then the timer. The timer starts last so the first
    ''' refresh lands on a page whose text and fonts are already set, and from then on LGen is read
    ''' on every tick.
    ''' </summary>
    Private Sub UCMoreInfo_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        Common.LoadFont()
        UCMoreInfo_1.SetFonts(Me)
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' The bus side takes the generator fields of DisplayData (GenNormal, GenCloseStatus).
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblGenName.Text = LGen.GenInfo.Name
        piccom.Visible = Not LGen.ComStatus
        With LGen.DisplayData
            lblATSStatus.Text = .ATSStatusStr
            lblMainsStatus.Text = .MainsStatusStr
            lblSystemMode.Text = .SystemMode
            ' ShowTexts pairs labels with values by position, so each label array must list its
            ' labels in the order of the values after it, or a value shows under the wrong
            ' caption. The summary row reuses .市电UAB and .IA, which appear again in the mains
            ' grid.
            UCMoreInfo_1.ShowTexts({lblVolt, lblCur, lblHz, lblPriority, lblDC, Label29, Label51}, .市电UAB, .IA, .市电频率, .优先级, .电池电压, .总视在功率, .平均功率因数)
            UCMoreInfo_1.ShowTexts({Label6, Label8, Label10}, .电压差, .频率差, .相位差)
            ' Ten values go to ten labels. The mains grid follows the same order of members, with
            ' the 市电 members in place of the 母排 ones.
            UCMoreInfo_1.ShowTexts({Label26, Label31, Label32, Label24, Label33, Label34, Label22, Label35, Label36, Label20}, .母排UAB, .母排UBC, .母排UCA, .母排UA, .母排UB, .母排UC, .母排UA相位, .母排UB相位, .母排UC相位, .母排频率)
            UCMoreInfo_1.ShowTexts({Label3, Label11, Label13, Label14}, .当前有功百分比, .目标有功百分比, .当前无功百分比, .目标无功百分比)
            UCMoreInfo_1.ShowTexts({Label50, Label49, Label48, Label46, Label45, Label44, Label42, Label41, Label40, Label38}, .市电UAB, .市电UBC, .市电UCA, .市电UA, .市电UB, .市电UC, .市电UA相位, .市电UB相位, .市电UC相位, .市电频率)
            UCMoreInfo_1.ShowTexts({Label56, Label57, Label58, Label60, Label61, Label62, Label64, Label65, Label66}, .IA, .IB, .IC, .A相有功功率, .B相有功功率, .C相有功功率, .A相无功功率, .B相无功功率, .C相无功功率)
            UCMoreInfo_1.ShowTexts({Label68, Label69, Label70, Label72, Label73, Label74, Label78, Label80, Label82}, .A相视在功率, .B相视在功率, .C相视在功率, .A相功率因数, .B相功率因数, .C相功率因数, .累计有功电能, .累计无功电能, .累计视在电能)
            UCMoreInfo_1.ShowTexts({Label96, Label98, Label100, Label102, Label104, Label106, Label17, Label52}, .频率变化率, .矢量漂移, .不平衡电流, .接地故障电流, .市电有功百分比, .市电无功百分比, .MSCID, .HGM9510个数)
            UCMoreInfo_1.ShowTexts({Label135, Label133, Label131}, .控制器型号, .软件版本号, .硬件版本号)
            UCMoreInfo_1.SetLed(LedStopPic, .LedStop)
            UCMoreInfo_1.SetLed(LedAutoPic, .LedAuto)
            UCMoreInfo_1.SetLed(LedManualPic, .LedManual)
            UCMoreInfo_1.SetLed(LedAlarmMutePic, .LedAlarmMute)
            UCMoreInfo_1.SetLed(LedBusPic, .GenNormal)
            UCMoreInfo_1.SetLed(LedMainPic, .MainNormal)
            UCMoreInfo_1.SetBreaker(picATSBus, picATSBusClose, ledBusATS, .GenCloseStatus)
            UCMoreInfo_1.SetBreaker(picATSMain, picATSMainClose, LedATSPic, .MainCloseStatus)
        End With
        ' This relies on Common.DrawCricle giving picCricle a new Image. The previous image is
        ' held here and disposed only after the new one is in place, so the box never holds a
        ' disposed image, and no bitmap per tick is left to the garbage collector.
        Dim oldImage As Image = picCricle.Image
        Common.DrawCricle(picCricle, LGen)
        If oldImage IsNot Nothing Then oldImage.Dispose()
        UCMoreInfo_1.ShowAlarms(LGen, flpAlarm, picAlarm, AlarmText)
    End Sub

    ''' <summary>
    ''' All seven command controls share this handler, PictureBox4 included. When
    ''' UCMoreInfo_1.ConfirmCmd returns False nothing is sent.
    ''' </summary>
    Private Sub btnCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click, btnAuto.Click, btnManual.Click, PictureBox4.Click, btnStart.Click, btnClose.Click, btnOpen.Click
        If UCMoreInfo_1.ConfirmCmd() Then DoCmd(sender)
    End Sub

    ''' <summary>
    ''' The part of a button click after the role check and the confirmation. The two toggle keys
    ''' send 合闸 (母排合分闸键) and 分闸 (市电合分闸键), as the 普通机组 keys on UCMoreInfo_1 do.
    ''' </summary>
    Private Sub DoCmd(ByVal btn As Object)
        ' Select Case True with Is compares references, so the first case whose control is the
        ' sender runs, and a sender that is none of the seven sends nothing.
        Select Case True
            Case btn Is btnStop : UCMoreInfo_1.SendCmd(LGen, EnumWriteCMD.停机, GetLangStr(LangStr.停机键))
            Case btn Is btnAuto : UCMoreInfo_1.SendCmd(LGen, EnumWriteCMD.自动, GetLangStr(LangStr.自动键))
            Case btn Is btnManual : UCMoreInfo_1.SendCmd(LGen, EnumWriteCMD.手动, GetLangStr(LangStr.手动键))
            Case btn Is PictureBox4 : UCMoreInfo_1.SendCmd(LGen, EnumWriteCMD.静音, GetLangStr(LangStr.消音键))
            Case btn Is btnStart : UCMoreInfo_1.SendCmd(LGen, EnumWriteCMD.开机, GetLangStr(LangStr.开机键))
            Case btn Is btnClose : UCMoreInfo_1.SendCmd(LGen, EnumWriteCMD.合闸, GetLangStr(LangStr.母排合分闸键))
            Case btn Is btnOpen : UCMoreInfo_1.SendCmd(LGen, EnumWriteCMD.分闸, GetLangStr(LangStr.市电合分闸键))
        End Select
    End Sub

    ''' <summary>
    ''' Entering and releasing call Press with 1, and leaving and pressing call it with -1, so the
    ''' calls balance. Enter, down, up, leave gives +1, -1, +1, -1, a net 0, and a press inside the
    ''' control returns to the hover state on release.
    ''' </summary>
    Private Sub btnCmd_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.MouseEnter, btnAuto.MouseEnter, btnManual.MouseEnter, PictureBox4.MouseEnter, btnStart.MouseEnter, btnClose.MouseEnter, btnOpen.MouseEnter,
            btnStop.MouseUp, btnAuto.MouseUp, btnManual.MouseUp, PictureBox4.MouseUp, btnStart.MouseUp, btnClose.MouseUp, btnOpen.MouseUp
        UCMoreInfo_1.Press(sender, 1)
    End Sub

    Private Sub btnCmd_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.MouseLeave, btnAuto.MouseLeave, btnManual.MouseLeave, PictureBox4.MouseLeave, btnStart.MouseLeave, btnClose.MouseLeave, btnOpen.MouseLeave,
            btnStop.MouseDown, btnAuto.MouseDown, btnManual.MouseDown, PictureBox4.MouseDown, btnStart.MouseDown, btnClose.MouseDown, btnOpen.MouseDown
        UCMoreInfo_1.Press(sender, -1)
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' &H2000000 is WS_EX_COMPOSITED, which makes Windows paint the control and its
            ' children in one double-buffered pass, so rewriting many labels each tick does not
            ' flicker.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property
End Class
