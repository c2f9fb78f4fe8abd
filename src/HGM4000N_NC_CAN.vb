' Polls a generator controller with two reads: a block of status bits at Addr_JianKong and a block
' of 107 measurement registers at Addr_Monitor. The replies become display fields and
' language-selected alarm lists. Init builds both read commands and the alarm lists, and GetCmd
' picks the length of the status read from the software version last received. SetData routes each
' reply by its command key: key 1 goes to SetBitData and key 2 goes to SetDisplayData. SetBitData
' reads DpyData.GenStatus, which only SetDisplayData writes, so run status and GenNormal follow
' the latest measurement reply. SetWriteCMD replaces any pending write with one coil command plus
' a status re-read.
Imports GME6.ModDefine

''' <summary>
''' HGM4000N_NC_CAN柴油机
''' </summary>
Public Class HGM4000N_NC_CAN
    Inherits Gen

    ''' <summary>
    ''' Status words split into bytes, high byte first, so each JianKong value indexes one byte. It
    ''' has 19 slots, but SetData fills only the first 18 (9 words), so slot 18 stays zero.
    ''' </summary>
    Private RealTimeByteData(18) As UShort

    Private GenNormalFlag As Boolean = False

    ''' <summary>
    ''' Start address of the status read. Init and SetWriteCMD read it each time they build a
    ''' command, but GetCmd rebuilds command 1 only when it switches length, so a change after Init
    ''' reaches that read only then.
    ''' </summary>
    Public Addr_JianKong As UShort = &H0

    ''' <summary>
    ''' Start address of the measurement read. Only Init reads it, so it must be set before Init
    ''' runs.
    ''' </summary>
    Public Addr_Monitor As UShort = &H0

#Region "多语言"
    ''' <summary>
    ''' Each ShutDown and Alarm array is indexed by bit number within one status byte, so entry i
    ''' must stay at position i. GetAlarmStr picks _C, _TW or _E when SysPara.language is 0, 1 or
    ''' anything else. ShutDown1 pairs with JianKong2, and all eight bits are reported.
    ''' </summary>
    Public ShutDown1_C As String() = {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警停机", "发电过频报警停机", "发电欠频报警停机", "发电过压报警停机", "发电欠压报警停机"}
    Public ShutDown1_TW As String() = {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警停機", "發電過頻報警停機", "發電欠頻報警停機", "發電過壓報警停機", "發電欠壓報警停機"}
    Public ShutDown1_E As String() = {"Emergency stop alarm", "Over speed alarm", "Under speed alarm", "Lost speed alarm", "Gens over freq alarm", "Gens under freq alarm", "Gens over volt alarm", "Gens under volt alarm"}
    ''' <summary>
    ''' Pairs with JianKong3, and all eight bits are reported.
    ''' </summary>
    Public ShutDown2_C As String() = {"发电过流报警停机 ", "起动失败报警停机", "高温报警停机", "低油压报警停机", "无发电报警停机", "输入口报警停机", "低燃油位报警停机", "低冷却液位报警停机"}
    Public ShutDown2_TW As String() = {"發電過流報警停機 ", "起動失敗報警停機", "高溫報警停機", "低油壓報警停機", "無發電報警停機", "輸入口報警停機", "低燃油位報警停機", "低冷却液位報警停機"}
    Public ShutDown2_E As String() = {"Gens OverCur alarm", "Failed to start alarm", "High temp alarm", "Low pressure alarm", "No gens freq alarm", "Input shutdown alarm", "Fuel level alarm", "Coolant level alarm"}
    ''' <summary>
    ''' Pairs with JianKong6, but only bits 4 to 7 are reported, so the mode texts at 0 to 3 are
    ''' never listed as shutdowns.
    ''' </summary>
    Public ShutDown3_C As String() = {"系统在测试模式", "系统在自动模式", "系统在手动模式", "系统在停机模式", "温度传感器开路停机", "油压传感器开路停机", "燃油位传感器开路停机 ", "可编程传感器开路停机"}
    Public ShutDown3_TW As String() = {"系統在測試模式", "系統在自動模式", "系統在手動模式", "系統在停機模式", "溫度傳感器開路停機", "油壓傳感器開路停機", "燃油位傳感器開路停機", "可編程傳感器開路停機"}
    Public ShutDown3_E As String() = {"Test Mode", "Auto Mode", "Manual Mode", "Stop Mode", "TempSensor open alarm", "Oil sensor open alarm", "Fuelsensor open alarm", "Confsensor open alarm"}
    ''' <summary>
    ''' Pairs with JianKong11; SetBitData scans only bits 0 to 5, so the two reserved texts never
    ''' appear.
    ''' </summary>
    Public ShutDown4_C As String() = {"可编程传感器停机", "维护时间到停机报警", "过功率停机报警", "ECU报警停机", "ECU失败停机", "电流不平衡停机", "保留", "保留"}
    Public ShutDown4_TW As String() = {"可編程傳感器停機", "維護時間到停機報警", "過功率停機報警", "ECU報警停機", "ECU失敗停機", "電流不平衡停機", "保留", "保留"}
    Public ShutDown4_E As String() = {"Confsensor alarm", "MaintenanceTime Alarm", "Over Power shutdown", "ECU shutdown", "ECU com fail shutdown", "Unbalance current alarm", "Reserved", "Reserved"}

    ''' <summary>
    ''' Pairs with JianKong4, and all eight bits are reported.
    ''' </summary>
    Public Alarm1_C As String() = {"高温警告", "低油压警告", "发电过流警告", "停机失败警告", "燃油位低警告", "充电失败警告", "电池欠压警告", "电池过压警告"}
    Public Alarm1_TW As String() = {"高溫警告", "低油壓警告", "發電過流警告", "停機失敗警告", "燃油位低警告", "充電失敗警告", "電池欠壓警告", "電池過壓警告"}
    Public Alarm1_E As String() = {"High temp warn", "Low pressure warn", "Gens OverCur warn", "Failed to stop warn", "Fuel level warn", "Failed to charge warn", "Under battery warn", "Over battery warn"}
    ''' <summary>
    ''' Pairs with JianKong5, and all eight bits are reported.
    ''' </summary>
    Public Alarm2_C As String() = {"输入口警告", "速度信号丢失警告", "低冷却液位警告", "温度传感器开路警告", "油压传感器开路警告", "燃油位传感器开路警告", "可编程传感器开路警告", "可编程传感器警告"}
    Public Alarm2_TW As String() = {"輸入口警告", "速度信號丟失警告", "低冷却液位警告", "溫度傳感器開路警告", "油壓傳感器開路警告", "燃油位傳感器開路警告", "可編程傳感器開路警告", "可編程傳感器警告"}
    Public Alarm2_E As String() = {"Input warn", "Lost speed warn", "Coolant level warn", "Temp sensor open warn", "Oil sensor open warn", "Fuel sensor open warn", "Conf.sensor open warn", "Conf.sensor warn"}
    ''' <summary>
    ''' Pairs with JianKong8, and only bit 7 is scanned, so the relay and output texts at 0 to 6 are
    ''' not listed.
    ''' </summary>
    Public Alarm3_C As String() = {"起动继电器输出", "燃油继电器输出", "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", "可编程输出口5", "维护时间到警告"}
    Public Alarm3_TW As String() = {"起動繼電器輸出", "燃油繼電器輸出", "可編程輸出口1", "可編程輸出口2", "可編程輸出口3", "可編程輸出口4", "可編程輸出口5", "維護時間到警告"}
    Public Alarm3_E As String() = {"Start Relay", "Fuel Relay", "Flexible Sensor 1", "Flexible Sensor 2", "Flexible Sensor 3", "Flexible Sensor 4", "Flexible Sensor 5", "Maintenance Time warn"}
    ''' <summary>
    ''' Pairs with JianKong9, and only bits 6 and 7 are scanned; bit 1 reaches the display through
    ''' MainNormal instead.
    ''' </summary>
    Public Alarm4_C As String() = {"市电故障", "市电正常", "市电过压", "市电欠压", "市电缺相", "市电丢失", "充电器充电失败警告", "过功率警告"}
    Public Alarm4_TW As String() = {"市電故障", "市電正常", "市電過壓", "市電欠壓", "市電缺相", "市電丟失", "充電器充電失敗警告", "過功率警告"}
    Public Alarm4_E As String() = {"市电故障", "市电正常", "市电过压", "市电欠压", "市电缺相", "Mains Lost", "Failed to charge IN", "Over Power warn"}
    ''' <summary>
    ''' Pairs with JianKong10, and bits 1 to 7 are scanned, so the generator-normal text at 0 is
    ''' skipped.
    ''' </summary>
    Public Alarm5_C As String() = {"发电正常", "发电过压警告", "发电欠压警告", "发电过频警告", "发电欠频警告", "发电过流警告", "定时不开机时间内", "ECU警告"}
    Public Alarm5_TW As String() = {"發電正常", "發電過壓警告", "發電欠壓警告", "發電過頻警告", "發電欠頻警告", "發電過流警告", "定時不開機時間內", "ECU警告"}
    Public Alarm5_E As String() = {"Generator OK", "Gens over volt warn", "Gens under volt warn", "Gens over freq warn", "Gens under freq warn", "Gens OverCur warn  ", "During Inhibit Start", "ECU Warn"}
    ''' <summary>
    ''' Pairs with JianKong17, scanned over bits 0 to 4; five entries are needed so that index 4
    ''' exists, and only that entry has text.
    ''' </summary>
    Public Alarm6_C As String() = {"", "", "", "", "燃油泄漏报警"}
    Public Alarm6_TW As String() = {"", "", "", "", "燃油泄漏報警"}
    Public Alarm6_E As String() = {"", "", "", "", "Fuel Leak Warning"}

    ''' <summary>
    ''' Indexed directly by the value of register Monitor.发电机状态; index 9 is the running state that
    ''' SetBitData tests.
    ''' </summary>
    Public GensStatus_C As String() = {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    Public GensStatus_TW As String() = {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    Public GensStatus_E As String() = {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}
    Public ATSStatus_C As String() = {"无", "开关正在转换", "市电合闸", "市电分闸", "发电合闸", "发电分闸"}
    Public ATSStatus_TW As String() = {"無", "開關正在轉換", "市電合閘", "市電分閘", "發電合閘", "發電分閘"}
    Public ATSStatus_E As String() = {"None", "Switching", "Mains Closed", "Mains Open", "Gen Closed", "Gen Open"}
    ''' <summary>
    ''' Indexes 0, 1 and 2 match the order in which SetBitData tests JianKong6 bits for auto, manual
    ''' and stop.
    ''' </summary>
    Public SytemMode_C As String() = {"系统在自动模式", "系统在手动模式", "系统在停机模式"}
    Public SytemMode_TW As String() = {"系統在自動模式", "系統在手動模式", "系統在停機模式"}
    Public SytemMode_E As String() = {"Auto Mode", "Manual Mode", "Stop Mode"}

    ''' <summary>
    ''' Forty-five numbered labels, one per history channel, in Simplified, Traditional and English
    ''' sets.
    ''' </summary>
    Public Shared History_10_C As String() = {"01 发电UAB", "02 发电UBC", "03 发电UCA", "04 发电UA", "05 发电UB", "06 发电UC", "07 保留", "08 保留", "09 保留", "10 发电频率", "11 发电IA", "12 发电IB", "13 发电IC", "14 转速", "15 温度", "16 机油压力", "17 燃油位", "18 可编程传感器1", "19 保留", "20 电池电压", "21 保留", "22 保留", "23 保留", "24 保留", "25 保留", "26 保留", "27 保留", "28 保留", "29 保留", "30 保留", "31 A相有功功率", "32 B相有功功率", "33 C相有功功率", "34 保留", "35 保留", "36 保留", "37 保留", "38 保留", "39 保留", "40 保留", "41 保留", "42 保留", "43 总有功功率", "44 总无功功率", "45 总视在功率"}
    Public Shared History_10_TW As String() = {"01 發電UAB", "02 發電UBC", "03 發電UCA", "04 發電UA", "05 發電UB", "06 發電UC", "07 保留", "08 保留", "09 保留", "10 發電頻率", "11 發電IA", "12 發電IB", "13 發電IC", "14 轉速", "15 溫度", "16 機油壓力", "17 燃油位", "18 可編程傳感器1", "19 保留", "20 電池電壓", "21 保留", "22 保留", "23 保留", "24 保留", "25 保留", "26 保留", "27 保留", "28 保留", "29 保留", "30 保留", "31 A相有功功率", "32 B相有功功率", "33 C相有功功率", "34 保留", "35 保留", "36 保留", "37 保留", "38 保留", "39 保留", "40 保留", "41 保留", "42 保留", "43 總有功功率", "44 總無功功率", "45 總視在功率"}
    Public Shared History_10_E As String() = {"01 Generation UAB", "02 Generation UBC", "03 Generation UCA", "04 Generation UA", "05 Generation UB", "06 Generation UC", "07 Reserved", "08 Reserved", "09 Reserved", "10 Generation Frequency", "11 Generation IA", "12 Generation IB", "13 Generation IC", "14 Speed", "15 Temperature", "16 Oil Pressure", "17 Fuel Level ", "18 Flexible Sensor 1", "19 Reserved", "20 Battery Voltage", "21 Reserved", "22 Reserved", "23 Reserved", "24 Reserved", "25 Reserved", "26 Reserved", "27 Reserved", "28 Reserved", "29 Reserved", "30 Reserved", "31 Active Power A", "32 Active Power B", "33 Active Power C", "34 Reserved", "35 Reserved", "36 Reserved", "37 Reserved", "38 Reserved", "39 Reserved", "40 Reserved", "41 Reserved", "42 Reserved", "43 Total Active Power", "44 Total Reactive Power", "45 Total Apparent Power"}
    ''' <summary>
    ''' Same labels as the History_10 set, except that entries 21 to 26 and 30 name mains voltages
    ''' and mains frequency where History_10 has reserved slots.
    ''' </summary>
    Public Shared History_20_C As String() = {"01 发电UAB", "02 发电UBC", "03 发电UCA", "04 发电UA", "05 发电UB", "06 发电UC", "07 保留", "08 保留", "09 保留", "10 发电频率", "11 发电IA", "12 发电IB", "13 发电IC", "14 转速", "15 温度", "16 机油压力", "17 燃油位", "18 可编程传感器1", "19 保留", "20 电池电压", "21 市电UAB", "22 市电UBC", "23 市电UCA", "24 市电UA", "25 市电UB", "26 市电UC", "27 保留", "28 保留", "29 保留", "30 市电频率", "31 A相有功功率", "32 B相有功功率", "33 C相有功功率", "34 保留", "35 保留", "36 保留", "37 保留", "38 保留", "39 保留", "40 保留", "41 保留", "42 保留", "43 总有功功率", "44 总无功功率", "45 总视在功率"}
    Public Shared History_20_TW As String() = {"01 發電UAB", "02 發電UBC", "03 發電UCA", "04 發電UA", "05 發電UB", "06 發電UC", "07 保留", "08 保留", "09 保留", "10 發電頻率", "11 發電IA", "12 發電IB", "13 發電IC", "14 轉速", "15 溫度", "16 機油壓力", "17 燃油位", "18 可編程傳感器1", "19 保留", "20 電池電壓", "21 市電UAB", "22 市電UBC", "23 市電UCA", "24 市電UA", "25 市電UB", "26 市電UC", "27 保留", "28 保留", "29 保留", "30 市電頻率", "31 A相有功功率", "32 B相有功功率", "33 C相有功功率", "34 保留", "35 保留", "36 保留", "37 保留", "38 保留", "39 保留", "40 保留", "41 保留", "42 保留", "43 總有功功率", "44 總無功功率", "45 總視在功率"}
    Public Shared History_20_E As String() = {"01 Generation UAB", "02 Generation UBC", "03 Generation UCA", "04 Generation UA", "05 Generation UB", "06 Generation UC", "07 Reserved", "08 Reserved", "09 Reserved", "10 Generation Frequency", "11 Generation IA", "12 Generation IB", "13 Generation IC", "14 Speed", "15 Temperature", "16 Oil Pressure", "17 Fuel Level ", "18 Flexible Sensor 1", "19 Reserved", "20 Battery Voltage", "21 Mains UAB", "22 Mains UBC", "23 Mains UCA", "24 Mains UA", "25 Mains UB", "26 Mains UC", "27 Reserved", "28 Reserved", "29 Reserved", "30 Mains Frequency", "31 Active Power A", "32 Active Power B", "33 Active Power C", "34 Reserved", "35 Reserved", "36 Reserved", "37 Reserved", "38 Reserved", "39 Reserved", "40 Reserved", "41 Reserved", "42 Reserved", "43 Total Active Power", "44 Total Reactive Power", "45 Total Apparent Power"}

#End Region

    ''' <summary>
    ''' Must run before GetCmd, SetData or SetBitData. It sizes AlarmData to 9 words and MonitorData
    ''' to 107 registers, creates both command dictionaries and ensures both alarm lists exist. Key
    ''' 1 reads status bits with function 1 and key 2 reads Monitor.总数 registers with function 3;
    ''' SetData dispatches on these same keys.
    ''' </summary>
    Public Overrides Sub Init()
        ' Nine words, the same count as RealTimeByteData.Length \ 2, so the raw copy and the byte
        ' split in SetData cover the same words.
        ReDim AlarmData(8)
        ReDim MonitorData(Monitor.总数 - 1)
        CmdReadDataDic = New Dictionary(Of Integer, _CmdData)
        CmdWriteDataDic = New Dictionary(Of Integer, _CmdData)

        ' 88 bits are 11 bytes, JianKong1 to JianKong11; GetCmd may widen this to 144 bits.
        CmdReadDataDic.Add(1, New _CmdData(GenInfo.ModAddr, &H1, Addr_JianKong, 88))
        CmdReadDataDic.Add(2, New _CmdData(GenInfo.ModAddr, &H3, Addr_Monitor, Monitor.总数))

        ' TryAdd keeps lists that already exist, so running Init again does not replace lists that
        ' other code already holds.
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.停机报警, New List(Of String))
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.警告, New List(Of String))
    End Sub

    ''' <summary>
    ''' Before any measurement reply MonitorData is all zero, so the version test fails and the
    ''' 88-bit read stays. Once 软件版本 exceeds &amp;H43 (67, which SetDisplayData shows as V 6.7), the
    ''' read grows to 144 bits. That is 18 bytes, enough to reach JianKong17 and its fuel-leak bit.
    ''' </summary>
    Public Overrides Function GetCmd() As Dictionary(Of Integer, _CmdData)
        If MonitorData(Monitor.软件版本) > &H43 Then
            ' The command is rebuilt only when its length must change, so the same object is
            ' returned between version changes.
            If CmdReadDataDic(1).DataLeng <> 144 Then
                CmdReadDataDic(1) = New _CmdData(GenInfo.ModAddr, &H1, Addr_JianKong, 144)
            End If
        Else
            If CmdReadDataDic(1).DataLeng <> 88 Then
                CmdReadDataDic(1) = New _CmdData(GenInfo.ModAddr, &H1, Addr_JianKong, 88)
            End If
        End If
        Return CmdReadDataDic
    End Function

    ''' <summary>
    ''' 设置写指令
    ''' </summary>
    ''' <param name="cmd"></param>
    ''' <param name="datas"></param>
    ''' <remarks></remarks>
    Public Overrides Sub SetWriteCMD(ByVal cmd As EnumClass.EnumWriteCMD, Optional ByVal datas() As UShort = Nothing)
        ' Clearing first leaves only the latest command pending. A cmd value not matched below
        ' leaves just the status read.
        CmdWriteDataDic.Clear()
        Select Case cmd
            Case EnumClass.EnumWriteCMD.停机
                ' Each control is a function 5 single-coil write. The coil address is the Fun05
                ' member value, and &HFF00, the Modbus on value, sits in the slot that reads use
                ' for length.
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.停机, &HFF00))
            Case EnumClass.EnumWriteCMD.自动
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.自动, &HFF00))
            Case EnumClass.EnumWriteCMD.手动
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.手动, &HFF00))
            Case EnumClass.EnumWriteCMD.开机
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.开机, &HFF00))
            Case EnumClass.EnumWriteCMD.合闸
                ' The HGM4010N_NC_CAN type swaps the two coils, so closing writes the 市电 coil and
                ' opening writes 发电; every other type does the reverse.
                If GenInfo.ModType = EnumClass.EnumModType.HGM4010N_NC_CAN Then
                    '市电合闸
                    CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.市电, &HFF00))
                Else
                    CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.发电, &HFF00))
                End If
            Case EnumClass.EnumWriteCMD.分闸
                If GenInfo.ModType = EnumClass.EnumModType.HGM4010N_NC_CAN Then
                    CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.发电, &HFF00))
                Else
                    CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.市电, &HFF00))
                End If
        End Select
        ' Re-reads status under key 1 after the write so the display follows the change. This read
        ' always asks for 144 bits, whatever length GetCmd last chose.
        CmdWriteDataDic.Add(1, New _CmdData(GenInfo.ModAddr, &H1, Addr_JianKong, 144))

    End Sub

    ''' <summary>
    ''' 数据设置
    ''' </summary>
    ''' <param name="id"></param>
    ''' <param name="ReDatas"></param>
    ''' <remarks></remarks>
    Public Overrides Sub SetData(ByVal id As Integer, ByVal ReDatas() As UShort)
        ' A missing reply leaves all earlier data, display fields and alarm lists as they were.
        If ReDatas Is Nothing Then Exit Sub
        ' The ids are the command dictionary keys; any other id is ignored.
        Select Case id
            Case 1
                Dim data(ReDatas.Length - 1) As UShort
                Array.Copy(ReDatas, data, ReDatas.Length)

                ' Keeps the raw words in AlarmData, copying at most 9. A shorter reply leaves
                ' older words in the tail.
                Array.Copy(ReDatas, AlarmData, Math.Min(ReDatas.Length, AlarmData.Length))
                ' Splits each word high byte first: word &H1234 puts &H12 at index 0 (JianKong1)
                ' and &H34 at index 1 (JianKong2). At most 9 words are used, filling bytes 0 to
                ' 17, and a shorter reply leaves the later bytes from the previous reply.
                For i As Integer = 0 To Math.Min(data.Length, RealTimeByteData.Length \ 2) - 1
                    RealTimeByteData(i * 2) = data(i) >> 8
                    RealTimeByteData(i * 2 + 1) = data(i) And &HFF
                Next
                ' Run status and GenNormal use GenStatus from the last key 2 reply, so they lag
                ' until measurements arrive.
                SetBitData(RealTimeByteData, DisplayData, AlarmDic)
            Case 2
                ' A short reply updates only the leading registers; the rest keep their last
                ' values.
                Array.Copy(ReDatas, MonitorData, Math.Min(ReDatas.Length, MonitorData.Length))
                ' kWValue and kvarValue come from the _Point registers 98 and 99 rather than 26
                ' and 27, the same sources SetDisplayData formats for the totals.
                kWValue = ModToolFun.GetMonitorValue(MonitorData(Monitor.有功功率_Point), 1, True)
                kvarValue = ModToolFun.GetMonitorValue(MonitorData(Monitor.无功功率_Point), 1, True)
                SetDisplayData(MonitorData, DisplayData, AlarmDic)
        End Select
    End Sub

    ''' <summary>
    ''' 补充帧数据
    ''' </summary>
    ''' <param name="_monitorData"></param>
    ''' <param name="DpyData"></param>
    ''' <param name="AlmDic"></param>
    ''' <remarks></remarks>
    Public Overrides Sub SetBitData(ByVal _monitorData() As UShort, ByRef DpyData As _DisplayData, ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumClass.EnumAlarmType, List(Of String)))
        ' RunStatus takes the first match in this order: shutdown bit, then warning bit, then
        ' GenStatus 9, else stopped. An active shutdown therefore shows 停机报警 even while the set is
        ' running.
        DpyData.CommAlarm = ModToolFun.BitDataN(_monitorData(JianKong.JianKong1), JianKong1.公共报警)
        DpyData.GenCloseStatus = ModToolFun.BitDataN(_monitorData(JianKong.JianKong1), JianKong1.发电带负载)
        If ModToolFun.BitDataN(_monitorData(JianKong.JianKong1), JianKong1.公共停机报警) Then
            DpyData.RunStatus = EnumClass.EnumRunStatus.停机报警
        ElseIf ModToolFun.BitDataN(_monitorData(JianKong.JianKong1), JianKong1.公共警告报警) Then
            DpyData.RunStatus = EnumClass.EnumRunStatus.警告报警
        ElseIf DpyData.GenStatus = 9 Then
            DpyData.RunStatus = EnumClass.EnumRunStatus.正常运行
        Else
            DpyData.RunStatus = EnumClass.EnumRunStatus.正常停机
        End If


        ' Auto is tested first, so if several mode bits are set, auto wins; with none set the text
        ' is empty. The LED flags below test each bit on its own, so more than one can be on.
        If ModToolFun.BitDataN(_monitorData(JianKong.JianKong6), JianKong6.系统在自动模式) Then
            DpyData.SystemMode = GetLanStr(0, SytemMode_C, SytemMode_TW, SytemMode_E)
        ElseIf ModToolFun.BitDataN(_monitorData(JianKong.JianKong6), JianKong6.系统在手动模式) Then
            DpyData.SystemMode = GetLanStr(1, SytemMode_C, SytemMode_TW, SytemMode_E)
        ElseIf ModToolFun.BitDataN(_monitorData(JianKong.JianKong6), JianKong6.系统在停机模式) Then
            DpyData.SystemMode = GetLanStr(2, SytemMode_C, SytemMode_TW, SytemMode_E)
        Else
            DpyData.SystemMode = ""
        End If

        ' Only state 9, the normal-running entry of GensStatus, counts as generator normal.
        If DpyData.GenStatus = 9 Then
            DpyData.GenNormal = True
        Else
            DpyData.GenNormal = False
        End If
        ' Reads JianKong9 bit 1; the other mains bits in that byte are not shown here.
        DpyData.MainNormal = ModToolFun.BitDataN(_monitorData(JianKong.JianKong9), JianKong9.市电正常)

        DpyData.MainCloseStatus = ModToolFun.BitDataN(_monitorData(JianKong.JianKong1), JianKong1.市电带负载)

        DpyData.LedStop = ModToolFun.BitDataN(_monitorData(JianKong.JianKong6), JianKong6.系统在停机模式)
        DpyData.LedAuto = ModToolFun.BitDataN(_monitorData(JianKong.JianKong6), JianKong6.系统在自动模式)
        DpyData.LedManual = ModToolFun.BitDataN(_monitorData(JianKong.JianKong6), JianKong6.系统在手动模式)
        ' Always false for this controller.
        DpyData.LedAlarmMute = False

        ' Each list is cleared and then refilled from the current bytes, so an alarm that has
        ' cleared on the controller drops off at the next status reply.
        AlmDic(EnumClass.EnumAlarmType.停机报警).Clear()
        ' startID and endID are bit positions in the byte and also indexes into the text arrays.
        ' 总数 - 1 is 8 - 1 = 7, so bits 0 to 7 are scanned.
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong2), JianKong2.紧急停机, JianKong2.总数 - 1, ShutDown1_C, ShutDown1_TW, ShutDown1_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong3), JianKong3.发电过流停机, JianKong3.总数 - 1, ShutDown2_C, ShutDown2_TW, ShutDown2_E)
        ' Starts at bit 4, so mode bits 0 to 3 are not listed as shutdowns.
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong6), JianKong6.温度传感器器开路停机, JianKong6.总数 - 1, ShutDown3_C, ShutDown3_TW, ShutDown3_E)
        ' 总数 - 3 is 8 - 3 = 5, so reserved bits 6 and 7 are skipped.
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong11), JianKong11.可编程传感器停机, JianKong11.总数 - 3, ShutDown4_C, ShutDown4_TW, ShutDown4_E)

        AlmDic(EnumClass.EnumAlarmType.警告).Clear()
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong4), JianKong4.水温高警告报警, JianKong4.总数 - 1, Alarm1_C, Alarm1_TW, Alarm1_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong5), JianKong5.输入口警告报警, JianKong5.总数 - 1, Alarm2_C, Alarm2_TW, Alarm2_E)
        ' Start and end are both 7, so only the maintenance bit of this relay-output byte is
        ' listed.
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong8), JianKong8.维护时间到警告, JianKong8.总数 - 1, Alarm3_C, Alarm3_TW, Alarm3_E)
        ' Scans bits 6 and 7 only, charger failure and over power.
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong9), JianKong9.充电器充电失败警告, JianKong9.总数 - 1, Alarm4_C, Alarm4_TW, Alarm4_E)
        ' Starts at bit 1, skipping the generator-normal bit.
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong10), JianKong10.发电过压, JianKong10.总数 - 1, Alarm5_C, Alarm5_TW, Alarm5_E)
        ' JianKong17.总数 - 1 is 4, so bits 0 to 4 are scanned in byte 17, which is filled only by
        ' replies of at least 9 words.
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong17), JianKong17.燃油泄漏报警, JianKong17.总数 - 1, Alarm6_C, Alarm6_TW, Alarm6_E)

        'MAIN报警
        SaveAlarmData(Me)

    End Sub

    ''' <summary>
    ''' Appends one text for each set bit from startID to endID inclusive, choosing Simplified,
    ''' Traditional or English when SysPara.language is 0, 1 or anything else. Each text array needs
    ''' at least endID + 1 entries. DataB is a Byte, which the byte-split status values fit.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumClass.EnumAlarmType, List(Of String)), key As EnumClass.EnumAlarmType, DataB As Byte, startID As Byte, endID As Byte, Str_C As String(), Str_TW As String(), Str_E As String())
        For i As Byte = startID To endID
            If ModToolFun.BitDataN(DataB, i) Then
                If SysPara.language = 0 Then
                    AlmDic(key).Add(Str_C(i))
                ElseIf SysPara.language = 1 Then
                    AlmDic(key).Add(Str_TW(i))
                Else
                    AlmDic(key).Add(Str_E(i))
                End If
            End If
        Next
    End Sub

    Public Overrides Sub SetDisplayData(ByVal _monitorData() As UShort, ByRef DpyData As _DisplayData, ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumClass.EnumAlarmType, List(Of String)))
        ' GenStatus is stored before anything else, because the status text here and the run
        ' status in SetBitData both depend on it.
        DpyData.GenStatus = _monitorData(Monitor.发电机状态)
        Select Case _monitorData(Monitor.发电机状态)
            ' States 0, 2, 8, 9 and 14 are shown without a countdown. Any other state gets its
            ' delay appended when it is nonzero: state 1 with delay 15 gives "Preheat Time 15s" in
            ' English.
            Case 0, 2, 8, 9, 14
                DpyData.GenStatusStr = GetLanStr(_monitorData(Monitor.发电机状态), GensStatus_C, GensStatus_TW, GensStatus_E)
            Case Else
                If _monitorData(Monitor.发电机状态延时) <> 0 Then
                    DpyData.GenStatusStr = GetLanStr(_monitorData(Monitor.发电机状态), GensStatus_C, GensStatus_TW, GensStatus_E) & " " & _monitorData(Monitor.发电机状态延时) & "s"
                Else
                    DpyData.GenStatusStr = GetLanStr(_monitorData(Monitor.发电机状态), GensStatus_C, GensStatus_TW, GensStatus_E)
                End If
        End Select
        ' Always empty here; the ATS state registers are not read.
        DpyData.ATSStatusStr = ""


        ' The totals use the _Point registers 98 to 100, not registers 26 to 28.
        DpyData.总有功功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.有功功率_Point), 1, True) & "kW"
        DpyData.总无功功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.无功功率_Point), 1, True) & "kvar"
        DpyData.总视在功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.视在功率_Point), 1, True) & "kVA"
        DpyData.平均功率因数 = ModToolFun.GetMonitorValue(_monitorData(Monitor.功率因数), 2, True)

        DpyData.转速 = ModToolFun.GetMonitorValue(_monitorData(Monitor.转速), -1, False) & "r/min"
        DpyData.温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.水温温度值), -1, False) & "°C"
        DpyData.机油压力 = ModToolFun.GetMonitorValue(_monitorData(Monitor.油压值), -1, False) & "kPa"
        DpyData.燃油位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.液位值), -1, False) & "%"
        DpyData.电池电压 = ModToolFun.GetMonitorValue(_monitorData(Monitor.电池电压), 1, False) & "V"

        ' & binds more loosely than + and *, so the hours sum is worked out before concatenation.
        ' High 2 and low 345 give 20345 hours, and with 7 minutes and 9 seconds the text is
        ' "20345:7:9", with no zero padding.
        DpyData.运行时间 = _monitorData(Monitor.油机运行累计小时高位) * 10000 + _monitorData(Monitor.油机运行累计小时低位) & ":" & _monitorData(Monitor.油机运行累计分钟) & ":" & _monitorData(Monitor.油机运行累计秒种)
        ' Same decimal split as the hours: high 3 and low 12 give 30012 starts.
        DpyData.开机次数 = _monitorData(Monitor.累计开机次数高位) * 10000 + _monitorData(Monitor.累计开机次数低位)

        ' The bus fields show the mains registers as raw values with a V suffix and no scaling.
        DpyData.母排UAB = _monitorData(Monitor.市电UAB) & "V"
        DpyData.母排UBC = _monitorData(Monitor.市电UBC) & "V"
        DpyData.母排UCA = _monitorData(Monitor.市电UCA) & "V"
        DpyData.母排UA = _monitorData(Monitor.市电UA) & "V"
        DpyData.母排UB = _monitorData(Monitor.市电UB) & "V"
        DpyData.母排UC = _monitorData(Monitor.市电UC) & "V"
        ' No phase-angle registers are read, so the phase fields show a dash.
        DpyData.母排UA相位 = "-"
        DpyData.母排UB相位 = "-"
        DpyData.母排UC相位 = "-"
        DpyData.母排频率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.市电频率), 1, True) & "Hz"

        DpyData.发电UAB = _monitorData(Monitor.发电UAB) & "V"
        DpyData.发电UBC = _monitorData(Monitor.发电UBC) & "V"
        DpyData.发电UCA = _monitorData(Monitor.发电UCA) & "V"
        DpyData.发电UA = _monitorData(Monitor.发电UA) & "V"
        DpyData.发电UB = _monitorData(Monitor.发电UB) & "V"
        DpyData.发电UC = _monitorData(Monitor.发电UC) & "V"
        DpyData.发电UA相位 = "-"
        DpyData.发电UB相位 = "-"
        DpyData.发电UC相位 = "-"
        DpyData.发电频率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.发电频率), 1, True) & "Hz"

        ' The currents come from Ia, Ib and Ic at 104 to 106, not from registers 14 to 16.
        DpyData.IA = ModToolFun.GetMonitorValue(_monitorData(Monitor.Ia), 1, False) & "A"
        DpyData.IB = ModToolFun.GetMonitorValue(_monitorData(Monitor.Ib), 1, False) & "A"
        DpyData.IC = ModToolFun.GetMonitorValue(_monitorData(Monitor.Ic), 1, False) & "A"

        ' Per-phase power comes from P1 to P3 at 101 to 103, not from registers 52 to 54.
        DpyData.A相有功功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.P1), 1, True) & "kW"
        DpyData.B相有功功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.P2), 1, True) & "kW"
        DpyData.C相有功功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.P3), 1, True) & "kW"
        DpyData.A相无功功率 = "-"
        DpyData.B相无功功率 = "-"
        DpyData.C相无功功率 = "-"
        DpyData.A相视在功率 = "-"
        DpyData.B相视在功率 = "-"
        DpyData.C相视在功率 = "-"
        DpyData.A相功率因数 = "-"
        DpyData.B相功率因数 = "-"
        DpyData.C相功率因数 = "-"
        ' Energy uses the same high × 10000 + low split, with the sum taken before "kWh" is
        ' appended.
        DpyData.累计有功电能 = _monitorData(Monitor.累计电能高位) * 10000 + _monitorData(Monitor.累计电能低位) & "kWh"
        DpyData.累计无功电能 = "-"
        DpyData.累计视在电能 = "-"

        DpyData.可编程传感器1 = ModToolFun.GetMonitorValue(_monitorData(Monitor.可编程传感器值), -1, False)
        DpyData.可编程传感器2 = "-"

        ' The model name comes from ModNames indexed by GenInfo.ModType, not from register 71.
        DpyData.控制器型号 = ModNames(GenInfo.ModType)
        ' Register value 68 gives "V 6.8". The same register sets GetCmd's read length, so "V 6.8"
        ' and above means 144-bit status reads.
        DpyData.软件版本号 = "V " & Format(_monitorData(Monitor.软件版本) / 10.0#, "0.0")
        DpyData.硬件版本号 = "V " & Format(_monitorData(Monitor.控制器硬件版本) / 10.0#, "0.0")

        DpyData.燃油温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.燃油温度), -1, False) & "°C"
        DpyData.燃油消耗 = ModToolFun.GetMonitorValue(_monitorData(Monitor.燃油消耗), 1, False) & "L/h"
        DpyData.进气口温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.进气口温度), -1, False) & "°C"
        DpyData.排气口温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.排气口温度), -1, False) & "°C"
        DpyData.冷却液位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.冷却液位), -1, False) & "%"
        DpyData.冷却液压力 = ModToolFun.GetMonitorValue(_monitorData(Monitor.冷却液压力), -1, False) & "kPa"
        DpyData.机油温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.机油温度), -1, False) & "°C"
        DpyData.燃油压力 = ModToolFun.GetMonitorValue(_monitorData(Monitor.燃油压力), -1, False) & "kPa"
        DpyData.涡轮压力 = ModToolFun.GetMonitorValue(_monitorData(Monitor.涡轮压力), -1, False) & "kPa"
        ' Register order is low at 68 and high at 69; the high word is passed first.
        DpyData.累计燃油消耗 = ModToolFun.CU16toInt32(_monitorData(Monitor.累计燃油消耗高位), _monitorData(Monitor.累计燃油消耗低位), False, -1) & "L"
        DpyData.多机组总有功功率 = "-"
        DpyData.多机组总无功功率 = "-"
    End Sub

#Region "枚举定义"
    ''' <summary>
    ''' Member values 0 to 6 are the coil addresses SetWriteCMD writes, so reordering or inserting
    ''' members changes which coil each command switches.
    ''' </summary>
    Enum Fun05
        开机
        停机
        试机
        自动
        手动
        发电
        市电
    End Enum
    ''' <summary>
    ''' Byte indexes into RealTimeByteData. JianKong1 is the high byte of status word 0 and
    ''' JianKong2 its low byte, and so on up to JianKong11 at byte 10; JianKong17 = 17 is the low
    ''' byte of word 8. 总数 = 18 is the byte count of a 144-bit read.
    ''' </summary>
    Enum JianKong
        JianKong1
        JianKong2
        JianKong3
        JianKong4
        JianKong5
        JianKong6
        JianKong7
        JianKong8
        JianKong9
        JianKong10
        JianKong11
        JianKong17 = 17
        总数 = 18
    End Enum

    ''' <summary>
    ''' Members of this and the following JianKong enums are bit positions within one status byte.
    ''' 总数 = 8 gives the 总数 - 1 upper bounds used in SetBitData.
    ''' </summary>
    Enum JianKong1 '公共报警
        公共报警 = 0
        公共警告报警
        公共停机报警
        远程模式
        保留
        保留1
        市电带负载
        发电带负载
        总数

    End Enum

    Enum JianKong2 '公共停机报警
        紧急停机 = 0
        超速报警停机
        欠速报警停机
        速度信号丢失停机
        过频报警停机
        欠频报警停机
        过压报警停机
        欠压报警停机
        总数
    End Enum

    Enum JianKong3 '公共停机报警
        发电过流停机 = 0
        起动失败
        水温高报警停机
        油压低报警停机
        频率丢失报警
        输入口停机报警
        燃油位低停机报警
        冷却液低停机报警
        总数
    End Enum

    Enum JianKong4 '公共警告报警
        水温高警告报警 = 0
        油压低警告报警
        发电过流警告报警
        停机失败警告报警
        油位低警告
        充电失败警告
        电池电压过低警告报警
        电池电压过高警告报警
        总数
    End Enum

    Enum JianKong5 '公共警告报警
        输入口警告报警 = 0
        速度信号丢失警告
        冷却液低警告
        温度传感器开路警告
        油压传感器开路警告
        燃油位传感器开路警告
        可编程传感器开路警告
        可编程传感器警告
        总数
    End Enum

    ''' <summary>
    ''' Bits 1 to 3 drive SystemMode and the mode LEDs, while bits 4 to 7 are reported as
    ''' sensor-open shutdowns.
    ''' </summary>
    Enum JianKong6 '公共警告报警
        系统在测试模式 = 0
        系统在自动模式
        系统在手动模式
        系统在停机模式
        温度传感器器开路停机
        油压传感器开路停机
        燃油位传感器开路停机
        可编程传感器开路停机
        总数
    End Enum

    Enum JianKong7 '公共警告报警
        紧急停机输入 = 0
        可编程输入口1
        可编程输入口2
        可编程输入口3
        可编程输入口4
        可编程输入口5
        保留1
        保留2
        总数
    End Enum

    Enum JianKong8 '输出继电器
        起动继电器输出 = 0
        燃油继电器输出
        可编程输出口1
        可编程输出口2
        可编程输出口3
        可编程输出口4
        可编程输出口5
        维护时间到警告
        总数
    End Enum

    ''' <summary>
    ''' Bit 1 drives MainNormal; bits 6 and 7 are listed as warnings.
    ''' </summary>
    Enum JianKong9 '市电
        市电故障 = 0
        市电正常
        市电过压
        市电欠压
        市电缺相
        市电丢失
        充电器充电失败警告
        过功率警告
        总数
    End Enum

    Enum JianKong10 '发电
        发电正常 = 0
        发电过压
        发电欠压
        发电过频
        发电欠频
        发电过流警告
        定时不开机时间内
        ECU警告
        总数
    End Enum

    Enum JianKong11 '发电
        可编程传感器停机 = 0
        维护时间到停机报警
        过功率停机报警
        ECU报警停机
        ECU失败停机
        电流不平衡停机报警
        保留2
        保留3
        总数
    End Enum

    ''' <summary>
    ''' Bits 0 to 3 are reserved, and bit 4 is the only alarm in this byte.
    ''' </summary>
    Enum JianKong17
        保留1 = 0
        保留2
        保留3
        保留4
        燃油泄漏报警
        总数
    End Enum


    ''' <summary>
    ''' 读监控数据枚举定义
    ''' </summary>
    Enum Monitor
        市电UA = 0
        市电UB = 1
        市电UC = 2
        市电UAB = 3
        市电UBC = 4
        市电UCA = 5
        市电频率 = 6
        发电UA = 7
        发电UB = 8
        发电UC = 9
        发电UAB = 10
        发电UBC = 11
        发电UCA = 12
        发电频率 = 13
        ''' <summary>
        ''' Monitor members index MonitorData and equal register offsets from Addr_Monitor. 总数 = 107
        ''' is both the array size and the read count, so adding a register means raising 总数.
        ''' Offsets 14 to 16 are not displayed; the currents come from 104 to 106.
        ''' </summary>
        A相电流 = 14
        B相电流 = 15
        C相电流 = 16
        水温温度值 = 17
        水温电阻值 = 18
        油压值 = 19
        油压电阻值 = 20
        液位值 = 21
        液位电阻值 = 22
        转速 = 23
        电池电压 = 24
        D正电压 = 25
        有功功率 = 26
        无功功率 = 27
        视在功率 = 28
        功率因数 = 29
        可编程传感器值 = 30
        可编程传感器电阻值 = 31
        维护倒计时小时 = 32
        维护倒计时分 = 33
        发电机状态 = 34
        发电机状态延时 = 35
        自动运行状态 = 36
        自动运行状态延时 = 37
        ''' <summary>
        ''' SetDisplayData does not read the ATS registers at 38 and 39 and leaves ATSStatusStr
        ''' empty.
        ''' </summary>
        ATS运行状态 = 38
        ATS运行状态延时 = 39
        市电状态 = 40
        市电状态延时 = 41
        油机运行累计小时高位 = 42
        油机运行累计小时低位 = 43
        油机运行累计分钟 = 44
        油机运行累计秒种 = 45
        累计开机次数高位 = 46
        累计开机次数低位 = 47
        累计电能高位 = 48
        累计电能低位 = 49
        软件版本 = 50
        控制器硬件版本 = 51
        A相有功功率 = 52
        B相有功功率 = 53
        C相有功功率 = 54
        负载输出百分比 = 55
        保留3 = 56
        保留4 = 57
        冷却液位 = 58
        机油温度 = 59
        冷却液压力 = 60
        燃油压力 = 61
        燃油温度 = 62
        进气口温度 = 63
        排气口温度 = 64
        涡轮压力 = 65
        燃油消耗 = 66
        保留5 = 67
        累计燃油消耗低位 = 68
        累计燃油消耗高位 = 69
        单片机内部温度 = 70
        控制器型号 = 71
        控制器时间年 = 72
        控制器时间月 = 73
        控制器时间日 = 74
        控制器时间星期 = 75
        控制器时间时 = 76
        控制器时间分 = 77
        控制器时间秒 = 78
        发布年 = 79
        发布月 = 80
        发布日 = 81
        保留6 = 82
        保留7 = 83
        保留8 = 84
        保留9 = 85
        保留10 = 86
        保留11 = 87
        保留12 = 88
        保留13 = 89
        保留14 = 90
        保留15 = 91
        保留16 = 92
        保留17 = 93
        保留18 = 94
        保留19 = 95
        保留20 = 96
        保留21 = 97
        有功功率_Point = 98
        无功功率_Point = 99
        视在功率_Point = 100
        ''' <summary>
        ''' P1 to P3 feed the per-phase kW fields, while the total power fields use the _Point
        ''' registers just above.
        ''' </summary>
        P1 = 101
        P2 = 102
        P3 = 103
        Ia = 104
        Ib = 105
        Ic = 106
        总数 = 107
    End Enum

#End Region

End Class
