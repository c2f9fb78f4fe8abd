Partial Public Class UCMoreInfo_1
    Inherits System.Windows.Forms.UserControl
    Public LGen As Gen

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

End Class
