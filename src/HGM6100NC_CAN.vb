' Adapts one family of genset controllers to the shared Gen base, using Modbus-style function
' codes 01, 03 and 05. Init builds two read commands: a bit read of the status flags and a
' register read of the measurement block. GetCmd hands these to the poller, and replies come back
' through SetData by command id. Id 1 is split into bytes and decoded by SetBitData into run
' state, mode, switch positions, LEDs and localized alarm lists; id 2 is stored in MonitorData and
' formatted by SetDisplayData. SetBitData reads DpyData.GenStatus, which only SetDisplayData sets,
' so its running state follows the latest register reply.
Imports System.Collections.Concurrent
Imports GME6.Gen

Public Class HGM6100NC_CAN
    Inherits Gen
    ''' <summary>
    ''' Byte positions within RealTimeByteData; each member names one byte of eight status flags,
    ''' and 总数 counts the 11 bytes.
    ''' </summary>
    Public Enum JianKong As Integer
        JianKong1 = 0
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
        总数
    End Enum
    ''' <summary>
    ''' Bit names for the first status byte, listed from bit 0 upward. SetBitData uses literal bit
    ''' numbers that match this order, for example 2 for the shutdown summary and 6 and 7 for the
    ''' two on-load flags.
    ''' </summary>
    Public Enum JianKong1 As Integer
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
    Public Enum JianKong2 As Integer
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
    Public Enum JianKong3 As Integer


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
    Public Enum JianKong4 As Integer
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
    Public Enum JianKong5 As Integer
        输入口警告报警 = 0
        速度信号丢失警告
        冷却液低警告
        温度传感器开路警告
        油压传感器开路警告
        维护时间到警告
        充电器充电失败警告
        过功率警告
        总数
    End Enum
    ''' <summary>
    ''' Bits 0 to 3 give the operating mode and bits 4 to 7 give shutdowns, which is why SetBitData
    ''' reads this byte twice with different bit ranges.
    ''' </summary>
    Public Enum JianKong6 As Integer
        系统在测试模式 = 0
        系统在自动模式
        系统在手动模式
        系统在停机模式
        温度传感器器开路停机
        油压传感器开路停机
        维护时间到停机报警
        过功率停机报警
        总数
    End Enum
    Public Enum JianKong7 As Integer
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
    Public Enum JianKong8 As Integer
        起动继电器输出 = 0
        燃油继电器输出
        可编程输出口1
        可编程输出口2
        可编程输出口3
        可编程输出口4
        过流故障停机输入
        超速停机输入
        总数
    End Enum
    Public Enum JianKong9 As Integer
        市电故障 = 0
        市电正常
        市电过压
        市电欠压
        市电缺相
        保留1
        保留2
        保留3
        总数
    End Enum
    Public Enum JianKong10 As Integer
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
    ''' <summary>
    ''' Only bits 0 and 1 are decoded, and only for the CAN models, because only those models read
    ''' an eleventh status byte.
    ''' </summary>
    Public Enum JianKong11 As Integer
        ECU停机报警 = 0
        ECU通信失败报警
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        总数
    End Enum
    ''' <summary>
    ''' Register offsets within the block read from Addr_Monitor; 总数 both sizes MonitorData and sets
    ''' the register count of read command 2.
    ''' </summary>
    Public Enum Monitor As Integer
        市电UA = 0
        市电UB
        市电UC
        市电UAB
        市电UBC
        市电UCA
        市电频率
        发电UA
        发电UB
        发电UC
        发电UAB
        发电UBC
        发电UCA
        发电频率
        A相电流
        B相电流
        C相电流
        水温温度值
        水温电阻值
        油压值
        油压电阻值
        液位值
        液位电阻值
        转速
        电池电压
        D正电压
        有功功率
        无功功率
        视在功率
        功率因数
        维护倒计时小时
        维护倒计时分
        保留1
        保留2
        发电机状态
        发电机状态延时
        自动运行状态
        自动运行状态延时
        ATS运行状态
        ATS运行状态延时
        市电状态
        市电状态延时
        油机运行累计小时高位
        油机运行累计小时低位
        油机运行累计分钟
        油机运行累计秒种
        累计开机次数高位
        累计开机次数低位
        累计电能高位
        累计电能低位
        软件版本
        控制器硬件版本
        A相有功功率
        B相有功功率
        C相有功功率
        负载输出百分比
        保留3
        保留4
        冷却液位
        机油温度
        冷却液压力
        燃油压力
        燃油温度
        进气口温度
        排气口温度
        涡轮压力
        燃油消耗
        保留5
        累计燃油消耗低位
        累计燃油消耗高位
        单片机内部温度
        控制器型号
        控制器时间年
        控制器时间月
        控制器时间日
        控制器时间星期
        控制器时间时
        控制器时间分
        控制器时间秒
        发布年
        发布月
        发布日
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        发电UA相序
        发电UB相序
        发电UC相序
        市电UA相序
        市电UB相序
        市电UC相序
        总数

    End Enum
    ''' <summary>
    ''' Coil offsets written by function 05 in SetWriteCMD; the written value is always &amp;HFF00.
    ''' </summary>
    Public Enum Fun05 As Integer
        开机 = 0
        停机
        试机
        自动
        手动
        发电
        市电
    End Enum
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Twelve bytes, enough for the bytes of up to six status words; SetData fills it high byte
    ''' first.
    ''' </summary>
    Private RealTimeByteData(11) As UShort
    Private GenNormalFlag As Boolean = False
    ''' <summary>
    ''' Start addresses of the status bits and the register block; Init copies them into its
    ''' commands, so they must be set before Init runs.
    ''' </summary>
    Public Addr_JianKong As UInt16 = 0
    Public Addr_Monitor As UInt16 = 0

    ''' <summary>
    ''' Each alarm text array holds eight entries indexed by bit number, in simplified Chinese (_C),
    ''' traditional Chinese (_TW) and English (_E); GetAlarmStr picks one array by SysPara.language.
    ''' </summary>
    Public ShutDown1_C() As String = {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警停机", "发电过频报警停机", "发电欠频报警停机 ", "发电过压报警停机 ", "发电欠压报警停机"}
    Public ShutDown1_TW() As String = {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警停機", "發電過頻報警停機", "發電欠頻報警停機 ", "發電過壓報警停機 ", "發電欠壓報警停機"}
    Public ShutDown1_E() As String = {"Emergency Stop Alarm", "Over Speed Alarm ", "Under Speed Alarm", "Lost Speed Alarm ", "Gens Over Freq Alarm", "Gens Under Freq Alarm", "Gens Over Volt Alarm", "Gens Under Volt Alarm"}
    Public ShutDown2_C() As String = {"发电过流报警停机", "起动失败报警停机", "高温报警停机", "低油压报警停机", "无发电报警停机", "输入口报警停机", "低燃油位报警停机", "低冷却液位报警停机"}
    Public ShutDown2_TW() As String = {"發電過流報警停機", "起動失敗報警停機", "高溫報警停機", "低油壓報警停機", "無發電報警停機", "輸入口報警停機", "低燃油位報警停機", "低冷却液位報警停機"}
    Public ShutDown2_E() As String = {"Gens Over Current Alarm ", "Failed to Start Alarm", "High Temp Alarm", "Low Pressure Alarm", "No Gens Freq Alarm", "Input Shutdown Alarm", "Fuel Level Alarm", "Coolant Level Alarm"}
    ''' <summary>
    ''' Entries 0 to 3 repeat the mode names, but SetBitData decodes only bits 4 to 7 through this
    ''' array, so only the last four appear as alarms.
    ''' </summary>
    Public ShutDown3_C() As String = {"系统在测试模式", "系统在自动模式", "系统在手动模式", "系统在停机模式", "温度传感器开路停机", "油压传感器开路停机", "维护时间到停机", "过功率停机报警"}
    Public ShutDown3_TW() As String = {"系統在測試模式", "系統在自動模式", "系統在手動模式", "系統在停機模式", "溫度傳感器開路停機", "油壓傳感器開路停機", "維護時間到停機", "過功率停機報警"}
    Public ShutDown3_E() As String = {"Test Mode", "Auto Mode", "Manual Mode", "Stop Mode", "TempSensor Open Alarm", "Oil Sensor Open Alarm", "Maintenance Shutdown", "Over Power Shutdown"}
    Public ShutDown4_C() As String = {"ECU停机报警", "ECU通信失败报警", "保留", "保留", "保留", "保留", "保留", "保留"}
    Public ShutDown4_TW() As String = {"ECU停機報警", "ECU通信失敗報警", "保留", "保留", "保留", "保留", "保留", "保留"}
    Public ShutDown4_E() As String = {"ECU shutdown", "ECU com fail shutdown", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}
    ''' <summary>
    ''' Only entries 6 and 7 are ever used, for the NC models.
    ''' </summary>
    Public ShutDown5_C() As String = {"起动继电器输出", "燃油继电器输出", "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", "过流故障停机报警", "超速停机输入报警"}
    Public ShutDown5_TW() As String = {"起動繼電器輸出", "燃油繼電器輸出", "可編程輸出口1", "可編程輸出口2", "可編程輸出口3", "可編程輸出口4", "過流故障停機報警", "超速停機輸入報警"}
    Public ShutDown5_E() As String = {"起动继电器输出", "燃油继电器输出", "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", "IDMT Fault Shutdown", "Mech.Over Speed Shut."}
    Public Alarm1_C() As String = {"高温警告", "低油压警告", "发电过流警告", "停机失败警告", "燃油位低警告", "充电失败警告", "电池欠压警告", "电池过压警告"}
    Public Alarm1_TW() As String = {"高溫警告", "低油壓警告", "發電過流警告", "停機失敗警告", "燃油位低警告", "充電失敗警告", "電池欠壓警告", "電池過壓警告"}
    Public Alarm1_E() As String = {"High Temperature Warn", "Low Pressure Warn", "Gens Over Current Warn", "Failed to Stop Warn", "Fuel Level Warn", "Failed to Charge Warn", "Under Battery Warn", "Over Battery Warn"}
    Public Alarm2_C() As String = {"输入口警告", "速度信号丢失警告", "低冷却液位警告", "温度传感器开路警告", "油压传感器开路警告", "维护时间到警告", "充电器充电失败警告", "过功率警告"}
    Public Alarm2_TW() As String = {"輸入口警告", "速度信號丟失警告", "低冷却液位警告", "溫度傳感器開路警告", "油壓傳感器開路警告", "維護時間到警告", "充電器充電失敗警告", "過功率警告"}
    Public Alarm2_E() As String = {"Input Warn", "Lost Speed Warn", "Coolant Level Warn", "Temp Sensor Open Warn", "Oil Sensor  Open Warn", "Maintenance Warn", "Failed to Charge IN", "Over Power Warn"}
    ''' <summary>
    ''' Only entry 7 is ever used; it is read from bit 7 of the tenth status byte.
    ''' </summary>
    Public Alarm3_C() As String = {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "发电过流警告", "定时不开机时间内", "ECU警告"}
    Public Alarm3_TW() As String = {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "發電過流警告", "定时不开机时间内", "ECU警告"}
    Public Alarm3_E() As String = {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "OverCurrent Warn", "定时不开机时间内", "ECU Warn"}

    ''' <summary>
    ''' Indexed by the controller's generator state register; index 9 is normal running, which
    ''' SetBitData and SetDisplayData treat as the running state.
    ''' </summary>
    Public GensStatus_C() As String = {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    Public GensStatus_TW() As String = {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    Public GensStatus_E() As String = {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}
    ''' <summary>
    ''' Indexed 0 to 2 for auto, manual and stop, in the order SetBitData tests status byte bits 1
    ''' to 3.
    ''' </summary>
    Public SytemMode_C() As String = {"系统在自动模式", "系统在手动模式", "系统在停机模式"}
    Public SytemMode_TW() As String = {"系統在自動模式", "系統在手動模式", "系統在停機模式"}
    Public SytemMode_E() As String = {"Auto Mode", "Manual Mode", "Stop Mode"}

    ''' <summary>
    ''' Sizes the data buffers and registers the read commands for the model in GenInfo.ModType; it
    ''' must run before GetCmd or SetData.
    ''' </summary>
    Public Overrides Sub Init()
        ' ReDim with bound 5 gives six words for the CAN models and five otherwise, which is
        ' enough to hold 11 or 10 status bytes.
        If (GenInfo.ModType = EnumClass.EnumModType.HGM6110CAN Or GenInfo.ModType = EnumClass.EnumModType.HGM6120CAN) Then
            ReDim AlarmData(5)
        Else
            ReDim AlarmData(4)
        End If
        ' Allocates one register slot per Monitor member, so each Monitor value indexes
        ' MonitorData directly.
        ReDim MonitorData(Monitor.总数 - 1)
        CmdReadDataDic = New System.Collections.Generic.Dictionary(Of Integer, _CmdData)
        CmdWriteDataDic = New System.Collections.Generic.Dictionary(Of Integer, _CmdData)
        If (GenInfo.ModType = EnumClass.EnumModType.HGM6110CAN Or GenInfo.ModType = EnumClass.EnumModType.HGM6120CAN) Then
            ' Reads 11 bytes (88 bits) of status flags on CAN models so that byte JianKong11,
            ' carrying the ECU alarms, is included; other models read 80 bits.
            CmdReadDataDic.Add(1, New _CmdData(GenInfo.ModAddr, &H1, Addr_JianKong, 11 * 8))
        Else
            CmdReadDataDic.Add(1, New _CmdData(GenInfo.ModAddr, &H1, Addr_JianKong, 10 * 8))
        End If
        ' Reads the whole register block in one request; SetData stores the reply starting at
        ' MonitorData(0), so offsets match the Monitor enum.
        CmdReadDataDic.Add(2, New _CmdData(GenInfo.ModAddr, &H3, Addr_Monitor, Monitor.总数))
        ' TryAdd leaves any existing list in place, so calling Init again keeps the same two alarm
        ' lists.
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.停机报警, New List(Of String))
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.警告, New List(Of String))
    End Sub
    ''' <summary>
    ''' Returns the same dictionary built by Init, so the poller sees read command ids 1 and 2.
    ''' </summary>
    Public Overrides Function GetCmd() As System.Collections.Generic.Dictionary(Of Integer, _CmdData)
        Return CmdReadDataDic
    End Function
    ''' <summary>
    ''' Rebuilds the pending write set on each call: at most one coil write under id 10, always
    ''' followed by a status read under id 1. An unmatched command therefore queues only the status
    ''' read.
    ''' </summary>
    Public Overrides Sub SetWriteCMD(ByVal cmd As EnumClass.EnumWriteCMD, Optional ByVal datas() As UShort = Nothing)
        CmdWriteDataDic.Clear()
        'Call CMD05设置和读取一个单个的UInt8的值
        'Address:操作的地址
        'Info:操作的值
        Select Case cmd
            Case EnumClass.EnumWriteCMD.停机
                ' &HFF00 is the Modbus value that switches a coil on; the coil address itself
                ' selects the action.
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.停机, &HFF00))
            Case EnumClass.EnumWriteCMD.自动
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.自动, &HFF00))
            Case EnumClass.EnumWriteCMD.手动
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.手动, &HFF00))
            Case EnumClass.EnumWriteCMD.开机
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.开机, &HFF00))
            Case EnumClass.EnumWriteCMD.合闸
                ' HGM6110CAN and HGM6110NC swap the two load coils: for them, close drives the
                ' mains coil and open drives the generator coil, while other models do the
                ' reverse.
                If (GenInfo.ModType = EnumClass.EnumModType.HGM6110CAN Or GenInfo.ModType = EnumClass.EnumModType.HGM6110NC) Then
                    CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.市电, &HFF00))
                Else
                    CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.发电, &HFF00))
                End If
            Case EnumClass.EnumWriteCMD.分闸
                If (GenInfo.ModType = EnumClass.EnumModType.HGM6110CAN Or GenInfo.ModType = EnumClass.EnumModType.HGM6110NC) Then
                    CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.发电, &HFF00))
                Else
                    CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.市电, &HFF00))
                End If
        End Select
        ' Queues a status read after the command so the new switch and mode flags are fetched; its
        ' length matches the read set up in Init for the same model.
        If (GenInfo.ModType = EnumClass.EnumModType.HGM6110CAN Or GenInfo.ModType = EnumClass.EnumModType.HGM6120CAN) Then
            CmdWriteDataDic.Add(1, New _CmdData(GenInfo.ModAddr, &H1, Addr_JianKong, 11 * 8))
        Else
            CmdWriteDataDic.Add(1, New _CmdData(GenInfo.ModAddr, &H1, Addr_JianKong, 10 * 8))
        End If
    End Sub
    ''' <summary>
    ''' Routes a reply by the command id it answered. A Nothing reply is ignored, and ids other than
    ''' 1 and 2 do nothing.
    ''' </summary>
    Public Overrides Sub SetData(ByVal id As Integer, ByVal ReDatas() As UInt16)
        If (ReDatas Is Nothing) Then
            Exit Sub
        End If
        Select Case id
            Case 1
                Dim LstDatas() As UInt16
                ' Allocating with ReDatas.Length - 1 sizes the copy to the reply. Array.Copy then
                ' requires the reply to fit in AlarmData (6 or 5 words) and, after splitting, in
                ' the 12 bytes of RealTimeByteData.
                ReDim LstDatas(ReDatas.Length - 1)
                Array.Copy(ReDatas, LstDatas, ReDatas.Length)
                Array.Copy(ReDatas, AlarmData, ReDatas.Length)
                For i As Integer = 0 To LstDatas.Length - 1
                    ' Splits each word high byte first. For example, word 0 = &H1234 puts &H12 in
                    ' byte 0 (JianKong1) and &H34 in byte 1 (JianKong2). Both halves are at most
                    ' 255, so the later Byte conversion in GetAlarmStr cannot overflow.
                    RealTimeByteData(i * 2) = LstDatas(i) >> 8
                    RealTimeByteData(i * 2 + 1) = LstDatas(i) And &HFF
                Next
                ' Decodes from the byte array rather than the raw words, so each JianKong index
                ' selects one byte.
                SetBitData(RealTimeByteData, DisplayData, AlarmDic)
            Case 2
                ' The copy starts at offset 0, so a short reply updates only the leading registers
                ' and leaves the rest at their previous values.
                Array.Copy(ReDatas, MonitorData, ReDatas.Length)
                ' kWValue and kvarValue are kept as values separate from the formatted display
                ' strings.
                kWValue = ModToolFun.GetMonitorValue(MonitorData(Monitor.有功功率), 0, True)
                kvarValue = ModToolFun.GetMonitorValue(MonitorData(Monitor.无功功率), 0, True)
                SetDisplayData(MonitorData, DisplayData, AlarmDic)
        End Select
    End Sub


    ''' <summary>
    ''' 分析保存MonitorData[]的数据到DpyData
    ''' </summary>
    Public Overrides Sub SetBitData(ByVal _monitorData() As UInt16, ByRef DpyData As _DisplayData, ByRef AlmDic As ConcurrentDictionary(Of EnumClass.EnumAlarmType, List(Of String)))
        ' Bit 0 is the common alarm flag, and bits 7 and 6 of this byte give the generator and
        ' mains on-load states.
        DpyData.CommAlarm = ModToolFun.BitDataN(_monitorData(JianKong.JianKong1), 0)
        DpyData.GenCloseStatus = ModToolFun.BitDataN(_monitorData(JianKong.JianKong1), 7)
        ' Priority decides the run state: the shutdown bit wins over the warning bit, which wins
        ' over generator state 9. For example, bits 1 and 2 both set give 停机报警.
        If ModToolFun.BitDataN(_monitorData(JianKong.JianKong1), 2) Then
            DpyData.RunStatus = EnumClass.EnumRunStatus.停机报警
        ElseIf ModToolFun.BitDataN(_monitorData(JianKong.JianKong1), 1) Then
            DpyData.RunStatus = EnumClass.EnumRunStatus.警告报警
        ElseIf (DpyData.GenStatus = 9) Then
            DpyData.RunStatus = EnumClass.EnumRunStatus.正常运行
        Else
            DpyData.RunStatus = EnumClass.EnumRunStatus.正常停机
        End If
        ' Test mode (bit 0) is not mapped here, so with only that bit set SystemMode becomes an
        ' empty string.
        If ModToolFun.BitDataN(_monitorData(JianKong.JianKong6), 1) Then
            DpyData.SystemMode = Common.GetLanStr(0, SytemMode_C, SytemMode_TW, SytemMode_E)
        ElseIf ModToolFun.BitDataN(_monitorData(JianKong.JianKong6), 2) Then
            DpyData.SystemMode = Common.GetLanStr(1, SytemMode_C, SytemMode_TW, SytemMode_E)
        ElseIf ModToolFun.BitDataN(_monitorData(JianKong.JianKong6), 3) Then
            DpyData.SystemMode = Common.GetLanStr(2, SytemMode_C, SytemMode_TW, SytemMode_E)
        Else
            DpyData.SystemMode = ""
        End If
        ' GenStatus comes from the last register reply, so before any id 2 reply both this test
        ' and the one above use whatever value DpyData already held.
        If DpyData.GenStatus = 9 Then
            DpyData.GenNormal = True
        Else
            DpyData.GenNormal = False
        End If



        ' Bit 1 of the mains status byte is its 正常 flag.
        DpyData.MainNormal = ModToolFun.BitDataN(_monitorData(JianKong.JianKong9), 1)
        DpyData.MainCloseStatus = ModToolFun.BitDataN(_monitorData(JianKong.JianKong1), 6)

        DpyData.LedStop = ModToolFun.BitDataN(_monitorData(JianKong.JianKong6), 3)
        DpyData.LedAuto = ModToolFun.BitDataN(_monitorData(JianKong.JianKong6), 1)
        DpyData.LedManual = ModToolFun.BitDataN(_monitorData(JianKong.JianKong6), 2)


        DpyData.LedAlarmMute = False
        ' Each list is cleared before refilling, so it shows only the bits set in this reply.
        AlmDic(EnumClass.EnumAlarmType.停机报警).Clear()
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong2), 0, 7, ShutDown1_C, ShutDown1_TW, ShutDown1_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong3), 0, 7, ShutDown2_C, ShutDown2_TW, ShutDown2_E)
        ' Starts at bit 4 because bits 0 to 3 of this byte are mode flags, not shutdowns.
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong6), 4, 7, ShutDown3_C, ShutDown3_TW, ShutDown3_E)
        ' The NC models add the two fault inputs at bits 6 and 7 of byte JianKong8, and the CAN
        ' models add the ECU alarms; a model outside both pairs gets neither group.
        If (GenInfo.ModType = EnumClass.EnumModType.HGM6110NC Or GenInfo.ModType = EnumClass.EnumModType.HGM6120NC) Then
            GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong8), 6, 7, ShutDown5_C, ShutDown5_TW, ShutDown5_E)
        End If
        If (GenInfo.ModType = EnumClass.EnumModType.HGM6110CAN Or GenInfo.ModType = EnumClass.EnumModType.HGM6120CAN) Then
            GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong11), 0, 1, ShutDown4_C, ShutDown4_TW, ShutDown4_E)
        End If
        AlmDic(EnumClass.EnumAlarmType.警告).Clear()
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong4), 0, 7, Alarm1_C, Alarm1_TW, Alarm1_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong5), 0, 7, Alarm2_C, Alarm2_TW, Alarm2_E)
        ' Only bit 7 (ECU warning) of this byte is reported; bits 0 to 6 are generator state
        ' flags, not warnings.
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong10), 7, 7, Alarm3_C, Alarm3_TW, Alarm3_E)
        ' Runs after both lists are rebuilt, so it sees the complete alarm set for this reply.
        Common.SaveAlarmData(Me)
    End Sub
    ''' <summary>
    ''' Adds one localized text to AlmDic(key) for each set bit from startID to endID inclusive. The
    ''' text arrays must have entries up to endID.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef AlmDic As ConcurrentDictionary(Of EnumClass.EnumAlarmType, List(Of String)), ByVal key As EnumClass.EnumAlarmType, ByVal DataB As Byte, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        For FaultIdx As Byte = startID To endID
            If (ModToolFun.BitDataN(DataB, FaultIdx)) Then
                ' Language 0 selects simplified and 1 traditional; any other value falls back to
                ' English.
                If SysPara.language = 0 Then
                    AlmDic(key).Add(Str_C(FaultIdx))
                ElseIf SysPara.language = 1 Then
                    AlmDic(key).Add(Str_TW(FaultIdx))
                Else
                    AlmDic(key).Add(Str_E(FaultIdx))
                End If
            End If
        Next
    End Sub

    '当有数据返回更新到内存时的处理程序
    Public Overrides Sub SetDisplayData(ByVal _monitorData() As UInt16, ByRef DpyData As _DisplayData, ByRef AlmDic As ConcurrentDictionary(Of EnumClass.EnumAlarmType, List(Of String)))
        '发电机状态
        DpyData.GenStatus = _monitorData(Monitor.发电机状态)
        ' States 0, 2, 8, 9 and 14 show no countdown. Other states append the delay register when
        ' it is nonzero, for example state 3 with delay 5 giving "Cranking 5s" in English.
        Select Case _monitorData(Monitor.发电机状态)
            Case 0, 2, 8, 9, 14
                DpyData.GenStatusStr = GetLanStr(_monitorData(Monitor.发电机状态), GensStatus_C, GensStatus_TW, GensStatus_E)
            Case Else
                If _monitorData(Monitor.发电机状态延时) <> 0 Then
                    DpyData.GenStatusStr = GetLanStr(_monitorData(Monitor.发电机状态), GensStatus_C, GensStatus_TW, GensStatus_E) & " " & _monitorData(Monitor.发电机状态延时) & "s"
                Else
                    DpyData.GenStatusStr = GetLanStr(_monitorData(Monitor.发电机状态), GensStatus_C, GensStatus_TW, GensStatus_E)
                End If
        End Select
        DpyData.ATSStatusStr = ""
        ' Each value goes through GetMonitorValue with a per-field second argument and sign flag,
        ' and a unit is appended to the result.
        DpyData.总有功功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.有功功率), -1, True) & "kW"
        DpyData.总无功功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.无功功率), -1, True) & "kvar"
        DpyData.总视在功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.视在功率), -1, True) & "kVA"
        DpyData.平均功率因数 = ModToolFun.GetMonitorValue(_monitorData(Monitor.功率因数), 2, True)
        DpyData.转速 = ModToolFun.GetMonitorValue(_monitorData(Monitor.转速), -1, False) & "r/min"
        DpyData.温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.水温温度值), -1, False) & "°C"
        DpyData.机油压力 = ModToolFun.GetMonitorValue(_monitorData(Monitor.油压值), -1, False) & "kPa"
        DpyData.燃油位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.液位值), -1, False) & "%"
        DpyData.电池电压 = ModToolFun.GetMonitorValue(_monitorData(Monitor.电池电压), 1, False) & "V"
        ' Hours are split into a high part counted in units of 10000 and a low part, for example
        ' high 1 and low 2345 giving 12345. UShort times an Integer literal is computed as
        ' Integer, so 65535 * 10000 + 65535 still fits.
        DpyData.运行时间 = (_monitorData(Monitor.油机运行累计小时高位) * 10000 + _monitorData(Monitor.油机运行累计小时低位)) & ":" & _monitorData(Monitor.油机运行累计分钟) & ":" & _monitorData(Monitor.油机运行累计秒种)
        DpyData.开机次数 = _monitorData(Monitor.累计开机次数高位) * 10000 + _monitorData(Monitor.累计开机次数低位)

        ' The bus (母排) fields are filled from the mains registers. Voltages are shown as raw
        ' register values with no scaling.
        DpyData.母排UAB = _monitorData(Monitor.市电UAB) & "V"
        DpyData.母排UBC = _monitorData(Monitor.市电UBC) & "V"
        DpyData.母排UCA = _monitorData(Monitor.市电UCA) & "V"
        DpyData.母排UA = _monitorData(Monitor.市电UA) & "V"
        DpyData.母排UB = _monitorData(Monitor.市电UB) & "V"
        DpyData.母排UC = _monitorData(Monitor.市电UC) & "V"

        DpyData.母排UA相位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.市电UA相序), -1, False) & "°"
        DpyData.母排UB相位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.市电UB相序), -1, False) & "°"
        DpyData.母排UC相位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.市电UC相序), -1, False) & "°"

        DpyData.母排频率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.市电频率), 1, True) & "Hz"
        DpyData.发电UAB = _monitorData(Monitor.发电UAB) & "V"
        DpyData.发电UBC = _monitorData(Monitor.发电UBC) & "V"
        DpyData.发电UCA = _monitorData(Monitor.发电UCA) & "V"
        DpyData.发电UA = _monitorData(Monitor.发电UA) & "V"
        DpyData.发电UB = _monitorData(Monitor.发电UB) & "V"
        DpyData.发电UC = _monitorData(Monitor.发电UC) & "V"

        DpyData.发电UA相位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.发电UA相序), -1, False) & "°"
        DpyData.发电UB相位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.发电UB相序), -1, False) & "°"
        DpyData.发电UC相位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.发电UC相序), -1, False) & "°"

        DpyData.发电频率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.发电频率), 1, True) & "Hz"
        DpyData.IA = ModToolFun.GetMonitorValue(_monitorData(Monitor.A相电流), 0, False) & "A"
        DpyData.IB = ModToolFun.GetMonitorValue(_monitorData(Monitor.B相电流), 0, False) & "A"
        DpyData.IC = ModToolFun.GetMonitorValue(_monitorData(Monitor.C相电流), 0, False) & "A"
        DpyData.A相有功功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.A相有功功率), 0, True) & "kW"
        DpyData.B相有功功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.B相有功功率), 0, True) & "kW"
        DpyData.C相有功功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.C相有功功率), 0, True) & "kW"
        DpyData.A相无功功率 = "-"
        DpyData.B相无功功率 = "-"
        DpyData.C相无功功率 = "-"
        DpyData.A相视在功率 = "-"
        DpyData.B相视在功率 = "-"
        DpyData.C相视在功率 = "-"
        DpyData.A相功率因数 = "-"
        DpyData.B相功率因数 = "-"
        DpyData.C相功率因数 = "-"
        ' Uses the same high times 10000 plus low scheme as the run hours and start count.
        DpyData.累计有功电能 = (_monitorData(Monitor.累计电能高位) * 10000 + _monitorData(Monitor.累计电能低位)) & "kWh"
        DpyData.累计无功电能 = "-"
        DpyData.累计视在电能 = "-"
        DpyData.可编程传感器1 = "-"
        DpyData.可编程传感器2 = "-"
        ' The model name comes from GenInfo.ModType rather than the 控制器型号 register.
        DpyData.控制器型号 = ModNames(GenInfo.ModType)
        ' Version registers hold tenths, for example 23 becoming "V 2.3".
        DpyData.软件版本号 = "V " & Format(_monitorData(Monitor.软件版本) / 10, "0.0")
        DpyData.硬件版本号 = "V " & Format(_monitorData(Monitor.控制器硬件版本) / 10, "0.0")

        DpyData.燃油温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.燃油温度), -1, False) & "°C"
        DpyData.燃油消耗 = ModToolFun.GetMonitorValue(_monitorData(Monitor.燃油消耗), 1, False) & "L/h"
        DpyData.进气口温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.进气口温度), -1, False) & "°C"
        DpyData.排气口温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.排气口温度), -1, False) & "°C"
        DpyData.冷却液位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.冷却液位), -1, False) & "%"
        DpyData.冷却液压力 = ModToolFun.GetMonitorValue(_monitorData(Monitor.冷却液压力), -1, False) & "kPa"
        DpyData.机油温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.机油温度), -1, False) & "°C"
        DpyData.燃油压力 = ModToolFun.GetMonitorValue(_monitorData(Monitor.燃油压力), -1, False) & "kPa"
        DpyData.涡轮压力 = ModToolFun.GetMonitorValue(_monitorData(Monitor.涡轮压力), -1, False) & "kPa"

        ' The fuel total is joined from two registers by CU16toInt32 rather than by the times
        ' 10000 scheme used for the hour, start and energy counters.
        DpyData.累计燃油消耗 = ModToolFun.CU16toInt32(_monitorData(Monitor.累计燃油消耗高位), _monitorData(Monitor.累计燃油消耗低位), False, -1) & "L"
        DpyData.多机组总有功功率 = "-"
        DpyData.多机组总无功功率 = "-"

    End Sub
End Class
