''' <summary>
''' Shows one UCGen panel per generator, the bus active and reactive power totals, and a scrolling
''' ticker of current alarms. Timer1 drives it: each tick rebuilds the shared AlarmList from every
''' communicating generator's alarm dictionary, updates the bus totals, then moves two labels upward
''' so that alarm texts cycle through the list. Hovering over the ticker stops the timer, and
''' leaving it restarts the timer. Clicking a label opens the generator held in that label's Tag.
''' Load builds the panels and starts the timer, so the ticker only runs after Load.
''' </summary>
Public Class UCHome

    ''' <summary>
    ''' True after lblAlarm1 has wrapped below lblAlarm2, so lblAlarm2 is the upper label and is
    ''' placed moveHeight above lblAlarm1.
    ''' </summary>
    Private alarm2Leads As Boolean
    ''' <summary>
    ''' Vertical gap in pixels between the two ticker labels.
    ''' </summary>
    Private ReadOnly moveHeight As Integer = 35
    ''' <summary>
    ''' Next AlarmList position to show. It persists across ticks while the list is rebuilt, so it
    ''' is wrapped to 0 before each use.
    ''' </summary>
    Private index As Integer = 0
    ''' <summary>
    ''' Ticks since PictureBox1's visibility last flipped.
    ''' </summary>
    Private count As Integer
    ''' <summary>
    ''' True while no alarms are on screen. The first tick with alarms lays out and fills both
    ''' labels, then clears it.
    ''' </summary>
    Private firstFlag As Boolean = True
    Private flpFlag As Boolean = False

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' With no generators, the labels and totals keep their previous contents.
        If GenList.Count = 0 Then Exit Sub
        oldAlarmArr = AlarmList.ToArray
        AlarmList.Clear()
        Dim sumkW As Double = 0
        Dim sumkvar As Double = 0
        Dim flagFind As Boolean = False
        For Each GN As Gen In GenList
            ' Only the first communicating generator that is neither 普通机组 type nor HGM6510 adds
            ' its multi-unit totals, once, through flagFind. Every communicating HGM6510 adds its
            ' own totals. Example: two such multi-units reporting 300 kW each plus one HGM6510 at
            ' 100 kW gives 400 kW.
            If (flagFind = False) AndAlso (GetGenType(GN.GenInfo.ModType) <> EnumGenType.普通机组) AndAlso (GN.GenInfo.ModType <> EnumModType.HGM6510) AndAlso (GN.ComStatus = True) Then
                sumkW += Val(GN.DisplayData.多机组总有功功率)
                sumkvar += Val(GN.DisplayData.多机组总无功功率)
                flagFind = True
            End If
            If GN.ComStatus = True Then
                If GN.GenInfo.ModType = EnumModType.HGM6510 Then
                    sumkW += Val(GN.DisplayData.总有功功率)
                    sumkvar += Val(GN.DisplayData.总无功功率)
                End If
                For Each AlarmType As EnumAlarmType In GN.AlarmDic.Keys
                    If GN.AlarmDic(AlarmType).Count > 0 Then
                        Try
                            ' Iterates a copied array rather than the dictionary's collection. If
                            ' an exception occurs, entries added before it are kept and the rest
                            ' of this alarm type is skipped.
                            Dim AlarmArr As String() = GN.AlarmDic(AlarmType).ToList.ToArray
                            For Each alm As String In AlarmArr
                                Dim tmp As alarmData
                                tmp.gn = GN
                                ' Swaps the generic programmable-sensor name for the generator's
                                ' configured sensor name when one is set. Every entry has the form
                                ' "[type]Name - text".
                                If alm.Contains(GetLangStr(LangStr.可编程传感器1)) And GN.GenInfo.Sensor1.Trim.Length > 0 Then
                                    tmp.alarmStr = "[" & GetLanStr(AlarmType, AlarmType_C, AlarmType_TW, AlarmType_E) & "]" & GN.GenInfo.Name & " - " & alm.Replace(GetLangStr(LangStr.可编程传感器1), GN.GenInfo.Sensor1)
                                ElseIf alm.Contains(GetLangStr(LangStr.可编程传感器2)) And GN.GenInfo.Sensor2.Trim.Length > 0 Then
                                    tmp.alarmStr = "[" & GetLanStr(AlarmType, AlarmType_C, AlarmType_TW, AlarmType_E) & "]" & GN.GenInfo.Name & " - " & alm.Replace(GetLangStr(LangStr.可编程传感器2), GN.GenInfo.Sensor2)
                                Else
                                    tmp.alarmStr = "[" & GetLanStr(AlarmType, AlarmType_C, AlarmType_TW, AlarmType_E) & "]" & GN.GenInfo.Name & " - " & alm
                                End If
                                AlarmList.Add(tmp)
                            Next
                        Catch ex As Exception
                            Debug.Print("Error")
                        End Try
                    End If
                Next
            End If
        Next

        lblBuskW.Text = sumkW & "kW"
        lblBuskvar.Text = sumkvar & "kvar"
        ' Resetting firstFlag makes the next non-empty list re-lay out both labels from scratch.
        If AlarmList.Count = 0 Then
            AlarmPlayFlag = False
            lblAlarm1.Visible = False
            lblAlarm2.Visible = False
            PictureBox1.Visible = False
            firstFlag = True
        Else
            ' With a single alarm, index wraps, so both labels show the same entry.
            If firstFlag = True Then
                firstFlag = False
                lblAlarm2.Left = lblAlarm1.Left
                lblAlarm2.Top = lblAlarm1.Top + moveHeight

                ' The list may have shrunk since the last tick, leaving index past its end.
                If index >= AlarmList.Count Then
                    index = 0
                End If
                lblAlarm1.Text = AlarmList(index).alarmStr
                lblAlarm1.Tag = AlarmList(index).gn
                index += 1
                If index >= AlarmList.Count Then
                    index = 0
                End If
                lblAlarm2.Text = AlarmList(index).alarmStr
                lblAlarm2.Tag = AlarmList(index).gn
                index += 1

                lblAlarm1.Visible = True
                lblAlarm2.Visible = True
                PictureBox1.Visible = True
            End If

            ' Both labels move up 4 px per tick. alarm2Leads records which label leads, so the
            ' trailing one stays 35 px behind.
            lblAlarm1.Top = lblAlarm1.Top - 4
            If alarm2Leads Then
                lblAlarm2.Top = lblAlarm1.Top - moveHeight
            Else
                lblAlarm2.Top = lblAlarm1.Top + moveHeight
            End If
            ' Once lblAlarm1 has fully left the top, it takes the next alarm and goes moveHeight
            ' below lblAlarm2. Example with a 30 px label: lblAlarm1 at -32 and lblAlarm2 at 3
            ' gives lblAlarm1 a Top of 38, and lblAlarm2 now leads.
            If lblAlarm1.Top < -lblAlarm1.Height Then
                If index >= AlarmList.Count Then
                    index = 0
                End If
                lblAlarm1.Text = AlarmList(index).alarmStr
                lblAlarm1.Tag = AlarmList(index).gn
                index += 1
                lblAlarm1.Top = lblAlarm2.Top + moveHeight
                alarm2Leads = True
            End If
            ' lblAlarm2's Top is not set here. Clearing alarm2Leads makes the next tick place it
            ' moveHeight below lblAlarm1.
            If lblAlarm2.Top < -lblAlarm2.Height Then
                If index >= AlarmList.Count Then
                    index = 0
                End If
                lblAlarm2.Text = AlarmList(index).alarmStr
                lblAlarm2.Tag = AlarmList(index).gn
                index += 1
                alarm2Leads = False
            End If

            count += 1
            ' PictureBox1 blinks, flipping its visibility every second tick.
            If count >= 2 Then
                count = 0
                If PictureBox1.Visible Then
                    PictureBox1.Visible = False
                Else
                    PictureBox1.Visible = True
                End If
            End If
        End If
    End Sub

    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        pnlMain.Controls.Add(pnlTop)
        ' pnlTop is moved into pnlMain, kept above its other children at the top edge, and starts
        ' hidden.
        pnlTop.BringToFront()
        pnlTop.Top = 0
        pnlTop.Visible = False
    End Sub

    Private Sub Linguister()
        ' Applies language-specific captions, so it runs before the fonts are assigned in Load.
        Label1.Text = GetLangStr(LangStr.请添加机组)
        lblTitlekW.Text = GetLangStr(LangStr.母排总有功功率)
        lblTitlekvar.Text = GetLangStr(LangStr.母排总无功功率)
    End Sub

    Private Sub UCHome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        LoadFont()
        lblAlarm1.Font = MyFont.FontCN16
        lblAlarm2.Font = MyFont.FontCN16

        lblTitlekW.Font = MyFont.FontCN14
        lblTitlekvar.Font = MyFont.FontCN14
        Label1.Font = MyFont.FontCN16

        lblBuskW.Font = MyFont.FontEN14
        lblBuskvar.Font = MyFont.FontEN14
        ' This local shadows the count field and only numbers panels, so the last generator's
        ' panel gets FLastGen.
        Dim count As Integer
        For Each Gen As Gen In GenList
            count += 1
            Dim UCGen As New UCGen
            UCGen.Gen = Gen
            If count = GenList.Count Then
                UCGen.FLastGen = True
            End If
            UCGen.lblGenName.Text = Gen.GenInfo.Name
            UCGen.Width = Gen.GenInfo.DisplayWidth
            flpMain.Controls.Add(UCGen)
            ' Each panel is set 20 px shorter than flpMain, the same rule flpMain_Resize applies.
            UCGen.Height = flpMain.Height - 20
        Next

        ' Runs after all panels are added, so the layout sees every panel.
        Common.SetUCGenDisplay(pnlTop, flpMain, pnlMain)

        lblAlarm1.Text = ""
        lblAlarm2.Text = ""
        Timer1.Start()

        If GenList.Count = 0 Then
            Label1.Visible = True
        Else
            Label1.Visible = False
        End If
        flpMain.Focus()
    End Sub

    Private Sub lblAlarm1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAlarm1.MouseEnter, PictureBox1.MouseEnter, lblAlarm2.MouseEnter
        ' Pausing lets the user click a label before it scrolls away. Both labels and the picture
        ' share these handlers.
        Timer1.Stop()
    End Sub

    Private Sub lblAlarm1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAlarm1.MouseLeave, PictureBox1.MouseLeave, lblAlarm2.MouseLeave
        Timer1.Start()
    End Sub

    Private Sub flpMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles flpMain.Resize
        ' pnlMain_Resize clears flpFlag, so the Resize events raised by its own height nudge skip
        ' this layout work.
        If flpFlag Then
            Common.SetUCGenDisplay(pnlTop, flpMain, pnlMain)
            For Each c As Control In flpMain.Controls
                c.Height = flpMain.Height - 20
            Next
        End If
    End Sub

    Private Sub pnlMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlMain.Resize
        flpFlag = False
        ' Growing by 1 px and shrinking back leaves the height unchanged while raising flpMain's
        ' Resize event twice.
        flpMain.Height = flpMain.Height + 1
        flpMain.Height = flpMain.Height - 1
        flpFlag = True
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' ORs one extra extended-style bit into the base parameters, keeping every style the
            ' base class set.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property

    Private Sub lblAlarm1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAlarm1.Click
        ' A False result from SetBtnSelected cancels navigation. The Tag holds the Gen that
        ' Timer1_Tick stored with the text.
        If Not (FrmMain.SetBtnSelected(Nothing)) Then Exit Sub
        DirectCast(lblAlarm1.Tag, Gen).gotoMoreInfo()
    End Sub

    Private Sub lblAlarm2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAlarm2.Click
        If Not (FrmMain.SetBtnSelected(Nothing)) Then Exit Sub
        DirectCast(lblAlarm2.Tag, Gen).gotoMoreInfo()
    End Sub

    Private Sub UCHome_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If SysPara.autosize = EnumYesOrNo.是 Then
            If (flpMain.Controls.Count > 0) And (GenList.Count > 0) Then
                ' Splits the control's width evenly across generators, with a floor of 150 px.
                ' Example: 900 / 4 gives 225, while 400 / 4 gives 100, which is raised to 150.
                ' Each control in flpMain is cast to UCGen.
                Dim width As Integer = CInt(Me.Width / GenList.Count)
                If width < 150 Then
                    width = 150
                End If
                For Each uc As UCGen In flpMain.Controls
                    uc.Width = width
                Next
            End If

        End If
    End Sub

    Private Sub flpMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles flpMain.MouseEnter
        ' Gives flpMain focus whenever the pointer enters it, as Load also does.
        flpMain.Focus()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Toggles alarm playback only when the alarm setting is enabled. Timer1_Tick forces the
        ' flag off whenever the alarm list is empty.
        If SysPara.alarm = EnumYesOrNo.是 Then
            If AlarmPlayFlag = True Then
                AlarmPlayFlag = False
            Else
                AlarmPlayFlag = True
            End If
        End If
    End Sub
End Class
