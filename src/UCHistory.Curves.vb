' Loads the stored history records for the selected generator within a time window on one day. It
' decodes each record's alarm and history byte blobs into display values and plots up to eight
' curves on a TeeChart control. A search fills three parallel per-record lists: value rows, time
' labels and alarm text. ChangeItem, the combo and checkbox handlers and the mouse-down handler
' then read those lists by the same record index, which is also the X value of every point. The
' bottom axis shows a 100-point window, and a scroll bar, shown only when there are more than 100
' records, moves that window in step with chart scrolling.
Imports System.Math
Imports System.Collections.Concurrent
Imports TeeChart
Imports System.Web
Partial Public Class UCHistory
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Eight curve slots, indexed 0 to 7. Slot 0 is drawn point by point with time labels against
    ''' the left axis, and slots 1 to 7 are drawn with AddArray against arrX. Each slot supplies the
    ''' Series, DataList, CbBox, ChkBox, NumMin and NumMax used here.
    ''' </summary>
    Private Cures(7) As _CureItem
    ''' <summary>
    ''' The up-down handlers do nothing while this is False, so axis ranges are not applied from
    ''' those controls until it is set.
    ''' </summary>
    Private isLoad As Boolean

    ''' <summary>
    ''' One 45-element row per record, built by GetHisdata. A curve's CbBox.SelectedIndex picks the
    ''' column it plots.
    ''' </summary>
    Private listTmpData As New List(Of Double())
    ''' <summary>
    ''' One time label per record. Its Count is the record count that the chart, scroll and click
    ''' code all rely on.
    ''' </summary>
    Private listDataX As New List(Of String)
    ''' <summary>
    ''' Alarm text per record, kept at the same index as listTmpData and listDataX. A record with no
    ''' alarms gets an empty string.
    ''' </summary>
    Private ListAlarmStr As New List(Of String)
    ''' <summary>
    ''' X values 0 to n-1, shared by every AddArray call. They are rebuilt on each search with a
    ''' non-empty result.
    ''' </summary>
    Private arrX() As Integer
    ''' <summary>
    ''' While True, every ComboBox handler returns at once, skipping the title change and redraw.
    ''' </summary>
    Private cboGenIndexChange As Boolean
    Private hfFlag As Boolean
    Private StepLen As Integer

    ''' <summary>
    ''' The window takes its date from DateTimePicker1 and its start and end times from
    ''' DateTimePicker2 and DateTimePicker3. Both ends are inclusive after conversion by
    ''' GetTimeSpan, so an end time before the start time yields no rows.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If GenList.Count = 0 Then Exit Sub
        Dim BeginDate As New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day, DateTimePicker2.Value.Hour, DateTimePicker2.Value.Minute, DateTimePicker2.Value.Second)
        Dim EndDate As New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day, DateTimePicker3.Value.Hour, DateTimePicker3.Value.Minute, DateTimePicker3.Value.Second)
        Dim begintimespan As ULong = ModToolFun.GetTimeSpan(BeginDate)
        Dim endtimespan As ULong = ModToolFun.GetTimeSpan(EndDate)
        Dim tmpgen As Gen = GenList(cbogen.SelectedIndex)
        ' Ordering by id ascending makes a record's position in the lists, and therefore its X
        ' value, follow row id order.
        Dim strSql As String = "select * from thisdata  where genid=" & tmpgen.GenInfo.Id & " and addtime >=" & begintimespan & " and addtime <=" & endtimespan & " order by id ASC"
        Dim tb As DataTable = SQLiteHelper.ExecuteQuery(strSql)
        ' The chart is cleared before the result is checked, so a Nothing result leaves the chart
        ' empty.
        ClearCureLine()
        If tb Is Nothing Then Exit Sub
        ' With zero rows the lists are emptied, so ChangeItem and the mouse-down handler do
        ' nothing until the next successful search.
        If tb.Rows.Count = 0 Then
            lblTip.Text = ModToolFun.GetLangStr(ModPara.LangStr.无记录)
            listTmpData.Clear()
            listDataX.Clear()
            ListAlarmStr.Clear()
            HScrollBar1.Visible = False
        Else
            lblTip.Text = ModToolFun.GetLangStr(ModPara.LangStr.共查到) & tb.Rows.Count & ModToolFun.GetLangStr(ModPara.LangStr.条)
            listTmpData.Clear()
            listDataX.Clear()
            ListAlarmStr.Clear()
            For Each dr As DataRow In tb.Rows
                Dim DpyData As New Gen._DisplayData
                ' Each record gets a fresh dictionary holding an empty list under each of eight
                ' alarm types. SetBitData and SetDisplayData fill these lists, and the text below
                ' is built from them.
                Dim DicAlarm As New ConcurrentDictionary(Of EnumClass.EnumAlarmType, List(Of String))
                DicAlarm.TryAdd(EnumClass.EnumAlarmType.停机报警, New List(Of String))
                DicAlarm.TryAdd(EnumClass.EnumAlarmType.跳闸停机报警, New List(Of String))
                DicAlarm.TryAdd(EnumClass.EnumAlarmType.跳闸报警, New List(Of String))
                DicAlarm.TryAdd(EnumClass.EnumAlarmType.安全跳闸停机报警, New List(Of String))
                DicAlarm.TryAdd(EnumClass.EnumAlarmType.安全跳闸报警, New List(Of String))
                DicAlarm.TryAdd(EnumClass.EnumAlarmType.警告, New List(Of String))
                DicAlarm.TryAdd(EnumClass.EnumAlarmType.闭锁, New List(Of String))
                DicAlarm.TryAdd(EnumClass.EnumAlarmType.指示, New List(Of String))
                Dim stridx As Integer = 0
                Dim bAlarm() As Byte = dr.Item("alarmdata")

                ' For HGM6510, alarmdata is read as big-endian 16-bit words. For example, bytes
                ' &H12, &H34 become &H1234 = 4660, and a 4-byte blob gives two words.
                If tmpgen.GenInfo.ModType = EnumClass.EnumModType.HGM6510 Then
                    Dim u16Alarm(bAlarm.Length / 2 - 1) As UInt16
                    For i As Integer = 0 To bAlarm.Length - 1 Step 2
                        u16Alarm(stridx) = bAlarm(i) * &H100 + bAlarm(i + 1)
                        stridx = stridx + 1
                    Next
                    tmpgen.SetBitData(u16Alarm, DpyData, DicAlarm)
                End If

                ' HGM8140 and every type from HGM9510 through HGM9560 by enum value widen each
                ' alarm byte to its own UInt16 without pairing. Any other type leaves its alarm
                ' bytes undecoded.
                Select Case tmpgen.GenInfo.ModType
                    Case EnumClass.EnumModType.HGM8140, EnumClass.EnumModType.HGM9510 To EnumClass.EnumModType.HGM9560
                        Dim u16Alarm(bAlarm.Length - 1) As UInt16
                        For i As Integer = 0 To bAlarm.Length - 1
                            u16Alarm(i) = bAlarm(i)
                        Next
                        tmpgen.SetBitData(u16Alarm, DpyData, DicAlarm)
                End Select

                ' hisdata is paired big-endian for every type. For example, 6 bytes give 3 words
                ' in order.
                Dim bData() As Byte = dr.Item("hisdata")
                Dim u16Data(bData.Length / 2 - 1) As UInt16
                stridx = 0

                For i As Integer = 0 To bData.Length - 1 Step 2
                    u16Data(stridx) = bData(i) * &H100 + bData(i + 1)
                    stridx = stridx + 1
                Next
                tmpgen.SetDisplayData(u16Data, DpyData, DicAlarm)

                ' Types that have entries are joined with "/", each followed by its alarms
                ' prefixed with "/" and five spaces. For example, type A with alarms x and y gives
                ' "A/     x/     y". The type name's language comes from GetLanStr.
                Dim strAlarm As String = ""
                Dim Empty As String = "     "
                For Each Alarmtype As EnumClass.EnumAlarmType In DicAlarm.Keys
                    If DicAlarm(Alarmtype).Count > 0 Then
                        If strAlarm = "" Then
                            strAlarm = Common.GetLanStr(Alarmtype, ModPara.AlarmType_C, ModPara.AlarmType_TW, ModPara.AlarmType_E)
                        Else
                            strAlarm = strAlarm & "/" & Common.GetLanStr(Alarmtype, ModPara.AlarmType_C, ModPara.AlarmType_TW, ModPara.AlarmType_E)
                        End If
                        Dim arrA() As String = DicAlarm(Alarmtype).ToArray
                        For Each sAlarm As String In arrA
                            strAlarm = strAlarm & "/" & Empty & sAlarm
                        Next
                    End If
                Next
                ' This is added even when empty, so ListAlarmStr stays index-aligned with the
                ' value and label lists.
                ListAlarmStr.Add(strAlarm)

                Dim res As Double() = GetHisdata(DpyData)
                listTmpData.Add(res)
                ' addtime is converted back to a DateTime and formatted with "T", the current
                ' culture's long time pattern. The result is only a label, because X positions
                ' come from the record index.
                listDataX.Add(ModToolFun.TimeSpanToDateTime(dr.Item("addtime")).ToString("T"))
            Next
            ' arrX gets one slot per record and is filled with 0 to n-1 in the loop below.
            ReDim arrX(listDataX.Count - 1)
            For i As Integer = 0 To listDataX.Count - 1
                ' Curve 0 is added point by point so each point carries its time label. The value
                ' is the column chosen by that curve's combo.
                Cures(0).Series.AddXY(i, listTmpData(i)(Cures(0).CbBox.SelectedIndex), listDataX(i))
                Cures(0).DataList.Add(listTmpData(i)(Cures(0).CbBox.SelectedIndex))
                arrX(i) = i
            Next
            ' Only checked curves are filled here. An unchecked curve stays empty until its
            ' checkbox or combo triggers ChangeItem.
            For j = 1 To 7
                If Cures(j).ChkBox.Checked Then
                    For i As Integer = 0 To listDataX.Count - 1
                        Cures(j).DataList.Add(listTmpData(i)(Cures(j).CbBox.SelectedIndex))
                    Next
                    Cures(j).Series.AddArray(arrX.Length, Cures(j).DataList.ToArray, arrX)
                End If
            Next
            ' The scroll bar's Maximum is the record count minus the 100-point window set in
            ' ClearCureLine. For example, 250 records give Maximum 150, and Value 0 aligns it with
            ' the reset axis starting at 0.
            If listDataX.Count > 100 Then
                HScrollBar1.Maximum = listDataX.Count - 100
                HScrollBar1.Visible = True
                HScrollBar1.Value = 0
            Else
                HScrollBar1.Visible = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Empties the data list and series of all eight curves, then undoes any zoom. The 0 to 100
    ''' bottom window is set after the undo so that it is the range left in force.
    ''' </summary>
    Private Sub ClearCureLine()
        Cures(0).DataList.Clear()
        Cures(0).Series.DeleteRange(0, Cures(0).Series.Count)
        For j = 1 To 7
            Cures(j).DataList.Clear()
            Cures(j).Series.DeleteRange(0, Cures(j).Series.Count)
        Next
        AxTChart1.Zoom.Undo()
        AxTChart1.Axis.Bottom.SetMinMax(0, 100)
    End Sub

    ''' <summary>
    ''' Shifts the bottom axis by the change in scroll position. For example, a move from 10 to 25
    ''' scrolls the axis by 15 points.
    ''' </summary>
    Private Sub HScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        AxTChart1.Axis.Bottom.Scroll(e.NewValue - e.OldValue, False)
    End Sub

    ''' <summary>
    ''' Flattens one record's display values into a fixed 45-column row. A curve's combo
    ''' SelectedIndex is used directly as the column number, so this layout and the combo item order
    ''' must stay in step.
    ''' </summary>
    Private Function GetHisdata(DpyData As Gen._DisplayData) As Double()
        Dim arr(44) As Double
        Dim tmpGen As Gen = GenList(cbogen.SelectedIndex)
        Dim type As EnumClass.EnumGenType = Common.GetGenType(tmpGen.GenInfo.ModType)
        ' Columns 0 to 9 take the 市电 fields when GetGenType returns HGM9560, and the 发电 fields
        ' otherwise. Columns 10 to 44 are the same for every type.
        If type = EnumClass.EnumGenType.HGM9560 Then '市电
            ' Val parses the leading numeric part of each value and yields 0 when there is none,
            ' so an unparsable field plots as 0.
            arr(0) = Val(DpyData.市电UAB)
            arr(1) = Val(DpyData.市电UBC)
            arr(2) = Val(DpyData.市电UCA)
            arr(3) = Val(DpyData.市电UA)
            arr(4) = Val(DpyData.市电UB)
            arr(5) = Val(DpyData.市电UC)
            arr(6) = Val(DpyData.市电UA相位)
            arr(7) = Val(DpyData.市电UB相位)
            arr(8) = Val(DpyData.市电UC相位)
            arr(9) = Val(DpyData.市电频率)
        Else
            arr(0) = Val(DpyData.发电UAB)
            arr(1) = Val(DpyData.发电UBC)
            arr(2) = Val(DpyData.发电UCA)
            arr(3) = Val(DpyData.发电UA)
            arr(4) = Val(DpyData.发电UB)
            arr(5) = Val(DpyData.发电UC)
            arr(6) = Val(DpyData.发电UA相位)
            arr(7) = Val(DpyData.发电UB相位)
            arr(8) = Val(DpyData.发电UC相位)
            arr(9) = Val(DpyData.发电频率)
        End If
        arr(10) = Val(DpyData.IA)
        arr(11) = Val(DpyData.IB)
        arr(12) = Val(DpyData.IC)
        arr(13) = Val(DpyData.转速)
        arr(14) = Val(DpyData.温度)
        arr(15) = Val(DpyData.机油压力)
        arr(16) = Val(DpyData.燃油位)
        arr(17) = Val(DpyData.可编程传感器1)
        arr(18) = Val(DpyData.可编程传感器2)
        arr(19) = Val(DpyData.电池电压)
        arr(20) = Val(DpyData.母排UAB)
        arr(21) = Val(DpyData.母排UBC)
        arr(22) = Val(DpyData.母排UCA)
        arr(23) = Val(DpyData.母排UA)
        arr(24) = Val(DpyData.母排UB)
        arr(25) = Val(DpyData.母排UC)
        arr(26) = Val(DpyData.母排UA相位)
        arr(27) = Val(DpyData.母排UB相位)
        arr(28) = Val(DpyData.母排UC相位)
        arr(29) = Val(DpyData.母排频率)
        arr(30) = Val(DpyData.A相有功功率)
        arr(31) = Val(DpyData.B相有功功率)
        arr(32) = Val(DpyData.C相有功功率)
        arr(33) = Val(DpyData.A相无功功率)
        arr(34) = Val(DpyData.B相无功功率)
        arr(35) = Val(DpyData.C相无功功率)
        arr(36) = Val(DpyData.A相视在功率)
        arr(37) = Val(DpyData.B相视在功率)
        arr(38) = Val(DpyData.C相视在功率)
        arr(39) = Val(DpyData.A相功率因数)
        arr(40) = Val(DpyData.B相功率因数)
        arr(41) = Val(DpyData.C相功率因数)
        arr(42) = Val(DpyData.总有功功率)
        arr(43) = Val(DpyData.总无功功率)
        arr(44) = Val(DpyData.总视在功率)
        Return arr
    End Function


    ''' <summary>
    ''' Each checked curve i is made active, and its custom axis i is placed at -5 percent times its
    ''' rank among the checked curves, so the axes stack leftward. For example, with only chk_2 and
    ''' chk_5 checked, axis 2 sits at -5 and axis 5 at -10. Unchecked series are made inactive.
    ''' </summary>
    Private Sub AdjustAxisLeft()
        Dim val As Integer = -5
        Dim totalcnt As Integer = 0

        If chk_1.Checked Then
            totalcnt = totalcnt + 1
            AxTChart1.Axis.Custom(1).PositionPercent = val * totalcnt
            AxTChart1.Series(1).Active = True
        Else
            AxTChart1.Series(1).Active = False
        End If
        If chk_2.Checked Then
            totalcnt = totalcnt + 1
            AxTChart1.Axis.Custom(2).PositionPercent = val * totalcnt
            AxTChart1.Series(2).Active = True
        Else
            AxTChart1.Series(2).Active = False
        End If
        If chk_3.Checked Then
            totalcnt = totalcnt + 1
            AxTChart1.Axis.Custom(3).PositionPercent = val * totalcnt
            AxTChart1.Series(3).Active = True
        Else
            AxTChart1.Series(3).Active = False
        End If
        If chk_4.Checked Then
            totalcnt = totalcnt + 1
            AxTChart1.Axis.Custom(4).PositionPercent = val * totalcnt
            AxTChart1.Series(4).Active = True
        Else
            AxTChart1.Series(4).Active = False
        End If
        If chk_5.Checked Then
            totalcnt = totalcnt + 1
            AxTChart1.Axis.Custom(5).PositionPercent = val * totalcnt
            AxTChart1.Series(5).Active = True
        Else
            AxTChart1.Series(5).Active = False
        End If
        If chk_6.Checked Then
            totalcnt = totalcnt + 1
            AxTChart1.Axis.Custom(6).PositionPercent = val * totalcnt
            AxTChart1.Series(6).Active = True
        Else
            AxTChart1.Series(6).Active = False
        End If
        If chk_7.Checked Then
            totalcnt = totalcnt + 1
            AxTChart1.Axis.Custom(7).PositionPercent = val * totalcnt
            AxTChart1.Series(7).Active = True
        Else
            AxTChart1.Series(7).Active = False
        End If
        ' The left margin grows with the stacked axis count. For example, 0 axes give 2, 3 give
        ' 14, 5 give 21, 6 give 24, and 7 give CInt(27.3) = 27.
        If totalcnt <= 4 Then
            AxTChart1.Panel.MarginLeft = 4 * totalcnt + 2
        ElseIf totalcnt = 5 Then
            AxTChart1.Panel.MarginLeft = 4 * totalcnt + 1
        ElseIf totalcnt = 6 Then
            AxTChart1.Panel.MarginLeft = 4 * totalcnt
        Else
            AxTChart1.Panel.MarginLeft = CInt(3.9 * totalcnt)
        End If

    End Sub

    ''' <summary>
    ''' Each checkbox restacks the axes and then rebuilds its own curve. That rebuild is what fills
    ''' a curve that was unchecked during the search.
    ''' </summary>
    Private Sub chk_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_1.CheckedChanged
        AdjustAxisLeft()
        ChangeItem(1)
    End Sub

    Private Sub chk_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_2.CheckedChanged
        AdjustAxisLeft()
        ChangeItem(2)
    End Sub

    Private Sub chk_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_3.CheckedChanged
        AdjustAxisLeft()
        ChangeItem(3)
    End Sub

    Private Sub chk_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_4.CheckedChanged
        AdjustAxisLeft()
        ChangeItem(4)
    End Sub

    Private Sub chk_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_5.CheckedChanged
        AdjustAxisLeft()
        ChangeItem(5)
    End Sub

    Private Sub chk_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_6.CheckedChanged
        AdjustAxisLeft()
        ChangeItem(6)
    End Sub

    Private Sub chk_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_7.CheckedChanged
        AdjustAxisLeft()
        ChangeItem(7)
    End Sub

    ''' <summary>
    ''' ComboBoxN drives series N-1. It retitles the series with the selected text and rebuilds that
    ''' curve from the new column.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If cboGenIndexChange Then Exit Sub
        AxTChart1.Series(0).Title = sender.Text
        ChangeItem(0)
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If cboGenIndexChange Then Exit Sub
        AxTChart1.Series(1).Title = sender.Text
        ChangeItem(1)
    End Sub
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If cboGenIndexChange Then Exit Sub
        AxTChart1.Series(2).Title = sender.Text
        ChangeItem(2)
    End Sub
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        If cboGenIndexChange Then Exit Sub
        AxTChart1.Series(3).Title = sender.Text
        ChangeItem(3)
    End Sub
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If cboGenIndexChange Then Exit Sub
        AxTChart1.Series(4).Title = sender.Text
        ChangeItem(4)
    End Sub
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        If cboGenIndexChange Then Exit Sub
        AxTChart1.Series(5).Title = sender.Text
        ChangeItem(5)
    End Sub
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        If cboGenIndexChange Then Exit Sub
        AxTChart1.Series(6).Title = sender.Text
        ChangeItem(6)
    End Sub
    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        If cboGenIndexChange Then Exit Sub
        AxTChart1.Series(7).Title = sender.Text
        ChangeItem(7)
    End Sub

    ''' <summary>
    ''' A change to either the min or max box applies both values. nud_01 and nud_02 drive the left
    ''' axis used by curve 0.
    ''' </summary>
    Private Sub nud_01_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_02.ValueChanged, nud_01.ValueChanged
        If Not isLoad Then Exit Sub
        AxTChart1.Axis.Left.SetMinMax(Convert.ToDouble(nud_01.Value), Convert.ToDouble(nud_02.Value))
    End Sub

    ''' <summary>
    ''' nud_i1 and nud_i2 set custom axis i. The same pattern repeats through axis 7 below.
    ''' </summary>
    Private Sub nud_11_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_11.ValueChanged, nud_12.ValueChanged
        If Not isLoad Then Exit Sub
        AxTChart1.Axis.Custom(1).SetMinMax(Convert.ToDouble(nud_11.Value), Convert.ToDouble(nud_12.Value))
    End Sub

    Private Sub nud_21_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_21.ValueChanged, nud_22.ValueChanged
        If Not isLoad Then Exit Sub
        AxTChart1.Axis.Custom(2).SetMinMax(Convert.ToDouble(nud_21.Value), Convert.ToDouble(nud_22.Value))
    End Sub

    Private Sub nud_31_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_31.ValueChanged, nud_32.ValueChanged
        If Not isLoad Then Exit Sub
        AxTChart1.Axis.Custom(3).SetMinMax(Convert.ToDouble(nud_31.Value), Convert.ToDouble(nud_32.Value))
    End Sub

    Private Sub nud_41_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_41.ValueChanged, nud_42.ValueChanged
        If Not isLoad Then Exit Sub
        AxTChart1.Axis.Custom(4).SetMinMax(Convert.ToDouble(nud_41.Value), Convert.ToDouble(nud_42.Value))
    End Sub

    Private Sub nud_51_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_51.ValueChanged, nud_52.ValueChanged
        If Not isLoad Then Exit Sub
        AxTChart1.Axis.Custom(5).SetMinMax(Convert.ToDouble(nud_51.value), Convert.ToDouble(nud_52.value))
    End Sub

    Private Sub nud_61_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_61.ValueChanged, nud_62.ValueChanged
        If Not isLoad Then Exit Sub
        AxTChart1.Axis.Custom(6).SetMinMax(Convert.ToDouble(nud_61.value), Convert.ToDouble(nud_62.value))
    End Sub

    Private Sub nud_71_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_71.ValueChanged, nud_72.ValueChanged
        If Not isLoad Then Exit Sub
        AxTChart1.Axis.Custom(7).SetMinMax(Convert.ToDouble(nud_71.value), Convert.ToDouble(nud_72.value))
    End Sub

    ''' <summary>
    ''' Reapplies every range at once, without the isLoad check. The left axis takes nud_01 and
    ''' nud_02, and custom axes 1 to 7 take their slot's NumMin and NumMax.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        AxTChart1.Axis.Left.SetMinMax(Convert.ToDouble(nud_01.Value), Convert.ToDouble(nud_02.Value))
        For i As Integer = 1 To 7
            AxTChart1.Axis.Custom(i).SetMinMax(Convert.ToDouble(Cures(i).NumMin.Value), Convert.ToDouble(Cures(i).NumMax.Value))
        Next
    End Sub

    ''' <summary>
    ''' Does nothing when no records are loaded. Otherwise it rebuilds one curve from the stored
    ''' rows using its current combo column, whether or not its checkbox is checked. Visibility is
    ''' left to the Active flags set in AdjustAxisLeft.
    ''' </summary>
    Private Sub ChangeItem(ByVal id As Integer)
        If listDataX.Count = 0 Then Exit Sub
        Cures(id).Series.Clear()
        Cures(id).DataList.Clear()

        If id = 0 Then
            For i As Integer = 0 To listDataX.Count - 1
                Cures(0).Series.AddXY(i, listTmpData(i)(Cures(0).CbBox.SelectedIndex), listDataX(i))
                Cures(0).DataList.Add(listTmpData(i)(Cures(0).CbBox.SelectedIndex))
            Next
        Else
            For i As Integer = 0 To listDataX.Count - 1
                Cures(id).DataList.Add(listTmpData(i)(Cures(id).CbBox.SelectedIndex))
            Next
            Cures(id).Series.AddArray(arrX.Length, Cures(id).DataList.ToArray, arrX)
        End If
    End Sub

    ''' <summary>
    ''' Restores custom axes 1 to 7 to their NumMin and NumMax. The left axis is not reset here.
    ''' </summary>
    Private Sub AxTChart1_OnUndoZoom(ByVal sender As Object, ByVal e As System.EventArgs)
        For i As Integer = 1 To 7
            AxTChart1.Axis.Custom(i).SetMinMax(Convert.ToDouble(Cures(i).NumMin.Value), Convert.ToDouble(Cures(i).NumMax.Value))
        Next
    End Sub

    ''' <summary>
    ''' Each custom axis is offset by its NumMin from the zoomed left axis range. For example,
    ''' NumMin 10 with the left axis zoomed to 20 to 50 gives a custom range of 30 to 60.
    ''' </summary>
    Private Sub AxTChart1_OnZoom(ByVal sender As Object, ByVal e As System.EventArgs)
        For i As Integer = 1 To 7
            AxTChart1.Axis.Custom(i).SetMinMax(Convert.ToDouble(Cures(i).NumMin.Value) + AxTChart1.Axis.Left.Minimum, Convert.ToDouble(Cures(i).NumMin.Value) + AxTChart1.Axis.Left.Maximum)
        Next
    End Sub

    ''' <summary>
    ''' Acts only while the scroll bar is shown and chart scrolling is pmBoth.
    ''' </summary>
    Private Sub AxTChart1_OnScroll(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not HScrollBar1.Visible Then Exit Sub
        If AxTChart1.Scroll.Enable = EChartScroll.pmBoth Then
            ' The scroll bar follows the axis minimum, capped at its Maximum, but only while the
            ' axis maximum minus 100 lies strictly between 0 and the scroll bar's Maximum.
            If AxTChart1.Axis.Bottom.Maximum - 100 > 0 And AxTChart1.Axis.Bottom.Maximum - 100 < HScrollBar1.Maximum Then
                HScrollBar1.Value = IIf(AxTChart1.Axis.Bottom.Minimum <= HScrollBar1.Maximum, AxTChart1.Axis.Bottom.Minimum, HScrollBar1.Maximum)
            End If
            ' These checks keep the window inside the data. For example, a minimum of -3 scrolls
            ' by 3 back to 0, and with 250 points a maximum of 260 scrolls back by 10.
            If AxTChart1.Axis.Bottom.Minimum <= 0 Then AxTChart1.Axis.Bottom.Scroll(AxTChart1.Axis.Bottom.Minimum * -1, False)
            If AxTChart1.Axis.Bottom.Maximum >= Cures(0).DataList.Count Then
                AxTChart1.Axis.Bottom.Scroll((AxTChart1.Axis.Bottom.Maximum - Cures(0).DataList.Count) * -1, False)
            End If
        End If

    End Sub

    Private Sub AxTChart1_OnMouseDown(sender As Object, e As AxTeeChart.ITChartEvents_OnMouseDownEvent)
        ' CalcPosPoint turns the mouse pixel into a bottom-axis value. Positions 0 through the
        ' record count minus one load record pos; other positions are ignored.
        Dim pos As Integer = AxTChart1.Axis.Bottom.CalcPosPoint(e.x)
        ' Record indices double as X values, so a valid pos indexes the same per-record lists
        ' filled by the search.
        If listTmpData.Count > 0 Then
            If pos >= 0 And pos < listTmpData.Count Then
                LoadValue(pos)
            End If
        End If
    End Sub
End Class
