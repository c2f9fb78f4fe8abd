''' <summary>
''' Polls one generator controller and turns its replies into display text and alarm lists. Init
''' builds two read commands using Modbus function codes: code 1 reads 176 status coils at
''' Addr_JianKong, and code 3 reads 111 registers at Addr_Monitor. GetCmd hands these commands to
''' the caller. Replies return through SetData by command id. For id 1, the 11 coil words are split
''' into 22 bytes, and SetBitData derives run status, mode, LED flags and four alarm lists from
''' their bits. For id 2, the registers are stored and SetDisplayData formats them with units.
''' SetBitData reads the GenStatus value that only SetDisplayData writes, so its run status follows
''' the latest register reply already processed. SetWriteCMD rebuilds the write dictionary as one
''' coil-on command plus a status re-read.
''' </summary>
Public Class HGM8140
    Inherits Gen

#Region "枚举"

    ''' <summary>
    ''' Byte positions in RealTimeByteData: JianKong1 is byte 0 through JianKong22 at byte 21. 总数 =
    ''' 22 matches the 22 bytes unpacked from the 176 coils (22 × 8) that command 1 reads.
    ''' </summary>
    Enum JianKong As Integer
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
        JianKong12
        JianKong13
        JianKong14
        JianKong15
        JianKong16
        JianKong17
        JianKong18
        JianKong19
        JianKong20
        JianKong21
        JianKong22
        总数
    End Enum

    ''' <summary>
    ''' Register offsets within the block read by command 2; each member indexes MonitorData
    ''' directly. Counting from 保留1 = 0 puts 发电机状态 at 34 and 总数 at 111, which equals the 111
    ''' registers requested and the MonitorData(110) size set in Init. Inserting or removing a
    ''' member shifts every later offset.
    ''' </summary>
    Enum Monitor As Integer
        保留1 = 0
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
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
        燃油位值
        燃油位电阻值
        转速
        电池电压
        D正电压
        有功功率
        无功功率
        视在功率
        功率因数
        维护倒计时小时
        维护倒计时分
        保留8
        保留9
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
        ''' <summary>
        ''' Per-phase active power sits at 52–54, while per-phase power factor, reactive power and
        ''' apparent power sit much later, at 98–106. The full 111-register read is therefore needed
        ''' for those later fields.
        ''' </summary>
        A相有功功率
        B相有功功率
        C相有功功率
        负载输出百分比
        保留10
        保留11
        冷却液位
        机油温度
        冷却液压力
        燃油压力
        燃油温度
        进气口温度
        排气口温度
        涡轮压力
        燃油消耗
        保留12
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
        保留13
        保留14
        保留15
        保留16
        ''' <summary>
        ''' These six members occupy offsets 86–91; keeping them in place holds the phase-angle
        ''' members that follow at 92–94.
        ''' </summary>
        mtuHoursH
        mtuHours
        mtuFc
        mtuDroop
        mtuSpeedDemand
        mtuSSD
        发电UA相位
        发电UB相位
        发电UC相位
        保留17
        保留18
        保留19
        ''' <summary>
        ''' Per-phase power factors at 98–100 are formatted with the same GetMonitorValue arguments
        ''' as the average power factor at offset 29.
        ''' </summary>
        A相功率因数
        B相功率因数
        C相功率因数
        A相无功功率
        B相无功功率
        C相无功功率
        A相视在功率
        B相视在功率
        C相视在功率
        传感器公共端
        可编程4电阻值
        可编程4数值
        电池组电压值
        总数
    End Enum

    ''' <summary>
    ''' Bit positions within byte 0. Bit 2 or bit 4 makes SetBitData report a shutdown, bit 1 or bit
    ''' 5 a warning, and bit 7 drives GenCloseStatus.
    ''' </summary>
    Enum JianKong1
        公共报警 = 0
        公共警告报警
        公共停机报警
        远程模式
        公共跳闸停机
        公共跳闸不停机
        保留2
        发电带负载
        总数
    End Enum

    ''' <summary>
    ''' Bits of byte 1; all eight are scanned, and bit n selects element n of the ShutDown1 text
    ''' arrays.
    ''' </summary>
    Enum JianKong2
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

    ''' <summary>
    ''' Bits of byte 2, listed through the ShutDown2 arrays by the same bit-to-index rule.
    ''' </summary>
    Enum JianKong3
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

    ''' <summary>
    ''' Bits of byte 3, listed as warnings through the Alarm1 arrays.
    ''' </summary>
    Enum JianKong4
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

    ''' <summary>
    ''' Bits of byte 4, listed as warnings through the Alarm2 arrays.
    ''' </summary>
    Enum JianKong5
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
    ''' Byte 5 mixes mode flags and alarms: bits 1–3 pick the system mode and mode LEDs, while only
    ''' bits 4–7 feed ShutDown3 text, which is why that scan starts at 4.
    ''' </summary>
    Enum JianKong6
        战争模式 = 0
        系统在自动模式
        系统在手动模式
        系统在停机模式
        温度传感器器开路停机
        油压传感器开路停机
        维护时间到停机报警
        过功率停机报警
        总数
    End Enum

    Enum JianKong7
        紧急停机输入 = 0
        可编程输入口1
        可编程输入口2
        可编程输入口3
        可编程输入口4
        可编程输入口5
        可编程输入口6
        保留2
        总数
    End Enum

    Enum JianKong8
        起动继电器输出 = 0
        燃油继电器输出
        可编程输出口1
        可编程输出口2
        可编程输出口3
        可编程输出口4
        可编程输出口5
        保留4
        总数
    End Enum

    Enum JianKong9
        保留1 = 0
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        总数
    End Enum

    ''' <summary>
    ''' Byte 9: only bit 7 is scanned, so Alarm3 element 7 is the only text it can add to the
    ''' warnings.
    ''' </summary>
    Enum JianKong10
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
    ''' Byte 10: only bits 0–2 are scanned into ShutDown4 text.
    ''' </summary>
    Enum JianKong11
        ECU停机报警 = 0
        ECU通信失败报警
        逆功率停机报警
        远程模式
        保留3
        保留4
        保留5
        保留6
        总数
    End Enum

    ''' <summary>
    ''' Byte 11: bits 0–4 are scanned into ShutDown5 text.
    ''' </summary>
    Enum JianKong12
        传感器4开路停机报警 = 0
        传感器4高停机报警
        传感器4低停机报警
        水温高停机报警输入
        油压低停机报警输入
        保留3
        保留4
        保留5
        总数
    End Enum

    ''' <summary>
    ''' Byte 12: all eight bits are scanned, so a set bit 6 or 7 adds the 保留/Reserved text from
    ''' ShutDown6.
    ''' </summary>
    Enum JianKong13
        输入口1停机报警 = 0
        输入口2停机报警
        输入口3停机报警
        输入口4停机报警
        输入口5停机报警
        输入口6停机报警
        保留7
        保留8
        总数
    End Enum

    ''' <summary>
    ''' Byte 13: all eight bits map onto Alarm4 warning text.
    ''' </summary>
    Enum JianKong14
        RS232接口显示通信失败警告 = 0
        CAN扩展显示1通信失败警告
        CAN扩展显示2通信失败警告
        CAN扩展显示3通信失败警告
        发电过压警告
        发电欠压警告
        发电过频警告
        发电欠频警告
        总数
    End Enum

    ''' <summary>
    ''' Byte 14: only bits 0–5 are scanned into Alarm5 text.
    ''' </summary>
    Enum JianKong15
        传感器4开路警告报警 = 0
        传感器4高警告报警
        传感器4低警告报警
        逆功率警告报警
        水温高警告报警输入
        油压低警告报警输入
        保留7
        保留8
        总数
    End Enum

    Enum JianKong16
        输入口1警告报警 = 0
        输入口2警告报警
        输入口3警告报警
        输入口4警告报警
        输入口5警告报警
        输入口6警告报警
        保留7
        保留8
        总数
    End Enum

    ''' <summary>
    ''' Byte 16: bit 0 sets CommAlarm, and the whole byte also feeds Alarm7 warning text.
    ''' </summary>
    Enum JianKong17
        CAN通信失败警告 = 0
        燃油泵故障警告
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        总数
    End Enum

    Enum JianKong18
        保留1 = 0
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        总数
    End Enum

    ''' <summary>
    ''' Byte 18, listed as trip-shutdown alarms through Trip_Shutdown1.
    ''' </summary>
    Enum JianKong19
        过流跳闸停机 = 0
        维护时间到跳闸停机
        逆功率跳闸停机
        过功率跳闸停机
        输入口1跳闸停机
        输入口2跳闸停机
        输入口3跳闸停机
        输入口4跳闸停机
        总数
    End Enum

    ''' <summary>
    ''' Byte 19, listed as trip-shutdown alarms through Trip_Shutdown2.
    ''' </summary>
    Enum JianKong20
        输入口5跳闸停机 = 0
        输入口6跳闸停机
        过压跳闸停机
        欠压跳闸停机
        过频跳闸停机
        欠频跳闸停机
        保留5
        保留6
        总数
    End Enum

    ''' <summary>
    ''' Byte 20, listed as trip alarms through Trip1.
    ''' </summary>
    Enum JianKong21
        过流跳闸不停机 = 0
        维护时间到跳闸不停机
        逆功率跳闸不停机
        过功率跳闸不停机
        输入口1跳闸不停机
        输入口2跳闸不停机
        输入口3跳闸不停机
        输入口4跳闸不停机
        总数
    End Enum

    ''' <summary>
    ''' Byte 21, listed as trip alarms through Trip2.
    ''' </summary>
    Enum JianKong22
        输入口5跳闸不停机 = 0
        输入口6跳闸不停机
        过压跳闸不停机
        欠压跳闸不停机
        过频跳闸不停机
        欠频跳闸不停机
        保留5
        保留6
        总数
    End Enum

    ''' <summary>
    ''' Coil offsets sent by SetWriteCMD as the address of a single-coil write (开机 = 0 through
    ''' 禁止远程模式 = 8). Reordering members changes which coil is switched.
    ''' </summary>
    Enum Fun05
        开机 = 0
        停机
        试机
        自动
        手动
        发电
        市电
        远程模式
        禁止远程模式
    End Enum
#End Region

    ''' <summary>
    ''' Holds the 22 status bytes unpacked from command 1's 11 words, with each word's high byte at
    ''' the even index; the JianKong enum indexes it.
    ''' </summary>
    Private RealTimeByteData(21) As UInt16
    Private GenNormalFlag As Boolean = False
    ''' <summary>
    ''' Both start addresses default to 0 and are copied into command entries when Init and
    ''' SetWriteCMD run, so they must be set before those calls.
    ''' </summary>
    Public Addr_JianKong As UInt16 = 0
    Public Addr_Monitor As UInt16 = 0

    '停机报警
    Public ShutDown1_C() As String = {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警停机", "发电过频报警停机", "发电欠频报警停机 ", "发电过压报警停机 ", "发电欠压报警停机"}
    ''' <summary>
    ''' GetAlarmStr chooses _C, _TW or _E by SysPara.language 0, 1 or any other value. Each array
    ''' holds eight entries indexed by bit number, so the three must keep the same order.
    ''' </summary>
    Public ShutDown1_TW() As String = {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警停機", "發電過頻報警停機", "發電欠頻報警停機 ", "發電過壓報警停機 ", "發電欠壓報警停機"}
    Public ShutDown1_E() As String = {"Emergency Stop Alarm", "Over Speed Alarm ", "Under Speed Alarm", "Lost Speed Alarm ", "Gens Over Freq Alarm", "Gens Under Freq Alarm", "Gens Over Volt Alarm", "Gens Under Volt Alarm"}
    Public ShutDown2_C() As String = {"发电过流报警停机", "起动失败报警停机", "高温报警停机", "低油压报警停机", "无发电报警停机", "输入口报警停机", "低燃油位报警停机", "低冷却液位报警停机"}
    Public ShutDown2_TW() As String = {"發電過流報警停機", "起動失敗報警停機", "高溫報警停機", "低油壓報警停機", "無發電報警停機", "輸入口報警停機", "低燃油位報警停機", "低冷却液位報警停機"}
    Public ShutDown2_E() As String = {"Gens Over Current Alarm ", "Failed to Start Alarm", "High Temp Alarm", "Low Pressure Alarm", "No Gens Freq Alarm", "Input Shutdown Alarm", "Fuel Level Alarm", "Coolant Level Alarm"}
    Public ShutDown3_C() As String = {"系统在测试模式", "系统在自动模式", "系统在手动模式", "系统在停机模式", "温度传感器开路停机", "油压传感器开路停机", "维护时间到停机", "过功率停机报警"}
    Public ShutDown3_TW() As String = {"系統在測試模式", "系統在自動模式", "系統在手動模式", "系統在停機模式", "溫度傳感器開路停機", "油壓傳感器開路停機", "維護時間到停機", "過功率停機報警"}
    Public ShutDown3_E() As String = {"Test Mode", "Auto Mode", "Manual Mode", "Stop Mode", "TempSensor Open Alarm", "Oil Sensor Open Alarm", "Maintenance Shutdown", "Over Power Shutdown"}
    Public ShutDown4_C() As String = {"ECU停机报警", "ECU通信失败报警", "逆功率停机报警", "保留", "保留", "保留", "保留", "保留"}
    Public ShutDown4_TW() As String = {"ECU停機報警", "ECU通信失敗報警", "逆功率停機報警", "保留", "保留", "保留", "保留", "保留"}
    Public ShutDown4_E() As String = {"ECU Shutdown", "ECU com Fail Shutdown", "Reverse Power Shutdown", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}
    Public ShutDown5_C() As String = {"可编程传感器1开路停机", "可编程传感器1高停机", "可编程传感器1低停机", "温度高停机报警输入", "油压低停机报警输入", "保留", "保留", "保留"}
    Public ShutDown5_TW() As String = {"可編程傳感器1開路停機", "可編程傳感器1高停機", "可編程傳感器1低停機", "溫度高停機報警輸入", "油壓低停機報警輸入", "保留", "保留", "保留"}
    Public ShutDown5_E() As String = {"Aux Sensor 1 Open", "Aux Sensor 1 High", "Aux Sensor 1 Low ", "Aux HighTemp Shutdown", "Aux Low OP Shutdown", "Reserved", "Reserved", "Reserved"}
    Public ShutDown6_C() As String = {"输入口1停机报警", "输入口2停机报警", "输入口3停机报警", "输入口4停机报警", "输入口5停机报警", "输入口6停机报警", "保留", "保留"}
    Public ShutDown6_TW() As String = {"輸入口1停機報警", "輸入口2停機報警", "輸入口3停機報警", "輸入口4停機報警", "輸入口5停機報警", "輸入口6停機報警", "保留", "保留"}
    Public ShutDown6_E() As String = {"Aux Input 1 Shutdown", "Aux Input 2 Shutdown", "Aux Input 3 Shutdown", "Aux Input 4 Shutdown", "Aux Input 5 Shutdown", "Aux Input 6 Shutdown", "Reserved", "Reserved"}

    '警告
    Public Alarm1_C() As String = {"高温警告", "低油压警告", "发电过流警告", "停机失败警告", "燃油位低警告", "充电失败警告", "电池欠压警告", "电池过压警告"}
    Public Alarm1_TW() As String = {"高溫警告", "低油壓警告", "發電過流警告", "停機失敗警告", "燃油位低警告", "充電失敗警告", "電池欠壓警告", "電池過壓警告"}
    Public Alarm1_E() As String = {"High Temperature Warn", "Low Pressure Warn", "Gens Over Current Warn", "Failed to Stop Warn", "Fuel Level Warn", "Failed to Charge Warn", "Under Battery Warn", "Over Battery Warn"}
    Public Alarm2_C() As String = {"输入口警告", "速度信号丢失警告", "低冷却液位警告", "温度传感器开路警告", "油压传感器开路警告", "维护时间到警告", "充电器充电失败警告", "过功率警告"}
    Public Alarm2_TW() As String = {"輸入口警告", "速度信號丟失警告", "低冷却液位警告", "溫度傳感器開路警告", "油壓傳感器開路警告", "維護時間到警告", "充電器充電失敗警告", "過功率警告"}
    Public Alarm2_E() As String = {"Input Warn", "Lost Speed Warn", "Coolant Level Warn", "Temp Sensor Open Warn", "Oil Sensor  Open Warn", "Maintenance Warn", "Failed to Charge IN", "Over Power Warn"}
    ''' <summary>
    ''' SetBitData scans only bit 7 of byte 9, so element 7 is the only Alarm3 entry that reaches
    ''' the warning list.
    ''' </summary>
    Public Alarm3_C() As String = {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "发电过流警告", "定时不开机时间内", "ECU警告"}
    Public Alarm3_TW() As String = {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "发电过流警告", "定时不开机时间内", "ECU警告"}
    Public Alarm3_E() As String = {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "Gen Over Current Warn", "定时不开机时间内", "ECU Warn"}
    Public Alarm4_C() As String = {"RS232接口显示通信失败警告", "CAN扩展显示1通信失败警告", "CAN扩展显示2通信失败警告", "CAN扩展显示3通信失败警告", "发电过压警告", "发电欠压警告", "发电过频警告", "发电欠频警告"}
    Public Alarm4_TW() As String = {"RS232接口顯示通信失敗警告", "CAN擴展顯示1通信失敗警告", "CAN擴展顯示2通信失敗警告", "CAN擴展顯示3通信失敗警告", "發電過壓警告", "發電欠壓警告", "發電過頻警告", "發電欠頻警告"}
    Public Alarm4_E() As String = {"Display RS232 Com Fail", "Display-CAN1 Com Fail", "Display-CAN2 Com Fail", "Display-CAN3 Com Fail", "Over Voltage Warn", "Under Voltage Warn", "Over Frequency Warn", "Under Frequency Warn"}
    Public Alarm5_C() As String = {"可编程传感器1开路警告", "可编程传感器1高警告", "可编程传感器1低警告", "逆功率警告", "温度高警告报警输入", "油压低警告报警输入", "保留", "保留"}
    Public Alarm5_TW() As String = {"可編程傳感器1開路警告報警", "可編程傳感器1高警告報警", "可編程傳感器1低警告報警", "逆功率警告報警", "溫度高警告報警輸入", "油壓低警告報警輸入", "保留", "保留"}
    Public Alarm5_E() As String = {"Aux Sensor 1 Open Warn", "Aux Sensor 1 High Warn", "Aux Sensor 1 Low Warn", "Reverse Power", "High Temp", "Low OP", "Reserved", "Reserved"}
    Public Alarm6_C() As String = {"输入口1警告", "输入口2警告", "输入口3警告", "输入口4警告", "输入口5警告", "输入口6警告", "保留", "保留"}
    Public Alarm6_TW() As String = {"輸入口1警告", "輸入口2警告", "輸入口3警告", "輸入口4警告", "輸入口5警告", "輸入口6警告", "保留", "保留"}
    Public Alarm6_E() As String = {"Aux Input 1 Warn", "Aux Input 2 Warn", "Aux Input 3 Warn", "Aux Input 4 Warn", "Aux Input 5 Warn", "Aux Input 6 Warn", "Reserved", "Reserved"}
    ''' <summary>
    ''' Alarm7 is paired with byte 16, so element 0 is listed whenever the same bit that sets
    ''' CommAlarm is on.
    ''' </summary>
    Public Alarm7_C() As String = {"循环开机通信失败警告", "燃油泵故障警告", "保留", "保留", "保留", "保留", "保留", "保留"}
    Public Alarm7_TW() As String = {"循環開機通信失敗警告", "燃油泵故障警告", "保留", "保留", "保留", "保留", "保留", "保留"}
    Public Alarm7_E() As String = {"Cycle Com. Failed Warn", "Fuel Fail Warn", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}

    '跳闸停机报警
    Public Trip_Shutdown1_C() As String = {"过流跳闸停机", "维护时间到跳闸停机", "逆功率跳闸停机", "过功率跳闸停机", "输入口1跳闸停机", "输入口2跳闸停机", "输入口3跳闸停机", "输入口4跳闸停机"}
    ''' <summary>
    ''' Paired with bytes 18 and 19 in SetBitData; element n is chosen by bit n.
    ''' </summary>
    Public Trip_Shutdown1_TW() As String = {"過流跳閘停機", "維護時間到跳閘停機", "逆功率跳閘停機", "過功率跳閘停機", "輸入口1跳閘停機", "輸入口2跳閘停機", "輸入口3跳閘停機", "輸入口4跳閘停機"}
    Public Trip_Shutdown1_E() As String = {"Over Current ELE Trip", "Maintenance Over Time", "Reverse Power ELE Trip", "Over Power ELE Trip", "Aux Input 1 ELE Trip", "Aux Input 2 ELE Trip", "Aux Input 3 ELE Trip", "Aux Input 4 ELE Trip"}
    Public Trip_Shutdown2_C() As String = {"输入口5跳闸停机", "输入口6跳闸停机", "过压跳闸停机", "欠压跳闸停机", "过频跳闸停机", "欠频跳闸停机", "保留", "保留"}
    Public Trip_Shutdown2_TW() As String = {"輸入口5跳閘停機", "輸入口6跳閘停機", "過壓跳閘停機", "欠壓跳閘停機", "過頻跳閘停機", "欠頻跳閘停機", "保留", "保留"}
    Public Trip_Shutdown2_E() As String = {"Aux Input 5 ELE Trip", "Aux Input 6 ELE Trip", "OV trip shutdown", "UV trip shutdown", "OF trip shutdown", "UF trip shutdown", "Reserved", "Reserved"}

    '跳闸不停机
    Public Trip1_C() As String = {"过流跳闸不停机", "维护时间到跳闸不停机", "逆功率跳闸不停机", "过功率跳闸不停机", "输入口1跳闸不停机", "输入口2跳闸不停机", "输入口3跳闸不停机", "输入口4跳闸不停机"}
    ''' <summary>
    ''' Paired with bytes 20 and 21 for trip alarms that do not stop the set.
    ''' </summary>
    Public Trip1_TW() As String = {"過流跳閘不停機", "維護時間到跳閘不停機", "逆功率跳閘不停機", "過功率跳閘不停機", "輸入口1跳閘不停機", "輸入口2跳閘不停機", "輸入口3跳閘不停機", "輸入口4跳閘不停機"}
    Public Trip1_E() As String = {"Over Current Trip", "Maintenance Over Time Trip", "Reverse Power Trip", "Over Power Trip", "Aux Input 1 Trip", "Aux Input 2 Trip", "Aux Input 3 Trip", "Aux Input 4 Trip"}
    Public Trip2_C() As String = {"输入口5跳闸不停机", "输入口6跳闸不停机", "过压跳闸不停机", "欠压跳闸不停机", "过频跳闸不停机", "欠频跳闸不停机", "保留", "保留"}
    Public Trip2_TW() As String = {"輸入口5跳閘不停機", "輸入口6跳閘不停機", "過壓跳閘不停機", "欠壓跳閘不停機", "過頻跳閘不停機", "欠頻跳閘不停機", "保留", "保留"}
    Public Trip2_E() As String = {"Aux Input 5 Trip", "Aux Input 6 Trip", "OV trip", "UV trip", "OF trip", "UF trip", "Reserved", "Reserved"}

    ''' <summary>
    ''' Indexed 0, 1 and 2 for auto, manual and stop, not by bit number; those flags are bits 1–3 of
    ''' byte 5.
    ''' </summary>
    Public SytemMode_C() As String = {"系统在自动模式", "系统在手动模式", "系统在停机模式"}
    Public SytemMode_TW() As String = {"系統在自動模式", "系統在手動模式", "系統在停機模式"}
    Public SytemMode_E() As String = {"Auto Mode", "Manual Mode", "Stop Mode"}

    ''' <summary>
    ''' Indexed directly by the 发电机状态 register value (0–14). Element 9 is the normal-running state
    ''' that SetBitData tests with GenStatus = 9.
    ''' </summary>
    Public GensStatus_C() As String = {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    Public GensStatus_TW() As String = {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    Public GensStatus_E() As String = {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Runing", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}

    Public ATSState_C() As String = {"正在同步", "合闸延时", "等待合闸输入", "发电已合闸", "正在卸载", "分闸延时", "等待分闸输入", "发电已分闸"}
    Public ATSState_TW() As String = {"正在同步", "合閘延時", "等待合閘輸入", "發電已合閘", "正在卸載", "分閘延時", "等待分閘輸入", "發電已分閘"}
    Public ATSState_E() As String = {"Synchronizing", "Close Delay", "Wait Close Input", "Closed", "Ramp off-Load", "Opening Delay", "Wait Opening Input", "Opened"}

    ''' <summary>
    ''' Must run before GetCmd, SetWriteCMD or SetData. It sizes AlarmData to 11 words and
    ''' MonitorData to 111 registers, creates both command dictionaries, and registers the four
    ''' alarm lists that SetBitData clears and refills.
    ''' </summary>
    Public Overrides Sub Init()
        ReDim AlarmData(10)
        ReDim MonitorData(110)

        CmdReadDataDic = New Generic.Dictionary(Of Integer, _CmdData)
        CmdWriteDataDic = New Generic.Dictionary(Of Integer, _CmdData)

        ' SetData switches on ids 1 and 2, so these keys must stay paired with the coil read and
        ' the register read.
        CmdReadDataDic.Add(1, New _CmdData(CByte(GenInfo.ModAddr), 1, Addr_JianKong, 176)) '0~175
        CmdReadDataDic.Add(2, New _CmdData(CByte(GenInfo.ModAddr), 3, Addr_Monitor, 111)) '0~110


        ' TryAdd keeps any list already stored under a key, so running Init again does not replace
        ' alarm lists already shared through AlarmDic.
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.停机报警, New Generic.List(Of String))
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.跳闸停机报警, New Generic.List(Of String))
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.跳闸报警, New Generic.List(Of String))
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.警告, New Generic.List(Of String))
    End Sub

    ''' <summary>
    ''' Returns the instance Init built, so it is Nothing until Init has run.
    ''' </summary>
    Public Overrides Function GetCmd() As Generic.Dictionary(Of Integer, _CmdData)
        Return CmdReadDataDic
    End Function

    ''' <summary>
    ''' Rebuilds the write dictionary on every call. Each handled command becomes entry 10, a
    ''' single-coil write whose address is the Fun05 offset and whose value &amp;HFF00 switches the
    ''' coil on; for example, 手动 writes coil 4. An unhandled command leaves only the status read.
    ''' </summary>
    Public Overrides Sub SetWriteCMD(cmd As EnumClass.EnumWriteCMD, Optional datas() As UInt16 = Nothing)
        CmdWriteDataDic.Clear()
        Dim buf As UInt16
        Select Case cmd
            Case EnumClass.EnumWriteCMD.停机
                buf = CType(Fun05.停机, UInt16)
                CmdWriteDataDic.Add(10, New _CmdData(CByte(GenInfo.ModAddr), 5, buf, &HFF00))
            Case EnumClass.EnumWriteCMD.自动
                buf = CType(Fun05.自动, UInt16)
                CmdWriteDataDic.Add(10, New _CmdData(CByte(GenInfo.ModAddr), 5, buf, &HFF00))
            Case EnumClass.EnumWriteCMD.手动
                buf = CType(Fun05.手动, UInt16)
                CmdWriteDataDic.Add(10, New _CmdData(CByte(GenInfo.ModAddr), 5, buf, &HFF00))
            Case EnumClass.EnumWriteCMD.开机
                buf = CType(Fun05.开机, UInt16)
                CmdWriteDataDic.Add(10, New _CmdData(CByte(GenInfo.ModAddr), 5, buf, &HFF00))
            Case EnumClass.EnumWriteCMD.合闸
                ' 合闸 writes the 发电 coil (5), and 分闸 further down writes the 市电 coil (6).
                buf = CType(Fun05.发电, UInt16)
                CmdWriteDataDic.Add(10, New _CmdData(CByte(GenInfo.ModAddr), 5, buf, &HFF00))
            Case EnumClass.EnumWriteCMD.分闸
                buf = CType(Fun05.市电, UInt16)
                CmdWriteDataDic.Add(10, New _CmdData(CByte(GenInfo.ModAddr), 5, buf, &HFF00))
        End Select

        ' Entry 1 repeats the status-coil read under the same id as in CmdReadDataDic, so its
        ' reply goes through SetData case 1 like a normal status poll.
        CmdWriteDataDic.Add(1, New _CmdData(CByte(GenInfo.ModAddr), 1, Addr_JianKong, 176))
    End Sub

    ''' <summary>
    ''' Dispatches a reply by command id; a Nothing reply is ignored, and ids other than 1 and 2 do
    ''' nothing.
    ''' </summary>
    Public Overrides Sub SetData(id As Integer, ReDatas() As UInt16)
        If ReDatas Is Nothing Then Return
        Select Case id
            Case 1
                Dim tempDatas(ReDatas.Length - 1) As UInt16
                Array.Copy(ReDatas, tempDatas, ReDatas.Length)
                ' AlarmData has 11 slots, so a reply longer than 11 words makes this copy throw. A
                ' shorter reply leaves the higher words and bytes from earlier replies in place.
                Array.Copy(ReDatas, AlarmData, ReDatas.Length)
                For i As Integer = 0 To tempDatas.Length - 1
                    ' Each word yields two bytes, with the high byte at the even slot. Word &H1234
                    ' at i = 0 gives byte 0 = &H12 and byte 1 = &H34.
                    RealTimeByteData(i * 2) = CType(tempDatas(i) >> 8, UInt16)
                    RealTimeByteData((i * 2) + 1) = CType(tempDatas(i) And &HFF, UInt16)
                Next
                ' Bits are decoded from the unpacked bytes, not from AlarmData.
                SetBitData(RealTimeByteData, DisplayData, AlarmDic)
            Case 2
                ' MonitorData has 111 slots; a longer reply throws, and a shorter one keeps stale
                ' values at the higher offsets.
                Array.Copy(ReDatas, MonitorData, ReDatas.Length)
                ' kWValue and kvarValue come from offsets 26 and 27 with the same arguments later
                ' used for the total-power strings.
                kWValue = GetMonitorValue(MonitorData(Monitor.有功功率), 1, True)
                kvarValue = GetMonitorValue(MonitorData(Monitor.无功功率), 1, True)
                SetDisplayData(MonitorData, DisplayData, AlarmDic)
        End Select

    End Sub

    ''' <summary>
    ''' Turns the 22 status bytes into DisplayData flags, rebuilds the four alarm lists and saves
    ''' them. Each list is cleared before refilling, so an alarm drops out on the first reply in
    ''' which its bit is clear.
    ''' </summary>
    Public Overrides Sub SetBitData(_monitorData() As UInt16, ByRef DpyData As _DisplayData, ByRef AlmDic As Collections.Concurrent.ConcurrentDictionary(Of EnumClass.EnumAlarmType, Generic.List(Of String)))
        DpyData.CommAlarm = BitDataN(_monitorData(JianKong.JianKong17), JianKong17.CAN通信失败警告)  'CAN通信失败警告 
        DpyData.GenCloseStatus = BitDataN(_monitorData(JianKong.JianKong1), JianKong1.发电带负载)

        ' Shutdown outranks warning: bit 2 or bit 4 of byte 0 wins even when warning bit 1 or 5 is
        ' also set.
        If BitDataN(_monitorData(JianKong.JianKong1), JianKong1.公共停机报警) Or BitDataN(_monitorData(JianKong.JianKong1), JianKong1.公共跳闸停机) Then
            DpyData.RunStatus = EnumClass.EnumRunStatus.停机报警
        ElseIf (BitDataN(_monitorData(JianKong.JianKong1), JianKong1.公共警告报警) Or BitDataN(_monitorData(JianKong.JianKong1), JianKong1.公共跳闸不停机)) Then
            DpyData.RunStatus = EnumClass.EnumRunStatus.警告报警
        Else
            ' With no summary alarm bit set, status 9 means normal running and any other status
            ' means stopped. GenStatus comes from the last register reply, so until one arrives it
            ' holds whatever DisplayData already had.
            If DpyData.GenStatus = 9 Then
                DpyData.RunStatus = EnumClass.EnumRunStatus.正常运行
            Else
                DpyData.RunStatus = EnumClass.EnumRunStatus.正常停机
            End If
        End If

        ' Auto is tested first, then manual, then stop, so auto wins if several mode bits are set;
        ' with none set, the mode string is empty.
        If BitDataN(_monitorData(JianKong.JianKong6), JianKong6.系统在自动模式) Then
            DpyData.SystemMode = GetLanStr(0, SytemMode_C, SytemMode_TW, SytemMode_E) '"自动模式" '自动模式
        ElseIf BitDataN(_monitorData(JianKong.JianKong6), JianKong6.系统在手动模式) Then
            DpyData.SystemMode = GetLanStr(1, SytemMode_C, SytemMode_TW, SytemMode_E) '"手动模式" '手动模式
        ElseIf BitDataN(_monitorData(JianKong.JianKong6), JianKong6.系统在停机模式) Then
            DpyData.SystemMode = GetLanStr(2, SytemMode_C, SytemMode_TW, SytemMode_E) '"停机模式"
        Else
            DpyData.SystemMode = ""
        End If

        If DpyData.GenStatus = 9 Then
            DpyData.GenNormal = True
        Else
            DpyData.GenNormal = False
        End If
        '报警指示灯
        DpyData.LedStop = BitDataN(_monitorData(JianKong.JianKong6), JianKong6.系统在停机模式)
        DpyData.LedAuto = BitDataN(_monitorData(JianKong.JianKong6), JianKong6.系统在自动模式)
        DpyData.LedManual = BitDataN(_monitorData(JianKong.JianKong6), JianKong6.系统在手动模式)
        DpyData.LedAlarmMute = False

        '停机报警
        AlmDic(EnumClass.EnumAlarmType.停机报警).Clear()
        ' Each call scans an inclusive bit range of one byte. Ranges stop short where a byte's
        ' upper bits are left out or, for byte 5, start past the mode flags.
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong2), 0, 7, ShutDown1_C, ShutDown1_TW, ShutDown1_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong3), 0, 7, ShutDown2_C, ShutDown2_TW, ShutDown2_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong6), 4, 7, ShutDown3_C, ShutDown3_TW, ShutDown3_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong11), 0, 2, ShutDown4_C, ShutDown4_TW, ShutDown4_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong12), 0, 4, ShutDown5_C, ShutDown5_TW, ShutDown5_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.停机报警, _monitorData(JianKong.JianKong13), 0, 7, ShutDown6_C, ShutDown6_TW, ShutDown6_E)

        '跳闸停机报警
        AlmDic(EnumClass.EnumAlarmType.跳闸停机报警).Clear()
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.跳闸停机报警, _monitorData(JianKong.JianKong19), 0, 7, Trip_Shutdown1_C, Trip_Shutdown1_TW, Trip_Shutdown1_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.跳闸停机报警, _monitorData(JianKong.JianKong20), 0, 7, Trip_Shutdown2_C, Trip_Shutdown2_TW, Trip_Shutdown2_E)

        '警告
        AlmDic(EnumClass.EnumAlarmType.警告).Clear()
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong4), 0, 7, Alarm1_C, Alarm1_TW, Alarm1_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong5), 0, 7, Alarm2_C, Alarm2_TW, Alarm2_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong10), 7, 7, Alarm3_C, Alarm3_TW, Alarm3_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong14), 0, 7, Alarm4_C, Alarm4_TW, Alarm4_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong15), 0, 5, Alarm5_C, Alarm5_TW, Alarm5_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong16), 0, 7, Alarm6_C, Alarm6_TW, Alarm6_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.警告, _monitorData(JianKong.JianKong17), 0, 7, Alarm7_C, Alarm7_TW, Alarm7_E)


        '跳闸报警
        AlmDic(EnumClass.EnumAlarmType.跳闸报警).Clear()
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.跳闸报警, _monitorData(JianKong.JianKong21), 0, 7, Trip1_C, Trip1_TW, Trip1_E)
        GetAlarmStr(AlmDic, EnumClass.EnumAlarmType.跳闸报警, _monitorData(JianKong.JianKong22), 0, 7, Trip2_C, Trip2_TW, Trip2_E)

        ' Runs after all four lists are rebuilt, so the save sees every category from this one
        ' reply.
        SaveAlarmData(Me)
    End Sub

    ''' <summary>
    ''' Adds the text for each set bit from startID to endID, inclusive, to the list under key. For
    ''' example, DataB = &amp;H05 with range 0–7 adds elements 0 and 2. The caller passes a UInt16
    ''' slot of RealTimeByteData, which fits a Byte because SetData masked it to 0–255.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef AlmDic As Collections.Concurrent.ConcurrentDictionary(Of EnumClass.EnumAlarmType, Generic.List(Of String)), key As EnumClass.EnumAlarmType, DataB As Byte, startID As Byte, endID As Byte, Str_C() As String, Str_TW() As String, Str_E() As String)
        ' endID must not exceed 7, since every text array has eight entries.
        For iindex As Byte = startID To endID
            If BitDataN(DataB, iindex) Then
                If SysPara.language = 0 Then
                    AlmDic(key).Add(Str_C(iindex))
                ElseIf SysPara.language = 1 Then
                    AlmDic(key).Add(Str_TW(iindex))
                Else
                    AlmDic(key).Add(Str_E(iindex))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Formats the register block into DisplayData strings with units, and sets GenStatus, which
    ''' SetBitData reads on later status replies.
    ''' </summary>
    Public Overrides Sub SetDisplayData(_monitorData() As UInt16, ByRef DpyData As _DisplayData, ByRef AlmDic As Collections.Concurrent.ConcurrentDictionary(Of EnumClass.EnumAlarmType, Generic.List(Of String)))
        DpyData.GenStatus = _monitorData(Monitor.发电机状态)

        ' States 0, 2, 8, 9 and 14 show no countdown. Any other state appends the 发电机状态延时 register
        ' in seconds when it is non-zero; for example, state 1 with delay 5 shows the preheat text
        ' followed by " 5s".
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

        ' Total kW and kvar use the same GetMonitorValue arguments as kWValue and kvarValue in
        ' SetData, so the displayed and numeric values agree.
        DpyData.总有功功率 = GetMonitorValue(_monitorData(Monitor.有功功率), 1, True) & "kW"
        DpyData.总无功功率 = GetMonitorValue(_monitorData(Monitor.无功功率), 1, True) & "kvar"
        DpyData.总视在功率 = GetMonitorValue(_monitorData(Monitor.视在功率), 1, True) & "kVA"
        DpyData.平均功率因数 = GetMonitorValue(_monitorData(Monitor.功率因数), 2, True)

        DpyData.转速 = GetMonitorValue(_monitorData(Monitor.转速), -1, False) & "r/min"
        DpyData.温度 = GetMonitorValue(_monitorData(Monitor.水温温度值), -1, False) & "°C"  '温度
        DpyData.机油压力 = GetMonitorValue(_monitorData(Monitor.油压值), -1, False) & "kPa"  '油压
        DpyData.燃油位 = GetMonitorValue(_monitorData(Monitor.燃油位值), -1, False) & "%"  '燃油位

        DpyData.电池电压 = GetMonitorValue(_monitorData(Monitor.电池电压), 1, False) & "V"  '电池电压 

        ' Two-register counters combine in decimal as high × 10000 + low: high 1 and low 2345 give
        ' 12345 hours, followed by minutes and seconds. UInt16 × Integer widens to Integer, so
        ' even 65535 × 10000 stays in range.
        DpyData.运行时间 = (_monitorData(Monitor.油机运行累计小时高位) * 10000 + _monitorData(Monitor.油机运行累计小时低位)) & ":" & _monitorData(Monitor.油机运行累计分钟) & ":" & _monitorData(Monitor.油机运行累计秒种)  '运行时间

        ' The start count uses the same decimal high × 10000 + low rule.
        DpyData.开机次数 = _monitorData(Monitor.累计开机次数高位) * 10000 + _monitorData(Monitor.累计开机次数低位)

        ' Line and phase voltages are shown as raw register integers, without GetMonitorValue.
        DpyData.发电UAB = _monitorData(Monitor.发电UAB) & "V"
        DpyData.发电UBC = _monitorData(Monitor.发电UBC) & "V"
        DpyData.发电UCA = _monitorData(Monitor.发电UCA) & "V"
        DpyData.发电UA = _monitorData(Monitor.发电UA) & "V"
        DpyData.发电UB = _monitorData(Monitor.发电UB) & "V"
        DpyData.发电UC = _monitorData(Monitor.发电UC) & "V"

        DpyData.发电UA相位 = GetMonitorValue(_monitorData(Monitor.发电UA相位), -1, False) & "°"
        DpyData.发电UB相位 = GetMonitorValue(_monitorData(Monitor.发电UB相位), -1, False) & "°"
        DpyData.发电UC相位 = GetMonitorValue(_monitorData(Monitor.发电UC相位), -1, False) & "°"
        DpyData.发电频率 = GetMonitorValue(_monitorData(Monitor.发电频率), 1, True) & "Hz"

        DpyData.IA = GetMonitorValue(_monitorData(Monitor.A相电流), 1, False) & "A"
        DpyData.IB = GetMonitorValue(_monitorData(Monitor.B相电流), 1, False) & "A"
        DpyData.IC = GetMonitorValue(_monitorData(Monitor.C相电流), 1, False) & "A"

        DpyData.A相有功功率 = GetMonitorValue(_monitorData(Monitor.A相有功功率), 1, True) & "kW"
        DpyData.B相有功功率 = GetMonitorValue(_monitorData(Monitor.B相有功功率), 1, True) & "kW"
        DpyData.C相有功功率 = GetMonitorValue(_monitorData(Monitor.C相有功功率), 1, True) & "kW"

        DpyData.A相无功功率 = GetMonitorValue(_monitorData(Monitor.A相无功功率), -1, True) & "kvar"
        DpyData.B相无功功率 = GetMonitorValue(_monitorData(Monitor.B相无功功率), -1, True) & "kvar"
        DpyData.C相无功功率 = GetMonitorValue(_monitorData(Monitor.C相无功功率), -1, True) & "kvar"
        DpyData.A相视在功率 = GetMonitorValue(_monitorData(Monitor.A相视在功率), -1, True) & "kVA"
        DpyData.B相视在功率 = GetMonitorValue(_monitorData(Monitor.B相视在功率), -1, True) & "kVA"
        DpyData.C相视在功率 = GetMonitorValue(_monitorData(Monitor.C相视在功率), -1, True) & "kVA"

        DpyData.A相功率因数 = GetMonitorValue(_monitorData(Monitor.A相功率因数), 2, True)
        DpyData.B相功率因数 = GetMonitorValue(_monitorData(Monitor.B相功率因数), 2, True)
        DpyData.C相功率因数 = GetMonitorValue(_monitorData(Monitor.C相功率因数), 2, True)

        ' Energy follows the same decimal rule: high 3 and low 500 give "30500kWh".
        DpyData.累计有功电能 = (_monitorData(Monitor.累计电能高位) * 10000 + _monitorData(Monitor.累计电能低位)) & "kWh"
        ' These fields are written as "-" on every update rather than left untouched.
        DpyData.累计无功电能 = "-"
        DpyData.累计视在电能 = "-"

        ' Programmable sensor 1 is taken from offset 109 (可编程4数值), and no unit is appended.
        DpyData.可编程传感器1 = GetMonitorValue(_monitorData(Monitor.可编程4数值), -1, False)
        DpyData.可编程传感器2 = "-"

        ' The model text is a fixed string, not the 控制器型号 register.
        DpyData.控制器型号 = "HGM8140"
        ' Versions are stored in tenths: register value 12 shows as "V 1.2".
        DpyData.软件版本号 = "V " & Format(_monitorData(Monitor.软件版本) / 10, "0.0")
        DpyData.硬件版本号 = "V " & Format(_monitorData(Monitor.控制器硬件版本) / 10, "0.0")

        DpyData.燃油温度 = GetMonitorValue(_monitorData(Monitor.燃油温度), -1, False) & "°C"
        '燃油消耗
        DpyData.燃油消耗 = GetMonitorValue(_monitorData(Monitor.燃油消耗), 1, False) & "L/h"

        DpyData.进气口温度 = GetMonitorValue(_monitorData(Monitor.进气口温度), -1, False) & "°C"
        DpyData.排气口温度 = GetMonitorValue(_monitorData(Monitor.排气口温度), -1, False) & "°C"

        DpyData.冷却液位 = GetMonitorValue(_monitorData(Monitor.冷却液位), -1, False) & "%"

        DpyData.冷却液压力 = GetMonitorValue(_monitorData(Monitor.冷却液压力), -1, False) & "kPa"
        DpyData.机油温度 = GetMonitorValue(_monitorData(Monitor.机油温度), -1, False) & "°C"
        DpyData.燃油压力 = GetMonitorValue(_monitorData(Monitor.燃油压力), -1, False) & "kPa"

        DpyData.涡轮压力 = GetMonitorValue(_monitorData(Monitor.涡轮压力), -1, False) & "kPa"
        ' Total fuel use combines the high and low registers through CU16toInt32, not the decimal
        ' high × 10000 rule above. The register map stores the low word at 68, before the high
        ' word at 69.
        DpyData.累计燃油消耗 = CU16toInt32(_monitorData(Monitor.累计燃油消耗高位), _monitorData(Monitor.累计燃油消耗低位), False, -1) & "L"

        DpyData.多机组总有功功率 = "-"
        DpyData.多机组总无功功率 = "-"
    End Sub

End Class
