''' <summary>
''' Feeds an HGM6510 with id 7 register and coil replies through SetData, then checks that alarms
''' and history rows reach the database and that UCHistory finds and shows them. The constructor
''' gives every test a fresh database, hisperiod 1, and this online set as the only GenList entry,
''' with registers preset; Dispose empties GenList again. PollAndWaitSaved pushes one register reply
''' and blocks until thisdata grows, so each stored row carries a known speed. Pump keeps the
''' message loop running while the screen settles, and ClickChart drives the chart.
''' </summary>
Public Class HistoryTests
    Implements IDisposable

    Private ReadOnly gen As New HGM6510
    ''' <summary>
    ''' The tests pass regs with function 2 and coils with function 1; indexes are word positions,
    ''' so regs(66) is register 66.
    ''' </summary>
    Private regs(124) As UShort
    Private coils(10) As UShort

    Public Sub New()
        UseNewDatabase()
        SysPara.hisperiod = 1
        gen.GenInfo.Id = 7
        gen.GenInfo.ModType = EnumModType.HGM6510
        gen.GenInfo.Name = "G7"
        gen.Init()
        gen.ComStatus = True
        GenList.Clear()
        GenList.Add(gen)
        regs(88) = 10 '发电机组正常运行, so SaveHistoryData stores the set
        regs(10) = 4000 '发电UAB 400V
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        GenList.Clear()
    End Sub

    Private Function Count(ByVal table As String) As Integer
        Return SQLiteHelper.ExecuteQuery("select * from " & table).Rows.Count
    End Function

    ' One poll of the registers, then waits until the program's own saving loop has stored it.
    Private Sub PollAndWaitSaved(ByVal speed As UShort)
        regs(66) = speed
        gen.SetData(2, regs)
        Dim saved As Integer = Count("thisdata")
        ' The wait gives up after 10 seconds, so a saving loop that never writes lets the test
        ' continue and fail on later assertions instead of hanging.
        Dim t As Date = Now.AddSeconds(10)
        Do While Count("thisdata") = saved And Now < t
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    Private Sub Pump(ByVal ms As Integer)
        Dim t As Date = Now.AddMilliseconds(ms)
        Do While Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' Raises the chart's mouse down at the first pixel whose bottom-axis position is pos.
    Private Sub ClickChart(ByVal uc As UCHistory, ByVal pos As Integer)
        Dim x As Integer = 0
        ' Moves right one pixel at a time until the axis value at x reaches pos, so pos must lie
        ' on the axis to the right of pixel 0.
        Do While CInt(uc.AxTChart1.Axis.Bottom.CalcPosPoint(x)) < pos
            x += 1
        Loop
        ' OnMouseDown is protected, so it is reached by reflection on Control, raising the chart's
        ' MouseDown as a left click at (x, 100).
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uc.AxTChart1, {New MouseEventArgs(MouseButtons.Left, 1, x, 100, 0)})
    End Sub

    <Fact>
    Public Sub PolledAlarmIsStoredOnce()
        coils(5) = 1 ' coil 88, 高水温警告
        gen.SetData(1, coils)
        ' The same alarm is fed twice and one row is expected, so an alarm already active is not
        ' stored again.
        gen.SetData(1, coils)
        Dim alarm As DataTable = SQLiteHelper.ExecuteQuery("select * from talarm")
        Assert.Equal(1, alarm.Rows.Count)
        Assert.Equal(7L, CLng(alarm.Rows(0)("genid")))
        Assert.Equal(GetLanStr(EnumAlarmType.警告, ModPara.AlarmType_C, ModPara.AlarmType_TW, ModPara.AlarmType_E), alarm.Rows(0)("alarmType"))
    End Sub

    <Fact>
    Public Sub StoredRecordsAreFoundInOrderWithValuesAndAlarms()
        coils(5) = 1 ' coil 88, 高水温警告
        gen.SetData(1, coils)
        Dim alarm As DataTable = SQLiteHelper.ExecuteQuery("select * from talarm")

        Dim begin As Date = Now
        ' Common.SaveHistoryData runs on its own thread so rows appear while PollAndWaitSaved
        ' waits; the thread is aborted and joined before the table is counted.
        Dim saver As New Threading.Thread(AddressOf Common.SaveHistoryData) With {.IsBackground = True}
        saver.Start()
        PollAndWaitSaved(1500)
        PollAndWaitSaved(1600)
        saver.Abort()
        saver.Join()
        ' FrmMain's saving loop, left running by a start test, stores only sets that are online.
        gen.ComStatus = False
        ' The pause gives a write already in progress time to finish before the stored count is
        ' taken.
        Threading.Thread.Sleep(100)
        Dim stored As Integer = Count("thisdata")

        Using f As New Form
            Dim uc As New UCHistory
            uc.Dock = DockStyle.Fill
            f.Size = New System.Drawing.Size(1200, 900)
            f.Controls.Add(uc)
            f.Show()
            Pump(500)
            uc.DateTimePicker1.Value = begin
            ' The search window runs from one second before begin to one second after now, so both
            ' rows saved above fall inside it.
            uc.DateTimePicker2.Value = begin.AddSeconds(-1)
            uc.DateTimePicker3.Value = Now.AddSeconds(1)
            uc.btnSearch.PerformClick()
            Assert.Equal(GetLangStr(ModPara.LangStr.共查到) & stored & GetLangStr(ModPara.LangStr.条), uc.lblTip.Text)
            Assert.Equal(stored, uc.AxTChart1.Series(0).Count)
            ' Position 0 is the first stored row, with speed 1500; position stored - 1 is the
            ' last, with 1600.
            ClickChart(uc, 0)
            Assert.Equal("1500r/min", uc.Label34.Text)
            Assert.Equal("400V", uc.Label7.Text)
            ' The alarm label shows the stored alarm name after five leading spaces.
            Assert.Contains(uc.flpAlarm.Controls.Cast(Of FAlarmLbl), Function(l) l.lbl.Text = "     " & alarm.Rows(0)("alarmName"))
            ClickChart(uc, stored - 1)
            Assert.Equal("1600r/min", uc.Label34.Text)

            ' An end two seconds before begin gives an empty window, so the search finds nothing
            ' and series 0 is cleared.
            uc.DateTimePicker3.Value = begin.AddSeconds(-2)
            uc.btnSearch.PerformClick()
            Assert.Equal(GetLangStr(ModPara.LangStr.无记录), uc.lblTip.Text)
            Assert.Equal(0, uc.AxTChart1.Series(0).Count)
            ' Toggling chk_1 after an empty search must leave series 1 without points as well.
            uc.chk_1.Checked = Not uc.chk_1.Checked
            Assert.Equal(0, uc.AxTChart1.Series(1).Count)
        End Using
    End Sub
End Class
