''' <summary>
''' Driver for one controller model. It polls 313 holding registers into MonitorData, turns them
''' into display strings and five alarm lists in three languages, and builds the single-coil remote
''' commands.
''' </summary>
Public Class HGM8151
    Inherits Gen
    ''' <summary>
    ''' Start register for both the full poll and the 55-register read-back. Every index used in
    ''' SetDisplayData is an offset from it.
    ''' </summary>
    Public Addr_Monitor As UShort = 0
    ''' <summary>
    ''' The constructor does no setup of its own. In this class, MonitorData, both command
    ''' dictionaries and the five alarm lists are created only in Init, so Init has to run before
    ''' GetCmd, SetWriteCMD or SetData are relied on.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Bit positions within register 0. Bits 0..5 are the common alarm flags and bits 8..11 the
    ''' mode flags. These match AlarmStr indices 0..15.
    ''' </summary>
    Public Enum JianKong0 As Integer
        公共报警
        公共停机报警
        公共警告报警
        公共跳闸停机报警
        公共跳闸不停机
        公共跳闸停机报警和公共停机报警
        保留1
        保留2
        系统在手动试机模式
        系统在自动模式
        系统在手动模式
        系统在停机模式
        保留3
        保留4
        保留5
        保留6
        总数
    End Enum
    ''' <summary>
    ''' Coil addresses for the function-5 writes. SetWriteCMD uses each member's position as its
    ''' literal address.
    ''' </summary>
    Public Enum Fun05 As Integer
        遥控开机按键
        遥控停机按键
        遥控试机按键
        遥控自动按键
        遥控手动按键
        遥控市电合分闸按键
        遥控发电合分闸按键
        遥控上翻按键
        遥控下翻按键
        遥控向左按键
        遥控向右按键
        遥控确定按键翻页按键
        遥控消音按键
        保留1
        保留2
        遥控油机快速停机
        遥控油机紧急报警停机
        保留3
        保留4
        保留5
        遥控输出口1输出
        遥控输出口2输出
        遥控输出口3输出
        遥控输出口4输出
        遥控输出口5输出
        遥控输出口6输出
        遥控输出口7输出
        遥控输出口8输出
        遥控输出口9输出
        遥控输出口10输出
        总数
    End Enum
    ''' <summary>
    ''' Bit positions within register 43. They match AlarmStr indices 688..703.
    ''' </summary>
    Public Enum JianKong43 As Integer
        市电正常
        市电合闸
        发电正常
        发电合闸
        可编程LED1状态
        可编程LED2状态
        可编程LED3状态
        可编程LED4状态
        保留1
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
    ''' Register offsets from Addr_Monitor, one per member. 总数 is 313, the poll length. Members
    ''' 0..49 name alarm registers whose 16 bits each map to AlarmStr.
    ''' </summary>
    Public Enum Monitor As Integer
        公共报警
        紧急停机报警
        保留1
        传感器3开路报警停机
        扩展输入模块1传感器1开路停机
        扩展输入模块2传感器停机
        扩展输入模块3传感器停机
        扩展输入模块4传感器停机
        输入口1停机
        扩展输入模块1输入口1报警停机
        ''' <summary>
        ''' Member 10. Register 10 lies inside the shutdown range 1..11 that SetDisplayData scans,
        ''' so its 16 bits select AlarmStr indices 160..175 and land in the 停机报警 list.
        ''' </summary>
        GSM通信失败报警停机
        扩展显示模块2通信失败报警停机
        过流跳闸停机
        扩展输入模块1输入口1跳闸停机
        ''' <summary>
        ''' Member 14, inside the trip-and-stop range 12..15. Its bits select AlarmStr indices
        ''' 224..239 and go to the 跳闸停机报警 list.
        ''' </summary>
        GSM通信失败跳闸停机
        扩展显示模块2通信失败跳闸停机
        过流跳闸不停机
        扩展输入模块1输入口1跳闸不停机
        ''' <summary>
        ''' Member 18, inside the trip-without-stop range 16..19. Its bits select AlarmStr indices
        ''' 288..303 and go to the 跳闸报警 list.
        ''' </summary>
        GSM通信失败跳闸不停机
        扩展显示模块2通信失败跳闸不停机
        发电超速警告
        保留2
        传感器3开路警告
        扩展输入模块1传感器1开路警告
        扩展输入模块2传感器警告
        扩展输入模块3传感器警告
        扩展输入模块4传感器警告
        ''' <summary>
        ''' Member 27, inside the warning range 20..30. Its bit 0 is 27*16 = 432, which is
        ''' "GSM通信失败警告" in AlarmStr_C, so the texts for this register end up in the 警告 list.
        ''' </summary>
        GSM通信失败警告
        扩展显示模块2通信失败警告
        输入口1警告
        扩展输入模块1输入口1警告
        禁止报警停机指示
        扩展输出模块9通信失败指示
        输入口1指示
        扩展输入模块1输入口1指示
        紧急输入口状态
        扩展输入模块1输入口1状态
        燃油继电器输出状态
        扩展输出模块1输出口1状态
        扩展输出模块34输出口状态
        扩展输出模块56输出口状态
        扩展输出模块78输出口状态
        扩展输出模块910输出口状态
        市电正常
        市电异常
        输入口1有效
        扩展输入模块1输入口1有效
        ''' <summary>
        ''' Members 47..49 are the registers holding the AIN8 bits. For example, register 47 starts
        ''' at AlarmStr index 47*16 = 752, "AIN8传感器1开路警告".
        ''' </summary>
        AIN8传感器1开路警告
        ''' <summary>
        ''' Member 48, the second AIN8 warning register. Its bit 0 is 48*16 = 768, which is
        ''' "AIN8传感器5开路警告". SetDisplayData scans it together with register 47 into the 警告 list.
        ''' </summary>
        AIN8传感器5开路警告
        ''' <summary>
        ''' Member 49 is the last alarm register. Its bits are AlarmStr indices 784..799. For
        ''' example, bit 1 gives 785, "AIN8传感器1低停机", and the text is filed as a shutdown alarm, not
        ''' a warning.
        ''' </summary>
        AIN8传感器1高停机
        保留4
        保留5
        保留6
        保留7
        保留8
        市电UAB
        市电UBC
        市电UCA
        市电UA
        市电UB
        市电UC
        市电UA相位
        市电UB相位
        市电UC相位
        市电频率
        市电频率变化率
        市电相位变化值
        保留13
        保留14
        保留15
        保留16
        保留17
        保留18
        保留19
        保留20
        发电UAB
        发电UBC
        发电UCA
        发电UA
        发电UB
        发电UC
        发电UA相位
        发电UB相位
        发电UC相位
        发电频率
        电压差
        频率差
        相位差
        当前发电有功百分比
        目标发电有功百分比
        当前发电无功百分比
        目标发电无功百分比
        ''' <summary>
        ''' Offset 92, which SetDisplayData never reads. The literal 199 used there for the run-time
        ''' hours means offset 199, 累计运行小时, and not this member.
        ''' </summary>
        GOV输出百分比
        ''' <summary>
        ''' Offset 93, which is not displayed. Likewise, the literal 200 in the run-time text is
        ''' offset 200, 累计运行分钟.
        ''' </summary>
        AVR输出百分比
        电流系数
        ''' <summary>
        ''' Offset 95. It is shown as DpyData.IA with "A" appended, and passed to GetMonitorValue
        ''' with a second argument of 1.
        ''' </summary>
        A相电流
        ''' <summary>
        ''' Offset 96, shown as DpyData.IB in the same way as phase A.
        ''' </summary>
        B相电流
        ''' <summary>
        ''' Offset 97, shown as DpyData.IC. This is the last current register the display uses.
        ''' </summary>
        C相电流
        ''' <summary>
        ''' Offset 98. The neutral current is included in the poll, but SetDisplayData does not show
        ''' it.
        ''' </summary>
        N线电流
        ''' <summary>
        ''' Offsets 99..102 hold the four current phase angles. None of them is copied into DpyData.
        ''' </summary>
        A相电流相位
        B相电流相位
        C相电流相位
        ''' <summary>
        ''' Offset 102. The power pairs follow straight after it, starting at 103.
        ''' </summary>
        N线电流相位
        ''' <summary>
        ''' Each 32-bit power value is its low word followed by its high word. SetDisplayData passes
        ''' the high register first, for example CU16toInt32(_monitorData(104), _monitorData(103))
        ''' for phase A.
        ''' </summary>
        A相有功功率低
        ''' <summary>
        ''' Offset 104, the high word of phase A active power. It goes first into CU16toInt32, with
        ''' 103 second.
        ''' </summary>
        A相有功功率高
        ''' <summary>
        ''' Offset 105, the low word of phase B. Its high word is the next member, 106.
        ''' </summary>
        B相有功功率低
        ''' <summary>
        ''' Offset 106. For example, 106 = 2 and 105 = 0 give 2*65536 = 131072, and 131072 / 10
        ''' shows "13107.2kW" for phase B.
        ''' </summary>
        B相有功功率高
        ''' <summary>
        ''' Offset 107, the low word of phase C, paired with 108.
        ''' </summary>
        C相有功功率低
        ''' <summary>
        ''' Offset 108, the high word of phase C. The total pair 109/110 follows, and SetData also
        ''' reads it for kWValue.
        ''' </summary>
        C相有功功率高
        总有功功率低
        总有功功率高
        ''' <summary>
        ''' Offset 111, the low word of phase A reactive power. SetDisplayData pairs it with 112 as
        ''' the high word.
        ''' </summary>
        A相无功功率低
        ''' <summary>
        ''' Offset 112, the high word of phase A reactive power.
        ''' </summary>
        A相无功功率高
        ''' <summary>
        ''' Offset 113, the low word of phase B reactive power, paired with 114.
        ''' </summary>
        B相无功功率低
        ''' <summary>
        ''' Offset 114, the high word of phase B reactive power.
        ''' </summary>
        B相无功功率高
        ''' <summary>
        ''' Offset 115, the low word of phase C reactive power, paired with 116.
        ''' </summary>
        C相无功功率低
        ''' <summary>
        ''' Offset 116. The next pair, 117/118, is the total that SetData turns into kvarValue.
        ''' </summary>
        C相无功功率高
        总无功功率低
        总无功功率高
        ''' <summary>
        ''' Offset 119, the low word of phase A apparent power. SetDisplayData pairs it with 120 and
        ''' shows it in kVA.
        ''' </summary>
        A相视在功率低
        ''' <summary>
        ''' Offset 120, the high word of phase A apparent power.
        ''' </summary>
        A相视在功率高
        ''' <summary>
        ''' Offset 121, the low word of phase B apparent power, paired with 122.
        ''' </summary>
        B相视在功率低
        ''' <summary>
        ''' Offset 122, the high word of phase B apparent power.
        ''' </summary>
        B相视在功率高
        ''' <summary>
        ''' Offset 123, the low word of phase C apparent power, paired with 124.
        ''' </summary>
        C相视在功率低
        ''' <summary>
        ''' Offset 124. The total apparent pair follows at 125/126 and is shown as 总视在功率.
        ''' </summary>
        C相视在功率高
        总视在功率低
        总视在功率高
        ''' <summary>
        ''' Offset 127. It is shown as A相功率因数 with no unit, and read with the arguments 2 and True
        ''' that the frequency registers also use.
        ''' </summary>
        A相功率因数
        ''' <summary>
        ''' Offset 128, shown as B相功率因数 in the same way.
        ''' </summary>
        B相功率因数
        ''' <summary>
        ''' Offset 129, shown as C相功率因数. The average at 130 uses the same call.
        ''' </summary>
        C相功率因数
        平均功率因数
        负序电流百分比
        零序电流百分比
        负序电流
        市电电流
        保留35
        保留36
        保留37
        保留38
        保留39
        保留40
        发动机转速
        电池电压
        充电机电压
        ''' <summary>
        ''' Offsets 144..147 cover the GSM signal and the SD card values. They are polled, but
        ''' SetDisplayData does not read them.
        ''' </summary>
        GSM信号强度
        ''' <summary>
        ''' Offset 145, not displayed.
        ''' </summary>
        SD卡状态
        ''' <summary>
        ''' Offset 146, not displayed.
        ''' </summary>
        SD卡剩余容量
        ''' <summary>
        ''' Offset 147. The sensor resistance and value pairs follow, starting at 148.
        ''' </summary>
        SD卡总容量
        传感器1电阻值
        传感器1数值
        传感器2电阻值
        传感器2数值
        传感器3电阻值
        传感器3数值
        传感器4电阻值
        传感器4数值
        传感器5电阻值
        传感器5数值
        传感器6电阻值
        传感器6数值
        传感器7电阻值
        负载百分比
        冷却液位
        机油温度
        冷却液压力
        燃油压力
        燃油温度
        进气口温度
        排气口温度
        涡轮压力
        燃油消耗
        累计燃油消耗低位
        累计燃油消耗高位
        大气压
        进气温度
        ''' <summary>
        ''' Offset 175, not displayed. The four reserved members after it move the mains percentages
        ''' to 180.
        ''' </summary>
        ECU温度
        保留51
        保留52
        保留53
        保留54
        当前市电有功百分比
        当前市电无功百分比
        市电有功功率低位
        市电有功功率高位
        市电无功功率低位
        市电无功功率高位
        市电视在功率低位
        市电视在功率高位
        市电功率因数
        发电机状态
        发电延时值
        远程开机状态
        远程开机延时值
        ''' <summary>
        ''' Offset 193. Its raw value is the index into the ATSState tables.
        ''' </summary>
        ATS状态
        ''' <summary>
        ''' Offset 194. A nonzero value is appended to ATSStatusStr as seconds.
        ''' </summary>
        ATS转换延时值
        市电状态
        市电延时值
        市电ATS状态
        市电ATS转换延时值
        累计运行小时
        累计运行分钟
        累计运行秒种
        累计开机次数
        累计电能Kwh低
        累计电能Kwh高
        累计电能Kvarh低位
        累计电能Kvarh高位
        累计电能KVAh低位
        累计电能KVAh高位
        累计电能NKwh低位
        累计电能NKwh高位
        维护剩余时间小时
        维护剩余时间分钟
        维护剩余时间秒钟
        多机组总无功功率低位
        多机组总无功功率高位
        传感器公共端电压
        控制器型号
        控制器软件版本
        控制器硬件版本
        发布年
        发布月
        发布日
        保留69
        保留70
        控制器时间年
        控制器时间月
        控制器时间日
        控制器时间星期
        控制器时间时
        控制器时间分
        控制器时间秒
        模块MSCID
        模块优先级
        模块总数
        多机组总有功功率低位
        多机组总有功功率高位
        保留76
        扩展1传感器15
        扩展1传感器16
        扩展1传感器17
        扩展1传感器18
        扩展1传感器19
        扩展1传感器20
        扩展1传感器21
        扩展1传感器22
        扩展1传感器23
        扩展1传感器24
        扩展2传感器15
        扩展2传感器16
        扩展2传感器17
        扩展2传感器18
        扩展2传感器19
        扩展2传感器20
        扩展2传感器21
        扩展2传感器22
        扩展2传感器23
        扩展2传感器24
        扩展输入口模块3传感器3低
        扩展输入口模块3传感器3高
        扩展输入口模块3传感器4低
        维护1倒计时时
        维护1倒计时分
        维护1倒计时秒
        维护2倒计时时
        维护2倒计时分
        维护2倒计时秒
        维护3倒计时时
        维护3倒计时分
        维护3倒计时秒
        用户累计运行小时A
        用户累计运行分钟A
        用户累计运行秒A
        用户累计开机次数A
        用户累计电能A低位
        用户累计电能A高位
        用户累计运行小时B
        用户累计运行分钟B
        用户累计运行秒B
        用户累计开机次数B
        用户累计电能B低位
        用户累计电能B高位
        保留89
        保留90
        保留91
        扩展1传感器1
        扩展1传感器2
        扩展1传感器3
        扩展1传感器4
        扩展1传感器5
        扩展1传感器6
        扩展1传感器7
        扩展1传感器8
        扩展1传感器9
        扩展1传感器10
        扩展1传感器11
        扩展1传感器12
        扩展1传感器13
        扩展1传感器14
        扩展2传感器1
        扩展2传感器2
        扩展2传感器3
        扩展2传感器4
        扩展2传感器5
        扩展2传感器6
        扩展2传感器7
        扩展2传感器8
        扩展2传感器9
        扩展2传感器10
        扩展2传感器11
        扩展2传感器12
        扩展2传感器13
        扩展2传感器14
        总数
    End Enum



    ''' <summary>
    ''' Init sets up the poll buffer, the command dictionaries and the alarm lists. Every call
    ''' replaces MonitorData with a new zero-filled array, so values read before it are lost. Alarm
    ''' lists that already exist stay in place.
    ''' </summary>
    Public Overrides Sub Init()
        ' 313 entries, indices 0..312. This equals Monitor.总数 and the register count of the poll
        ' below, so every Monitor member indexes inside the buffer.
        MonitorData = New UShort(312) {}

        ' New dictionaries on each Init drop any commands built before.
        CmdReadDataDic = New Dictionary(Of Integer, _CmdData)()
        ' SetWriteCMD clears and refills this dictionary. It therefore has to exist before the
        ' first command, and Init is the only place in this class that creates it.
        CmdWriteDataDic = New Dictionary(Of Integer, _CmdData)()
        ' Key 1 is the full poll of 313 registers from Addr_Monitor with function code 3, the
        ' Modbus holding-register read. SetData handles its reply under id 1.
        CmdReadDataDic.Add(1, New _CmdData(GenInfo.ModAddr, 3, Addr_Monitor, 313))
        ' SetDisplayData reads these five lists through the dictionary indexer, so Init must run
        ' before any data arrives. TryAdd keeps a list that is already present instead of
        ' replacing it.
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.停机报警, New List(Of String))
        ' SetDisplayData fills this list from registers 12..15.
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.跳闸停机报警, New List(Of String))
        ' SetDisplayData fills this list from registers 16..19.
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.跳闸报警, New List(Of String))
        ' SetDisplayData fills this list from registers 20..30 and 47..48, so it is the only list
        ' built from two separate ranges of warning registers.
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.警告, New List(Of String))
        ' SetDisplayData fills this list from registers 31..34.
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.指示, New List(Of String))
    End Sub
    ''' <summary>
    ''' Returns the live read dictionary, not a copy.
    ''' </summary>
    Public Overrides Function GetCmd() As Dictionary(Of Integer, _CmdData)
        ' After Init, the dictionary holds only key 1, the 313-register poll. SetData expects the
        ' reply under that same id.
        Return CmdReadDataDic
    End Function

    ''' <summary>
    ''' Builds the next write but does not send it. After the call, CmdWriteDataDic holds key 10
    ''' with the coil write when cmd has a case below, and key 1 with the read-back. For a command
    ''' without a case, only key 1 remains.
    ''' </summary>
    Public Overrides Sub SetWriteCMD(cmd As EnumClass.EnumWriteCMD, Optional ByVal datas() As UShort = Nothing)
        ' Clearing first means the dictionary only ever holds the latest command and its
        ' read-back.
        CmdWriteDataDic.Clear()
        ' Each command is function code 5, the Modbus single-coil write, with &HFF00 as the "on"
        ' value. The coil address is the command's position in Fun05. The write goes under key 10.
        Select Case cmd
            ' The dictionary was just cleared and Select Case runs at most one branch, so this Add
            ' under key 10 can never meet a duplicate key.
            Case EnumClass.EnumWriteCMD.停机
                ' Coil 1 is Fun05.遥控停机按键.
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, 5, &H1, &HFF00))
            ' Auto and manual are separate coils, 3 and 4, so a mode change needs the matching
            ' command. The unit id, function code and value are the same in every case. Only the
            ' coil address differs.
            Case EnumClass.EnumWriteCMD.自动
                ' Coil 3 is Fun05.遥控自动按键.
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, 5, &H3, &HFF00))
            ' Manual mode presses coil 4. The read-back added after the Select then refreshes
            ' register 0, where bit 10 reports manual mode.
            Case EnumClass.EnumWriteCMD.手动
                ' Coil 4 is Fun05.遥控手动按键.
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, 5, &H4, &HFF00))
            ' &HC is 12 in decimal. Counting Fun05 from zero, 遥控消音按键 is its thirteenth member.
            Case EnumClass.EnumWriteCMD.静音
                ' Coil &HC (12) is Fun05.遥控消音按键.
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, 5, &HC, &HFF00))
            ' Start uses the first Fun05 member, so its address literal is &H0.
            Case EnumClass.EnumWriteCMD.开机
                ' Coil 0 is Fun05.遥控开机按键.
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, 5, &H0, &HFF00))
            ' 合闸 presses the generator close/open coil, and 分闸 presses the mains close/open coil.
            ' Fun05 names each of them as one 合分闸 key.
            Case EnumClass.EnumWriteCMD.合闸
                ' Coil 6 is Fun05.遥控发电合分闸按键.
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, 5, &H6, &HFF00))
            ' The test key (coil 2, 遥控试机按键), the screen keys, the quick and emergency stops, and
            ' the ten output coils in Fun05 have no case here.
            Case EnumClass.EnumWriteCMD.分闸
                ' Coil 5 is Fun05.遥控市电合分闸按键.
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, 5, &H5, &HFF00))
        End Select
        ' This is added after the Select, so every call ends with a read-back of registers 0..54,
        ' even for a command with no case. That range holds register 0's mode bits, register 43,
        ' and every alarm register up to 49, so the LEDs and alarm lists can refresh right after
        ' the command.
        CmdWriteDataDic.Add(1, New _CmdData(GenInfo.ModAddr, 3, Addr_Monitor, 55))

    End Sub

    ''' <summary>
    ''' SetData takes a reply for one command id and copies it into MonitorData. It then recomputes
    ''' kWValue and kvarValue and rebuilds the display and the alarm lists through SetDisplayData.
    ''' </summary>
    Public Overrides Sub SetData(ByVal id As Integer, ByVal ReDatas() As UShort)
        ' A null reply returns at once, leaving MonitorData, kWValue, kvarValue, the display and
        ' the alarm lists as they were.
        If ReDatas Is Nothing Then
            ' Because nothing reaches SetDisplayData here, Common.SaveAlarmData is not called for
            ' this reply either.
            Exit Sub
        End If
        ' Any id other than 1 is ignored. SetWriteCMD's read-back also uses key 1, so if its
        ' 55-word reply is reported under that key, it takes the same branch as the full poll.
        Select Case id
            ' Both requests start at Addr_Monitor, so the copy starts at index 0. A reply of N
            ' words overwrites exactly offsets 0..N-1.
            Case 1
                ' Only ReDatas.Length words are copied. After the 55-word read-back, registers
                ' 55..312 keep their values from the last full poll, while 0..54 are fresh. A
                ' reply longer than 313 words makes Array.Copy throw, because MonitorData is fixed
                ' at 313 entries.
                Array.Copy(ReDatas, MonitorData, ReDatas.Length)
                ' The high word is at 110 and the low word at 109, scaled by tenths. For example,
                ' high 0 and low 1234 give 123.4 kW, and high 1 and low 0 give 65536 / 10 = 6553.6
                ' kW.
                kWValue = ModToolFun.CU16toInt32(MonitorData(110), MonitorData(109)) / 10.0
                ' High word 118 and low word 117 are 总无功功率高 and 总无功功率低. For example, high 0 and
                ' low 25 give 2.5 kvar.
                kvarValue = ModToolFun.CU16toInt32(MonitorData(118), MonitorData(117)) / 10.0
                ' The display is rebuilt from the whole buffer, so after a short reply it mixes
                ' fresh status words with older measurements.
                SetDisplayData(MonitorData, DisplayData, AlarmDic)
        End Select
    End Sub
    ''' <summary>
    ''' For this model, all bit decoding happens in SetDisplayData. This override leaves its
    ''' arguments as they are.
    ''' </summary>
    Public Overrides Sub SetBitData(_monitorData() As UShort, ByRef DpyData As _DisplayData, ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumClass.EnumAlarmType, List(Of String)))

    End Sub
    ''' <summary>
    ''' SetDisplayData reads the buffer it is given; SetData passes MonitorData. It writes status,
    ''' mode, LED flags and formatted measurements into DpyData, then clears and refills the five
    ''' alarm lists and saves them. The highest index it reads is 236, so a shorter array throws.
    ''' Because DpyData is ByRef, assignments reach the caller's DisplayData even if _DisplayData is
    ''' a structure.
    ''' </summary>
    Public Overrides Sub SetDisplayData(_monitorData() As UShort, ByRef DpyData As _DisplayData, ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumClass.EnumAlarmType, List(Of String)))
        ' Register 0 bit 0 is the common alarm flag (JianKong0.公共报警).
        DpyData.CommAlarm = ModToolFun.BitDataN(_monitorData(0), 0)
        ' Register 43 bit 3 is 发电合闸 in JianKong43.
        DpyData.GenCloseStatus = ModToolFun.BitDataN(_monitorData(43), 3)
        ' Order matters, and shutdown wins over warning. Bits 1 and 3 (common shutdown, common
        ' trip-and-stop) mean a shutdown alarm. Bits 2 and 4 (common warning, common trip without
        ' stop) count as a warning. Register 43 is consulted only when none of these bits is set.
        If ModToolFun.BitDataN(_monitorData(0), 1) Or ModToolFun.BitDataN(_monitorData(0), 3) Then
            ' For example, register 0 = 6 sets bits 1 and 2. This branch then gives 停机报警, even
            ' though a warning bit is also set.
            DpyData.RunStatus = EnumClass.EnumRunStatus.停机报警
        ElseIf ModToolFun.BitDataN(_monitorData(0), 2) Or ModToolFun.BitDataN(_monitorData(0), 4) Then
            ' For example, register 0 = 4 sets bit 2 alone, so no shutdown bit is set and the
            ' status is 警告报警.
            DpyData.RunStatus = EnumClass.EnumRunStatus.警告报警
        ElseIf ModToolFun.BitDataN(_monitorData(43), 4) Then
            ' Bit 4 of register 43 is the bit that JianKong43 names 可编程LED1状态. When it is set and
            ' no alarm bit is set, the status is 正常运行.
            DpyData.RunStatus = EnumClass.EnumRunStatus.正常运行
        Else
            ' For example, register 0 = 0 and register 43 = 0 fall through to 正常停机.
            DpyData.RunStatus = EnumClass.EnumRunStatus.正常停机
        End If

        ' Mode bits are tested in the order stop, manual, test, auto, so if several are set the
        ' first match wins. If none are set, the mode text is empty. The GetLanStr index follows
        ' the SytemMode arrays, not the JianKong0 bit numbers.
        If ModToolFun.BitDataN(_monitorData(0), JianKong0.系统在停机模式) Then
            ' For example, register 0 = &H0A00 sets bits 9 and 11. Stop is tested first, so the
            ' mode shows stop, not auto.
            DpyData.SystemMode = Common.GetLanStr(0, SytemMode_C, SytemMode_TW, SytemMode_E) ' "系统在停机模式"
        ElseIf ModToolFun.BitDataN(_monitorData(0), JianKong0.系统在手动模式) Then
            ' For example, &H0400 sets bit 10 alone and selects index 1, manual.
            DpyData.SystemMode = Common.GetLanStr(1, SytemMode_C, SytemMode_TW, SytemMode_E) ' "系统在手动模式"
        ElseIf ModToolFun.BitDataN(_monitorData(0), JianKong0.系统在手动试机模式) Then
            ' For example, &H0100 sets bit 8 alone and selects index 2, test.
            DpyData.SystemMode = Common.GetLanStr(2, SytemMode_C, SytemMode_TW, SytemMode_E) ' "系统在手动试机模式"
        ElseIf ModToolFun.BitDataN(_monitorData(0), JianKong0.系统在自动模式) Then
            ' Auto is tested last, so &H0200 shows auto only when bits 8, 10 and 11 are all clear.
            DpyData.SystemMode = Common.GetLanStr(3, SytemMode_C, SytemMode_TW, SytemMode_E) ' "系统在自动模式"
        Else
            ' This is an empty string, not Nothing, so the field always holds a string after this
            ' method.
            DpyData.SystemMode = ""
        End If
        ' GenStatus keeps the raw state number next to the localized text built on the next lines.
        DpyData.GenStatus = _monitorData(Monitor.发电机状态)
        ' The raw register value is the index into the EngState tables, which hold 16 texts for
        ' values 0..15. For example, 3 gives "起动延时" or "Crank".
        DpyData.GenStatusStr = Common.GetLanStr(_monitorData(Monitor.发电机状态), EngState_C, EngState_TW, EngState_E) '机组状态
        ' A nonzero delay is appended in seconds. For example, state 3 with a delay of 5 shows
        ' "Crank 5s".
        If _monitorData(Monitor.发电延时值) <> 0 Then
            ' A delay of zero appends nothing. For example, state 9 alone stays "Normal Run" in
            ' the English table.
            DpyData.GenStatusStr = DpyData.GenStatusStr & " " & _monitorData(Monitor.发电延时值) & "s"
        End If
        ' The register value indexes the ATSState tables, which hold 8 texts for values 0..7.
        DpyData.ATSStatusStr = Common.GetLanStr(_monitorData(Monitor.ATS状态), ATSState_C, ATSState_TW, ATSState_E) 'ATS状况
        ' Offset 194. As with the generator delay, zero adds no suffix.
        If _monitorData(Monitor.ATS转换延时值) <> 0 Then
            ' For example, state 1 with a delay of 3 gives "Close Delay 3s" from the English
            ' table.
            DpyData.ATSStatusStr = DpyData.ATSStatusStr & " " & _monitorData(Monitor.ATS转换延时值) & "s"
        End If
        ' Register 43 bit 2 is 发电正常 in JianKong43.
        DpyData.GenNormal = ModToolFun.BitDataN(_monitorData(43), 2)
        ' LedStop reads bit 11 directly, apart from the SystemMode chain above. If bits 9 and 11
        ' are both set, LedStop and LedAuto are both True, while SystemMode shows stop only.
        DpyData.LedStop = ModToolFun.BitDataN(_monitorData(0), JianKong0.系统在停机模式)
        ' This is bit 9 of register 0, the same bit the auto branch above tests.
        DpyData.LedAuto = ModToolFun.BitDataN(_monitorData(0), JianKong0.系统在自动模式)
        ' This is bit 10 of register 0. The test-mode bit 8 has no LED field here.
        DpyData.LedManual = ModToolFun.BitDataN(_monitorData(0), JianKong0.系统在手动模式)
        ' JianKong43 names this bit 可编程LED2状态.
        DpyData.LedAlarmMute = ModToolFun.BitDataN(_monitorData(43), 5)

        ' Same scaling as kWValue in SetData. For example, high 0 and low 1234 show "123.4kW".
        DpyData.总有功功率 = Format(ModToolFun.CU16toInt32(_monitorData(110), _monitorData(109)) / 10.0, "0.0") & "kW"
        ' The total reactive power is high 118 and low 117. For example, high 0 and low 300 show
        ' "30.0kvar".
        DpyData.总无功功率 = Format(ModToolFun.CU16toInt32(_monitorData(118), _monitorData(117)) / 10.0, "0.0") & "kvar"
        ' The total apparent power is high 126 and low 125, scaled by tenths like the other
        ' totals.
        DpyData.总视在功率 = Format(ModToolFun.CU16toInt32(_monitorData(126), _monitorData(125)) / 10.0, "0.0") & "kVA"
        ' Offset 130, 平均功率因数. No unit is appended, the same as for the three phase factors.
        DpyData.平均功率因数 = ModToolFun.GetMonitorValue(_monitorData(130), 2, True)
        ' Speed and battery voltage are registers 141 and 142. Temperature, oil pressure and fuel
        ' level come from 传感器1数值, 传感器2数值 and 传感器3数值 (149, 151, 153).
        DpyData.转速 = ModToolFun.GetMonitorValue(_monitorData(141)) & "r/min"
        ' This is the sensor 1 value at 149. The resistance at 148 is not shown.
        DpyData.温度 = ModToolFun.GetMonitorValue(_monitorData(149)) & "°C"
        ' This is the sensor 2 value at 151. The resistance at 150 is skipped.
        DpyData.机油压力 = ModToolFun.GetMonitorValue(_monitorData(151)) & "kPa"
        ' This is the sensor 3 value at 153, shown with "%".
        DpyData.燃油位 = ModToolFun.GetMonitorValue(_monitorData(153)) & "%"
        ' Offset 142 is passed with a second argument of 1, while speed at 141 gets the
        ' single-argument call.
        DpyData.电池电压 = ModToolFun.GetMonitorValue(_monitorData(142), 1) & "V"
        ' Hours come from 199 with no leading zeros, minutes from 200 and seconds from 201, each
        ' padded to two digits. For example, 12, 5 and 7 show "12:05:07".
        DpyData.运行时间 = Format(_monitorData(199), "######0:") & Format(_monitorData(200), "00:") & Format(_monitorData(201), "00") '"000000:00:00"
        ' Offset 202, 累计开机次数, is stored as the raw register number with no formatting.
        DpyData.开机次数 = _monitorData(202)

        ' Registers 55..64 are the ones the Monitor enum names 市电UAB..市电频率. Voltages are shown
        ' unscaled.
        DpyData.母排UAB = _monitorData(55) & "V"
        ' Offset 56. The 母排 fields are filled from the registers the Monitor enum names as mains
        ' (市电).
        DpyData.母排UBC = _monitorData(56) & "V"
        ' Offset 57, the last line-to-line mains voltage.
        DpyData.母排UCA = _monitorData(57) & "V"
        ' Offset 58. The phase voltages UA, UB and UC follow at 58..60.
        DpyData.母排UA = _monitorData(58) & "V"
        ' Offset 59.
        DpyData.母排UB = _monitorData(59) & "V"
        ' Offset 60.
        DpyData.母排UC = _monitorData(60) & "V"
        ' The phase angles at 61..63 are passed with a second argument of 1 and shown with "°".
        DpyData.母排UA相位 = ModToolFun.GetMonitorValue(_monitorData(61), 1) & "°"
        ' Offset 62.
        DpyData.母排UB相位 = ModToolFun.GetMonitorValue(_monitorData(62), 1) & "°"
        ' Offset 63.
        DpyData.母排UC相位 = ModToolFun.GetMonitorValue(_monitorData(63), 1) & "°"
        ' Offset 64, the mains frequency. Offsets 65 and 66 (rate of change and phase change) are
        ' not shown.
        DpyData.母排频率 = ModToolFun.GetMonitorValue(_monitorData(64), 2, True) & "Hz"
        ' Registers 75..84 are 发电UAB..发电频率 in the Monitor enum. Voltages are shown unscaled.
        DpyData.发电UAB = _monitorData(75) & "V"
        ' Offset 76.
        DpyData.发电UBC = _monitorData(76) & "V"
        ' Offset 77, the last line-to-line generator voltage.
        DpyData.发电UCA = _monitorData(77) & "V"
        ' Offset 78. The phase voltages follow at 78..80, shown raw with "V".
        DpyData.发电UA = _monitorData(78) & "V"
        ' Offset 79.
        DpyData.发电UB = _monitorData(79) & "V"
        ' Offset 80.
        DpyData.发电UC = _monitorData(80) & "V"
        ' The generator phase angles at 81..83 use the same call as the mains angles.
        DpyData.发电UA相位 = ModToolFun.GetMonitorValue(_monitorData(81), 1) & "°"
        ' Offset 82.
        DpyData.发电UB相位 = ModToolFun.GetMonitorValue(_monitorData(82), 1) & "°"
        ' Offset 83.
        DpyData.发电UC相位 = ModToolFun.GetMonitorValue(_monitorData(83), 1) & "°"
        ' Offset 84, the generator frequency. The differences at 85..87 are not shown.
        DpyData.发电频率 = ModToolFun.GetMonitorValue(_monitorData(84), 2, True) & "Hz"

        ' Registers 95..97 are A相电流..C相电流.
        DpyData.IA = ModToolFun.GetMonitorValue(_monitorData(95), 1) & "A"
        ' Offset 96, phase B current, read the same way as phase A.
        DpyData.IB = ModToolFun.GetMonitorValue(_monitorData(96), 1) & "A"
        ' Offset 97, phase C current.
        DpyData.IC = ModToolFun.GetMonitorValue(_monitorData(97), 1) & "A"
        ' Per-phase powers use the pairs 104/103, 106/105 and 108/107, each scaled by tenths.
        DpyData.A相有功功率 = Format(ModToolFun.CU16toInt32(_monitorData(104), _monitorData(103)) / 10.0, "0.0") & "kW"
        ' The phase B pair is 106/105. For example, high 0 and low 456 show "45.6kW".
        DpyData.B相有功功率 = Format(ModToolFun.CU16toInt32(_monitorData(106), _monitorData(105)) / 10.0, "0.0") & "kW"
        ' The phase C pair is 108/107.
        DpyData.C相有功功率 = Format(ModToolFun.CU16toInt32(_monitorData(108), _monitorData(107)) / 10.0, "0.0") & "kW"

        ' Phase A reactive power is high 112 and low 111, shown in kvar.
        DpyData.A相无功功率 = Format(ModToolFun.CU16toInt32(_monitorData(112), _monitorData(111)) / 10.0, "0.0") & "kvar"
        ' The phase B reactive pair is 114/113.
        DpyData.B相无功功率 = Format(ModToolFun.CU16toInt32(_monitorData(114), _monitorData(113)) / 10.0, "0.0") & "kvar"
        ' The phase C reactive pair is 116/115.
        DpyData.C相无功功率 = Format(ModToolFun.CU16toInt32(_monitorData(116), _monitorData(115)) / 10.0, "0.0") & "kvar"

        ' Phase A apparent power is high 120 and low 119, shown in kVA.
        DpyData.A相视在功率 = Format(ModToolFun.CU16toInt32(_monitorData(120), _monitorData(119)) / 10.0, "0.0") & "kVA"
        ' The phase B apparent pair is 122/121.
        DpyData.B相视在功率 = Format(ModToolFun.CU16toInt32(_monitorData(122), _monitorData(121)) / 10.0, "0.0") & "kVA"
        ' The phase C apparent pair is 124/123.
        DpyData.C相视在功率 = Format(ModToolFun.CU16toInt32(_monitorData(124), _monitorData(123)) / 10.0, "0.0") & "kVA"

        ' Offset 127, shown without a unit.
        DpyData.A相功率因数 = ModToolFun.GetMonitorValue(_monitorData(127), 2, True)
        ' Offset 128.
        DpyData.B相功率因数 = ModToolFun.GetMonitorValue(_monitorData(128), 2, True)
        ' Offset 129.
        DpyData.C相功率因数 = ModToolFun.GetMonitorValue(_monitorData(129), 2, True)

        ' Energy pairs are high/low at 204/203, 206/205 and 208/207, scaled by tenths. For
        ' example, high 0 and low 50 give "5.0kWh".
        DpyData.累计有功电能 = Format(ModToolFun.CU16toInt32(_monitorData(204), _monitorData(203)) / 10.0, "0.0") & "kWh"
        ' Reactive energy is high 206 and low 205. For example, high 0 and low 7 show "0.7kvarh".
        DpyData.累计无功电能 = Format(ModToolFun.CU16toInt32(_monitorData(206), _monitorData(205)) / 10.0, "0.0") & "kvarh"
        ' Apparent energy is high 208 and low 207. The next pair, 209/210 (累计电能NKwh), is not
        ' shown.
        DpyData.累计视在电能 = Format(ModToolFun.CU16toInt32(_monitorData(208), _monitorData(207)) / 10.0, "0.0") & "kVAh"
        ' These are 传感器4数值 (155) and 传感器5数值 (157).
        DpyData.可编程传感器1 = ModToolFun.GetMonitorValue(_monitorData(155))
        ' This is the sensor 5 value at offset 157. Its resistance at 156 is skipped.
        DpyData.可编程传感器2 = ModToolFun.GetMonitorValue(_monitorData(157))

        ' The raw model number is appended with no padding. For example, register 217 = 8151 shows
        ' "HGM8151".
        DpyData.控制器型号 = "HGM" & _monitorData(217)
        ' Versions are stored in tenths. For example, 12 shows "V 1.2".
        DpyData.软件版本号 = "V " & Format(_monitorData(218) / 10.0, "0.0")
        ' The hardware version at 219 uses the same tenths format. For example, 10 shows "V 1.0".
        DpyData.硬件版本号 = "V " & Format(_monitorData(219) / 10.0, "0.0")

        ' Offset 166, 燃油温度.
        DpyData.燃油温度 = ModToolFun.GetMonitorValue(_monitorData(166)) & "°C"
        ' Offset 170, 燃油消耗, is passed with a second argument of 1 and shown in L/h.
        DpyData.燃油消耗 = ModToolFun.GetMonitorValue(_monitorData(170), 1) & "L/h"

        ' Offset 167, 进气口温度.
        DpyData.进气口温度 = ModToolFun.GetMonitorValue(_monitorData(167)) & "°C"
        ' Offset 168, 排气口温度.
        DpyData.排气口温度 = ModToolFun.GetMonitorValue(_monitorData(168)) & "°C"

        ' Offset 162, 冷却液位, shown with "%".
        DpyData.冷却液位 = ModToolFun.GetMonitorValue(_monitorData(162)) & "%"
        ' Offset 164, 冷却液压力.
        DpyData.冷却液压力 = ModToolFun.GetMonitorValue(_monitorData(164)) & "kPa"
        ' Offset 163, 机油温度. It is read out of enum order, between 164 and 165.
        DpyData.机油温度 = ModToolFun.GetMonitorValue(_monitorData(163)) & "°C"
        ' Offset 165, 燃油压力.
        DpyData.燃油压力 = ModToolFun.GetMonitorValue(_monitorData(165)) & "kPa"
        ' Offset 169, 涡轮压力.
        DpyData.涡轮压力 = ModToolFun.GetMonitorValue(_monitorData(169)) & "kPa"

        ' Unlike the power and energy pairs, this total is shown without division by 10.
        DpyData.累计燃油消耗 = ModToolFun.CU16toInt32(_monitorData(172), _monitorData(171), False) & "L"
        ' Registers 236/235 are 多机组总有功功率高位/低位.
        DpyData.多机组总有功功率 = Format(ModToolFun.CU16toInt32(_monitorData(236), _monitorData(235)) / 10.0, "0.0") & "kW"
        ' Registers 215/214 are 多机组总无功功率高位/低位.
        DpyData.多机组总无功功率 = Format(ModToolFun.CU16toInt32(_monitorData(215), _monitorData(214)) / 10.0, "0.0") & "kvar"
        '停机报警
        Dim i As Integer
        ' All the alarm loops below share i, the register offset, and j, the bit position.
        ' Registers 0 and 35..46 are never scanned, so status bits such as 市电正常 never appear in a
        ' list.
        Dim j As Integer
        ' Each list is cleared before it is refilled, so a bit that has gone to zero drops out of
        ' the list on this same pass.
        AlmDic(EnumClass.EnumAlarmType.停机报警).Clear()
        ' Shutdown alarms come from registers 1..11, which are AlarmStr indices 16..191.
        For i = 1 To 11
            ' j covers all 16 bit positions, matching the 16 AlarmStr entries reserved for each
            ' register.
            For j = 0 To 15
                ' A cleared bit adds nothing. Each set bit in a register adds one text, in bit
                ' order.
                If ModToolFun.BitDataN(_monitorData(i), j) Then
                    ' For example, register 1 bit 0 gives 1*16+0 = 16, which is "紧急停机报警".
                    AlmDic(EnumClass.EnumAlarmType.停机报警).Add(Common.GetLanStr(i * 16 + j, AlarmStr_C, AlarmStr_TW, AlarmStr_E))
                End If
            Next
        Next
        ' Register 49 holds the AIN8 high/low shutdown bits, AlarmStr indices 784..799, so these
        ' are listed as shutdown alarms too.
        For i = 49 To 49
            ' The outer loop runs once, for register 49 only, keeping the same shape as the other
            ' scans.
            For j = 0 To 15
                ' Every set bit of register 49 is appended after the texts from registers 1..11.
                If ModToolFun.BitDataN(_monitorData(i), j) Then
                    ' For example, register 49 bit 1 gives 49*16+1 = 785, which is "AIN8传感器1低停机".
                    AlmDic(EnumClass.EnumAlarmType.停机报警).Add(Common.GetLanStr(i * 16 + j, AlarmStr_C, AlarmStr_TW, AlarmStr_E))
                End If
            Next
        Next
        '跳闸停机报警
        AlmDic(EnumClass.EnumAlarmType.跳闸停机报警).Clear()
        ' Trip-and-stop alarms come from registers 12..15, which are AlarmStr indices 192..255.
        For i = 12 To 15
            ' Each of the four registers contributes up to 16 texts.
            For j = 0 To 15
                ' A cleared bit adds nothing to the 跳闸停机报警 list.
                If ModToolFun.BitDataN(_monitorData(i), j) Then
                    ' For example, register 12 bit 0 gives 192, which is "过流跳闸停机".
                    AlmDic(EnumClass.EnumAlarmType.跳闸停机报警).Add(Common.GetLanStr(i * 16 + j, AlarmStr_C, AlarmStr_TW, AlarmStr_E))
                End If
            Next
        Next

        '跳闸报警
        AlmDic(EnumClass.EnumAlarmType.跳闸报警).Clear()
        ' Trip-without-stop alarms come from registers 16..19, which are AlarmStr indices
        ' 256..319.
        For i = 16 To 19
            ' Each of the four registers contributes up to 16 texts.
            For j = 0 To 15
                ' A cleared bit adds nothing to the 跳闸报警 list.
                If ModToolFun.BitDataN(_monitorData(i), j) Then
                    ' For example, register 16 bit 0 gives 256, which is "过流跳闸不停机".
                    AlmDic(EnumClass.EnumAlarmType.跳闸报警).Add(Common.GetLanStr(i * 16 + j, AlarmStr_C, AlarmStr_TW, AlarmStr_E))
                End If
            Next
        Next

        '警告报警
        AlmDic(EnumClass.EnumAlarmType.警告).Clear()
        ' Warnings come from registers 20..30, which are AlarmStr indices 320..495.
        For i = 20 To 30
            ' Eleven registers give up to 176 warning texts before the AIN8 pair is added.
            For j = 0 To 15
                ' A cleared bit adds nothing to the 警告 list.
                If ModToolFun.BitDataN(_monitorData(i), j) Then
                    ' For example, register 20 bit 0 gives 320, "超速警告", and register 29 bit 0
                    ' gives 464, "输入口1警告".
                    AlmDic(EnumClass.EnumAlarmType.警告).Add(Common.GetLanStr(i * 16 + j, AlarmStr_C, AlarmStr_TW, AlarmStr_E))
                End If
            Next
        Next
        ' Registers 47..48 hold the AIN8 open, high and low warning bits, AlarmStr indices
        ' 752..783.
        For i = 47 To 48
            ' The same list was not cleared again, so these texts follow the ones from registers
            ' 20..30.
            For j = 0 To 15
                ' A cleared bit adds nothing.
                If ModToolFun.BitDataN(_monitorData(i), j) Then
                    ' For example, register 48 bit 0 gives 768, which is "AIN8传感器5开路警告".
                    AlmDic(EnumClass.EnumAlarmType.警告).Add(Common.GetLanStr(i * 16 + j, AlarmStr_C, AlarmStr_TW, AlarmStr_E))
                End If
            Next
        Next

        '警告指示
        AlmDic(EnumClass.EnumAlarmType.指示).Clear()
        ' Indications come from registers 31..34, which are AlarmStr indices 496..559.
        For i = 31 To 34
            ' Four registers give up to 64 indication texts.
            For j = 0 To 15
                ' A cleared bit adds nothing to the 指示 list.
                If ModToolFun.BitDataN(_monitorData(i), j) Then
                    ' For example, register 31 bit 0 gives 496, "禁止报警停机指示", and register 33 bit 0
                    ' gives 528, "输入口1指示".
                    AlmDic(EnumClass.EnumAlarmType.指示).Add(Common.GetLanStr(i * 16 + j, AlarmStr_C, AlarmStr_TW, AlarmStr_E))
                End If
            Next
        Next
        ' This runs only after all five lists are rebuilt, so the save sees one complete pass.
        Common.SaveAlarmData(Me)
    End Sub

    ''' <summary>
    ''' Alarm text index is register*16 + bit, with 16 entries per register from 0 to 49, 800 in
    ''' all. The highest index SetDisplayData uses is 49*16+15 = 799. Adding or removing a single
    ''' entry shifts every text after it onto the wrong bit.
    ''' </summary>
    Public AlarmStr_C() As String = {"公共报警", "公共停机报警", "公共警告报警", "公共跳闸停机报警", "公共跳闸不停机", "公共跳闸停机报警和公共停机报警", "保留", "保留", "系统在手动试机模式", "系统在自动模式", "系统在手动模式", "系统在停机模式", "保留", "保留", "保留", "保留",
        "紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警", "发电过频停机", "发电欠频停机", "发电过压停机", "发电欠压停机", "起动失败报警", "发电过流停机", "维护时间到报警停机", "ECU报警停机", "逆功率报警停机", "过功率报警停机", "温度高输入报警停机", "油压低输入报警停机",
        "ECU通信失败报警停机", "MSC ID错误报警停机", "电压总线错误报警停机", "发电相序错误报警停机", "电压总线相序错误停机", "电流不平衡报警停机", "接地故障报警停机", "失磁故障报警停机", "温度传感器开路停机", "温度高报警停机", "温度低报警停机", "MSC优先级错误报警停机", "油压传感器开路停机", "油压高报警停机", "油压低报警停机", "直流欠压停机",
        "液位传感器开路停机", "液位高报警停机", "液位低报警停机", "直流过流停机", "可编程传感器1开路停机", "可编程1高报警停机", "可编程1低报警停机", "直流过功率报警停机", "可编程传感器2开路停机", "可编程2高报警停机", "可编程2低报警停机", "保留", "可编程传感器3开路停机", "可编程传感器3高停机", "可编程传感器3低停机", "输入模块2缸温高",
        "输入模块1通信失败", "输入模块1排气温度高", "输入模块1传感器15开路", "输入模块1传感器15高", "输入模块1传感器15低", "输入模块1传感器16开路", "输入模块1传感器16高", "输入模块1传感器16低", "输入模块1传感器17开路", "输入模块1传感器17高", "输入模块1传感器17低", "输入模块1传感器18开路", "输入模块1传感器18高", "输入模块1传感器18低", "输入模块1传感器19开路", "输入模块1传感器19高", "输入模块1传感器19低", "输入模块1传感器20开路", "输入模块1传感器20高", "输入模块1传感器20低", "输入模块1传感器21开路", "输入模块1传感器21高", "输入模块1传感器21低", "输入模块1传感器22开路", "输入模块1传感器22高", "输入模块1传感器22低", "输入模块1传感器23开路", "输入模块1传感器23高", "输入模块1传感器23低", "输入模块1传感器24开路", "输入模块1传感器24高", "输入模块1传感器24低",
        "输入模块2通信失败", "输入模块2排气温度高", "输入模块2传感器15开路", "输入模块2传感器15高", "输入模块2传感器15低", "输入模块2传感器16开路", "输入模块2传感器16高", "输入模块2传感器16低", "输入模块2传感器17开路", "输入模块2传感器17高", "输入模块2传感器17低", "输入模块2传感器18开路", "输入模块2传感器18高", "输入模块2传感器18低", "输入模块2传感器19开路", "输入模块2传感器19高", "输入模块2传感器19低", "输入模块2传感器20开路", "输入模块2传感器20高", "输入模块2传感器20低", "输入模块2传感器21开路", "输入模块2传感器21高", "输入模块2传感器21低", "输入模块2传感器22开路", "输入模块2传感器22高", "输入模块2传感器22低", "输入模块2传感器23开路", "输入模块2传感器23高", "输入模块2传感器23低", "输入模块2传感器24开路", "输入模块2传感器24高", "输入模块2传感器24低",
        "输入口1停机", "输入口2停机", "输入口3停机", "输入口4停机", "输入口5停机", "输入口6停机", "输入口7停机", "输入口8停机", "输入口9停机", "输入口10停机", "输入口11停机", "输入口12停机",
        "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "维护2时间到", "维护3时间到",
        "扩展开关输入通信失败", "扩展开关输出通信失败", "扩展开关输入1", "扩展开关输入2", "扩展开关输入3", "扩展开关输入4", "扩展开关输入5", "扩展开关输入6", "扩展开关输入7", "扩展开关输入8", "扩展开关输入9", "扩展开关输入10", "扩展开关输入11", "扩展开关输入12", "扩展开关输入13", "扩展开关输入14", "扩展开关输入15", "扩展开关输入16",
        "输入模块1缸体温差大", "输入模块1缸温高", "输入模块2缸体温差大", "输入模块2缸温高", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "过流跳闸停机", "维护时间到跳闸停机", "逆功率跳闸停机", "过功率跳闸停机", "输入口1跳闸停机", "输入口2跳闸停机", "输入口3跳闸停机", "输入口4跳闸停机", "输入口5跳闸停机", "输入口6跳闸停机", "输入口7跳闸停机", "输入口8跳闸停机", "输入口9跳闸停机", "输入口10跳闸停机", "扩展开关输入通信失败", "扩展开关输出通信失败",
        "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "维护2时间到", "维护3时间到",
        "扩展开关输入1", "扩展开关输入2", "扩展开关输入3", "扩展开关输入4", "扩展开关输入5", "扩展开关输入6", "扩展开关输入7", "扩展开关输入8", "扩展开关输入9", "扩展开关输入10", "扩展开关输入11", "扩展开关输入12", "扩展开关输入13", "扩展开关输入14", "扩展开关输入15", "扩展开关输入16",
        "市电过频跳闸停机", "市电欠频跳闸停机", "市电过压跳闸停机", "市电欠压跳闸停机", "市电频率变化跳闸停机", "市电矢量漂移跳闸停机", "同步失败跳闸停机", "失磁故障跳闸停机", "接地故障跳闸停机", "电流不平衡跳闸停机",
        "过流跳闸不停机", "维护时间到跳闸不停机", "逆功率跳闸不停机", "过功率跳闸不停机", "输入口1跳闸不停机", "输入口2跳闸不停机", "输入口3跳闸不停机", "输入口4跳闸不停机", "输入口5跳闸不停机", "输入口6跳闸不停机", "输入口7跳闸不停机", "输入口8跳闸不停机", "输入口9跳闸不停机", "输入口10跳闸不停机", "扩展开关输入通信失败", "扩展开关输出通信失败",
        "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "维护2时间到", "维护3时间到",
        "扩展开关输入1", "扩展开关输入2", "扩展开关输入3", "扩展开关输入4", "扩展开关输入5", "扩展开关输入6", "扩展开关输入7", "扩展开关输入8", "扩展开关输入9", "扩展开关输入10", "扩展开关输入11", "扩展开关输入12", "扩展开关输入13", "扩展开关输入14", "扩展开关输入15", "扩展开关输入16",
        "发电欠压跳闸不停机", "发电过压跳闸不停机", "发电容量不足", "市电开关失败", "发电开关失败", "MSC模块少跳闸不停机", "失磁故障跳闸不停机", "接地故障跳闸不停机", "电流不平衡跳闸不停机", "同步失败跳闸不停机",
        "超速警告", "欠速警告", "速度信号丢失警告", "发电过频警告", "发电欠频警告", "发电过压警告", "发电欠压警告", "发电过流警告", "停机失败警告", "充电失败警告", "电池过压警告", "电池欠压警告", "维护时间到警告", "逆功率警告", "过功率警告", "ECU警告",
        "发电缺相警告", "发电逆相序警告", "同步失败警告", "电流不平衡警告", "接地故障警告", "失磁故障警告", "市电开关失败警告", "发电开关失败警告", "温度传感器开路", "温度高警告", "温度低警告", "GOV达到限制值", "油压传感器开路", "油压高警告", "油压低警告", "AVR达到限制值",
        "液位传感器开路", "液位高警告", "液位低警告", "发电容量不足", "可编程传感器1开路", "可编程传感器1高警告", "可编程传感器1低警告", "加油失败", "可编程传感器2开路", "可编程传感器2高警告", "可编程传感器2低警告", "燃油有水警告", "可编程传感器3开路", "可编程传感器3高", "可编程传感器3低", "输入模块2缸温高",
        "输入模块1通信失败", "输入模块1排气温度高", "输入模块1传感器15开路", "输入模块1传感器15高", "输入模块1传感器15低", "输入模块1传感器16开路", "输入模块1传感器16高", "输入模块1传感器16低", "输入模块1传感器17开路", "输入模块1传感器17高", "输入模块1传感器17低", "输入模块1传感器18开路", "输入模块1传感器18高", "输入模块1传感器18低", "输入模块1传感器19开路", "输入模块1传感器19高", "输入模块1传感器19低", "输入模块1传感器20开路", "输入模块1传感器20高", "输入模块1传感器20低", "输入模块1传感器21开路", "输入模块1传感器21高", "输入模块1传感器21低", "输入模块1传感器22开路", "输入模块1传感器22高", "输入模块1传感器22低", "输入模块1传感器23开路", "输入模块1传感器23高", "输入模块1传感器23低", "输入模块1传感器24开路", "输入模块1传感器24高", "输入模块1传感器24低",
        "输入模块2通信失败", "输入模块2排气温度高", "输入模块2传感器15开路", "输入模块2传感器15高", "输入模块2传感器15低", "输入模块2传感器16开路", "输入模块2传感器16高", "输入模块2传感器16低", "输入模块2传感器17开路", "输入模块2传感器17高", "输入模块2传感器17低", "输入模块2传感器18开路", "输入模块2传感器18高", "输入模块2传感器18低", "输入模块2传感器19开路", "输入模块2传感器19高", "输入模块2传感器19低", "输入模块2传感器20开路", "输入模块2传感器20高", "输入模块2传感器20低", "输入模块2传感器21开路", "输入模块2传感器21高", "输入模块2传感器21低", "输入模块2传感器22开路", "输入模块2传感器22高", "输入模块2传感器22低", "输入模块2传感器23开路", "输入模块2传感器23高", "输入模块2传感器23低", "输入模块2传感器24开路", "输入模块2传感器24高", "输入模块2传感器24低",
        "GSM通信失败警告", "扩展开关输入通信失败", "扩展开关输出通信失败", "扩展开关输入1", "扩展开关输入2", "扩展开关输入3", "扩展开关输入4", "扩展开关输入5", "扩展开关输入6", "扩展开关输入7", "扩展开关输入8", "扩展开关输入9", "扩展开关输入10", "扩展开关输入11", "扩展开关输入12", "扩展开关输入13", "扩展开关输入14", "扩展开关输入15", "扩展开关输入16",
        "市电过频警告", "市电欠频警告", "市电过压警告", "市电欠压警告", "市电频率变化警告", "市电矢量漂移警告", "频率误差大警告", "MSC模块少警告", "输入模块1缸体温差大", "输入模块1缸温高", "输入模块2缸体温差大", "输入模块2缸温高", "AIN8通信失败",
        "输入口1警告", "输入口2警告", "输入口3警告", "输入口4警告", "输入口5警告", "输入口6警告", "输入口7警告", "输入口8警告", "输入口9警告", "输入口10警告", "输入口11警告", "输入口12警告",
        "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20",
        "禁止报警停机指示", "维护时间到指示", "在不开机时间内", "GSM通信失败",
        "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18",
        "自动模式输入", "自动模式失效", "GSM禁止开机", "功率管理模式", "选择性配置1", "选择性配置2", "选择性配置3", "过流指示", "逆功率指示", "过功率指示",
        "输入口1指示", "输入口2指示", "输入口3指示", "输入口4指示", "输入口5指示", "输入口6指示", "输入口7指示", "输入口8指示", "输入口9指示", "输入口10指示", "扩展开关输入通信失败", "扩展开关输出通信失败", "保留", "失磁故障", "接地故障", "电流不平衡",
        "扩展开关输入1", "扩展开关输入2", "扩展开关输入3", "扩展开关输入4", "扩展开关输入5", "扩展开关输入6", "扩展开关输入7", "扩展开关输入8", "扩展开关输入9", "扩展开关输入10", "扩展开关输入11", "扩展开关输入12", "扩展开关输入13", "扩展开关输入14", "扩展开关输入15", "扩展开关输入16",
        "紧急输入口状态", "输入口1状态", "输入口2状态", "输入口3状态", "输入口4状态", "输入口5状态", "输入口6状态", "输入口7状态", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "燃油继电器输出状态", "起动继电器输出状态", "可编程输出口1状态", "可编程输出口2状态", "可编程输出口3状态", "可编程输出口4状态", "可编程输出口5状态", "可编程输出口6状态", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "市电正常", "市电合闸", "发电正常", "发电合闸", "可编程LED1状态", "可编程LED2状态", "可编程LED3状态", "可编程LED4状态", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "市电异常", "市电过压", "市电欠压", "市电过频", "市电欠频", "市电缺相", "市电逆相序", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "AIN8传感器1开路警告", "AIN8传感器1高警告", "AIN8传感器1低警告", "保留", "AIN8传感器2开路警告", "AIN8传感器2高警告", "AIN8传感器2低警告", "保留", "AIN8传感器3开路警告", "AIN8传感器3高警告", "AIN8传感器3低警告", "保留", "AIN8传感器4开路警告", "AIN8传感器4高警告", "AIN8传感器4低警告", "保留",
        "AIN8传感器5开路警告", "AIN8传感器5高警告", "AIN8传感器5低警告", "保留", "AIN8传感器6开路警告", "AIN8传感器6高警告", "AIN8传感器6低警告", "保留", "AIN8传感器7开路警告", "AIN8传感器7高警告", "AIN8传感器7低警告", "保留", "AIN8传感器8开路警告", "AIN8传感器8高警告", "AIN8传感器8低警告", "保留",
        "AIN8传感器1高停机", "AIN8传感器1低停机", "AIN8传感器2高停机", "AIN8传感器2低停机", "AIN8传感器3高停机", "AIN8传感器3低停机", "AIN8传感器4高停机", "AIN8传感器4低停机", "AIN8传感器5高停机", "AIN8传感器5低停机", "AIN8传感器6高停机", "AIN8传感器6低停机", "AIN8传感器7高停机", "AIN8传感器7低停机", "AIN8传感器8高停机", "AIN8传感器8低停机"}
    ''' <summary>
    ''' Must stay entry-for-entry aligned with AlarmStr_C, because the same register*16+bit index
    ''' selects from all three tables.
    ''' </summary>
    Public AlarmStr_TW() As String = {"公共報警", "公共停機報警", "公共警告報警", "公共跳閘停機報警", "公共跳閘不停機", "公共跳閘停機報警和公共停機報警", "保留", "保留", "系統在手動試機模式", "系統在自動模式", "系統在手動模式", "系統在停機模式", "保留", "保留", "保留", "保留",
        "緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警", "發電過頻停機", "發電欠頻停機", "發電過壓停機", "發電欠壓停機", "起動失敗報警", "發電過流停機", "維護時間到報警停機", "ECU報警停機", "逆功率報警停機", "過功率報警停機", "溫度高輸入報警停機", "油壓低輸入報警停機",
        "ECU通信失敗報警停機", "MSC ID錯誤報警停機", "電壓總線錯誤報警停機", "發電相序錯誤報警停機", "電壓總線相序錯誤停機", "電流不平衡報警停機", "接地故障報警停機", "失磁故障報警停機", "溫度傳感器開路停機", "溫度高報警停機", "溫度低報警停機", "MSC優先級錯誤報警停機", "油壓傳感器開路停機", "油壓高報警停機", "油壓低報警停機", "直流欠壓停機",
        "液位傳感器開路停機", "液位高報警停機", "液位低報警停機", "直流過流停機", "可編程傳感器1開路停機", "可編程1高報警停機", "可編程1低報警停機", "直流過功率報警停機", "可編程傳感器2開路停機", "可編程2高報警停機", "可編程2低報警停機", "保留", "可編程傳感器3開路停機", "可編程傳感器3高停機", "可編程傳感器3低停機", "輸入模塊2缸溫高",
        "輸入模塊1通信失敗", "輸入模塊1排氣溫度高", "輸入模塊1傳感器15開路", "輸入模塊1傳感器15高", "輸入模塊1傳感器15低", "輸入模塊1傳感器16開路", "輸入模塊1傳感器16高", "輸入模塊1傳感器16低", "輸入模塊1傳感器17開路", "輸入模塊1傳感器17高", "輸入模塊1傳感器17低", "輸入模塊1傳感器18開路", "輸入模塊1傳感器18高", "輸入模塊1傳感器18低", "輸入模塊1傳感器19開路", "輸入模塊1傳感器19高", "輸入模塊1傳感器19低", "輸入模塊1傳感器20開路", "輸入模塊1傳感器20高", "輸入模塊1傳感器20低", "輸入模塊1傳感器21開路", "輸入模塊1傳感器21高", "輸入模塊1傳感器21低", "輸入模塊1傳感器22開路", "輸入模塊1傳感器22高", "輸入模塊1傳感器22低", "輸入模塊1傳感器23開路", "輸入模塊1傳感器23高", "輸入模塊1傳感器23低", "輸入模塊1傳感器24開路", "輸入模塊1傳感器24高", "輸入模塊1傳感器24低",
        "輸入模塊2通信失敗", "輸入模塊2排氣溫度高", "輸入模塊2傳感器15開路", "輸入模塊2傳感器15高", "輸入模塊2傳感器15低", "輸入模塊2傳感器16開路", "輸入模塊2傳感器16高", "輸入模塊2傳感器16低", "輸入模塊2傳感器17開路", "輸入模塊2傳感器17高", "輸入模塊2傳感器17低", "輸入模塊2傳感器18開路", "輸入模塊2傳感器18高", "輸入模塊2傳感器18低", "輸入模塊2傳感器19開路", "輸入模塊2傳感器19高", "輸入模塊2傳感器19低", "輸入模塊2傳感器20開路", "輸入模塊2傳感器20高", "輸入模塊2傳感器20低", "輸入模塊2傳感器21開路", "輸入模塊2傳感器21高", "輸入模塊2傳感器21低", "輸入模塊2傳感器22開路", "輸入模塊2傳感器22高", "輸入模塊2傳感器22低", "輸入模塊2傳感器23開路", "輸入模塊2傳感器23高", "輸入模塊2傳感器23低", "輸入模塊2傳感器24開路", "輸入模塊2傳感器24高", "輸入模塊2傳感器24低",
        "輸入口1停機", "輸入口2停機", "輸入口3停機", "輸入口4停機", "輸入口5停機", "輸入口6停機", "輸入口7停機", "輸入口8停機", "輸入口9停機", "輸入口10停機", "輸入口11停機", "輸入口12停機",
        "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "維護2時間到", "維護3時間到",
        "擴展開關輸入通信失敗", "擴展開關輸出通信失敗", "擴展開關輸入1", "擴展開關輸入2", "擴展開關輸入3", "擴展開關輸入4", "擴展開關輸入5", "擴展開關輸入6", "擴展開關輸入7", "擴展開關輸入8", "擴展開關輸入9", "擴展開關輸入10", "擴展開關輸入11", "擴展開關輸入12", "擴展開關輸入13", "擴展開關輸入14", "擴展開關輸入15", "擴展開關輸入16",
        "輸入模塊1缸體溫差大", "輸入模塊1缸溫高", "輸入模塊2缸體溫差大", "輸入模塊2缸溫高", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "過流跳閘停機", "維護時間到跳閘停機", "逆功率跳閘停機", "過功率跳閘停機", "輸入口1跳閘停機", "輸入口2跳閘停機", "輸入口3跳閘停機", "輸入口4跳閘停機", "輸入口5跳閘停機", "輸入口6跳閘停機", "輸入口7跳閘停機", "輸入口8跳閘停機", "輸入口9跳閘停機", "輸入口10跳閘停機", "擴展開關輸入通信失敗", "擴展開關輸出通信失敗",
        "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "維護2時間到", "維護3時間到",
        "擴展開關輸入1", "擴展開關輸入2", "擴展開關輸入3", "擴展開關輸入4", "擴展開關輸入5", "擴展開關輸入6", "擴展開關輸入7", "擴展開關輸入8", "擴展開關輸入9", "擴展開關輸入10", "擴展開關輸入11", "擴展開關輸入12", "擴展開關輸入13", "擴展開關輸入14", "擴展開關輸入15", "擴展開關輸入16",
        "市電過頻跳閘停機", "市電欠頻跳閘停機", "市電過壓跳閘停機", "市電欠壓跳閘停機", "市電頻率變化跳閘停機", "市電矢量漂移跳閘停機", "同步失敗跳閘停機", "失磁故障跳閘停機", "接地故障跳閘停機", "電流不平衡跳閘停機",
        "過流跳閘不停機", "維護時間到跳閘不停機", "逆功率跳閘不停機", "過功率跳閘不停機", "輸入口1跳閘不停機", "輸入口2跳閘不停機", "輸入口3跳閘不停機", "輸入口4跳閘不停機", "輸入口5跳閘不停機", "輸入口6跳閘不停機", "輸入口7跳閘不停機", "輸入口8跳閘不停機", "輸入口9跳閘不停機", "輸入口10跳閘不停機", "擴展開關輸入通信失敗", "擴展開關輸出通信失敗",
        "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "維護2時間到", "維護3時間到",
        "擴展開關輸入1", "擴展開關輸入2", "擴展開關輸入3", "擴展開關輸入4", "擴展開關輸入5", "擴展開關輸入6", "擴展開關輸入7", "擴展開關輸入8", "擴展開關輸入9", "擴展開關輸入10", "擴展開關輸入11", "擴展開關輸入12", "擴展開關輸入13", "擴展開關輸入14", "擴展開關輸入15", "擴展開關輸入16",
        "發電欠壓跳閘不停機", "發電過壓跳閘不停機", "發電容量不足", "市電開關失敗", "發電開關失敗", "MSC模塊少跳閘不停機", "失磁故障跳閘不停機", "接地故障跳閘不停機", "電流不平衡跳閘不停機", "同步失敗跳閘不停機",
        "超速警告", "欠速警告", "速度信號丟失警告", "發電過頻警告", "發電欠頻警告", "發電過壓警告", "發電欠壓警告", "發電過流警告", "停機失敗警告", "充電失敗警告", "電池過壓警告", "電池欠壓警告", "維護時間到警告", "逆功率警告", "過功率警告", "ECU警告",
        "發電缺相警告", "發電逆相序警告", "同步失敗警告", "電流不平衡警告", "接地故障警告", "失磁故障警告", "市電開關失敗警告", "發電開關失敗警告", "溫度傳感器開路", "溫度高警告", "溫度低警告", "GOV達到限制值", "油壓傳感器開路", "油壓高警告", "油壓低警告", "AVR達到限制值",
        "液位傳感器開路", "液位高警告", "液位低警告", "發電容量不足", "可編程傳感器1開路", "可編程傳感器1高警告", "可編程傳感器1低警告", "加油失敗", "可編程傳感器2開路", "可編程傳感器2高警告", "可編程傳感器2低警告", "燃油有水警告", "可編程傳感器3開路", "可編程傳感器3高", "可編程傳感器3低", "輸入模塊2缸溫高",
        "輸入模塊1通信失敗", "輸入模塊1排氣溫度高", "輸入模塊1傳感器15開路", "輸入模塊1傳感器15高", "輸入模塊1傳感器15低", "輸入模塊1傳感器16開路", "輸入模塊1傳感器16高", "輸入模塊1傳感器16低", "輸入模塊1傳感器17開路", "輸入模塊1傳感器17高", "輸入模塊1傳感器17低", "輸入模塊1傳感器18開路", "輸入模塊1傳感器18高", "輸入模塊1傳感器18低", "輸入模塊1傳感器19開路", "輸入模塊1傳感器19高", "輸入模塊1傳感器19低", "輸入模塊1傳感器20開路", "輸入模塊1傳感器20高", "輸入模塊1傳感器20低", "輸入模塊1傳感器21開路", "輸入模塊1傳感器21高", "輸入模塊1傳感器21低", "輸入模塊1傳感器22開路", "輸入模塊1傳感器22高", "輸入模塊1傳感器22低", "輸入模塊1傳感器23開路", "輸入模塊1傳感器23高", "輸入模塊1傳感器23低", "輸入模塊1傳感器24開路", "輸入模塊1傳感器24高", "輸入模塊1傳感器24低",
        "輸入模塊2通信失敗", "輸入模塊2排氣溫度高", "輸入模塊2傳感器15開路", "輸入模塊2傳感器15高", "輸入模塊2傳感器15低", "輸入模塊2傳感器16開路", "輸入模塊2傳感器16高", "輸入模塊2傳感器16低", "輸入模塊2傳感器17開路", "輸入模塊2傳感器17高", "輸入模塊2傳感器17低", "輸入模塊2傳感器18開路", "輸入模塊2傳感器18高", "輸入模塊2傳感器18低", "輸入模塊2傳感器19開路", "輸入模塊2傳感器19高", "輸入模塊2傳感器19低", "輸入模塊2傳感器20開路", "輸入模塊2傳感器20高", "輸入模塊2傳感器20低", "輸入模塊2傳感器21開路", "輸入模塊2傳感器21高", "輸入模塊2傳感器21低", "輸入模塊2傳感器22開路", "輸入模塊2傳感器22高", "輸入模塊2傳感器22低", "輸入模塊2傳感器23開路", "輸入模塊2傳感器23高", "輸入模塊2傳感器23低", "輸入模塊2傳感器24開路", "輸入模塊2傳感器24高", "輸入模塊2傳感器24低",
        "GSM通信失敗警告", "擴展開關輸入通信失敗", "擴展開關輸出通信失敗", "擴展開關輸入1", "擴展開關輸入2", "擴展開關輸入3", "擴展開關輸入4", "擴展開關輸入5", "擴展開關輸入6", "擴展開關輸入7", "擴展開關輸入8", "擴展開關輸入9", "擴展開關輸入10", "擴展開關輸入11", "擴展開關輸入12", "擴展開關輸入13", "擴展開關輸入14", "擴展開關輸入15", "擴展開關輸入16",
        "市電過頻警告", "市電欠頻警告", "市電過壓警告", "市電欠壓警告", "市電頻率變化警告", "市電矢量漂移警告", "頻率誤差大警告", "MSC模塊少警告", "輸入模塊1缸體溫差大", "輸入模塊1缸溫高", "輸入模塊2缸體溫差大", "輸入模塊2缸溫高", "AIN8通信失敗",
        "輸入口1警告", "輸入口2警告", "輸入口3警告", "輸入口4警告", "輸入口5警告", "輸入口6警告", "輸入口7警告", "輸入口8警告", "輸入口9警告", "輸入口10警告", "輸入口11警告", "輸入口12警告",
        "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20",
        "禁止報警停機指示", "維護時間到指示", "在不開機時間內", "GSM通信失敗",
        "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18",
        "自動模式輸入", "自動模式失效", "GSM禁止開機", "功率管理模式", "選擇性配置1", "選擇性配置2", "選擇性配置3", "過流指示", "逆功率指示", "過功率指示",
        "輸入口1指示", "輸入口2指示", "輸入口3指示", "輸入口4指示", "輸入口5指示", "輸入口6指示", "輸入口7指示", "輸入口8指示", "輸入口9指示", "輸入口10指示", "擴展開關輸入通信失敗", "擴展開關輸出通信失敗", "保留", "失磁故障", "接地故障", "電流不平衡",
        "擴展開關輸入1", "擴展開關輸入2", "擴展開關輸入3", "擴展開關輸入4", "擴展開關輸入5", "擴展開關輸入6", "擴展開關輸入7", "擴展開關輸入8", "擴展開關輸入9", "擴展開關輸入10", "擴展開關輸入11", "擴展開關輸入12", "擴展開關輸入13", "擴展開關輸入14", "擴展開關輸入15", "擴展開關輸入16",
        "緊急輸入口狀態", "輸入口1狀態", "輸入口2狀態", "輸入口3狀態", "輸入口4狀態", "輸入口5狀態", "輸入口6狀態", "輸入口7狀態", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "燃油繼電器輸出狀態", "起動繼電器輸出狀態", "可編程輸出口1狀態", "可編程輸出口2狀態", "可編程輸出口3狀態", "可編程輸出口4狀態", "可編程輸出口5狀態", "可編程輸出口6狀態", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "市電正常", "市電合閘", "發電正常", "發電合閘", "可編程LED1狀態", "可編程LED2狀態", "可編程LED3狀態", "可編程LED4狀態", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "市電異常", "市電過壓", "市電欠壓", "市電過頻", "市電欠頻", "市電缺相", "市電逆相序", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
        "AIN8傳感器1開路警告", "AIN8傳感器1高警告", "AIN8傳感器1低警告", "保留", "AIN8傳感器2開路警告", "AIN8傳感器2高警告", "AIN8傳感器2低警告", "保留", "AIN8傳感器3開路警告", "AIN8傳感器3高警告", "AIN8傳感器3低警告", "保留", "AIN8傳感器4開路警告", "AIN8傳感器4高警告", "AIN8傳感器4低警告", "保留",
        "AIN8傳感器5開路警告", "AIN8傳感器5高警告", "AIN8傳感器5低警告", "保留", "AIN8傳感器6開路警告", "AIN8傳感器6高警告", "AIN8傳感器6低警告", "保留", "AIN8傳感器7開路警告", "AIN8傳感器7高警告", "AIN8傳感器7低警告", "保留", "AIN8傳感器8開路警告", "AIN8傳感器8高警告", "AIN8傳感器8低警告", "保留",
        "AIN8傳感器1高停機", "AIN8傳感器1低停機", "AIN8傳感器2高停機", "AIN8傳感器2低停機", "AIN8傳感器3高停機", "AIN8傳感器3低停機", "AIN8傳感器4高停機", "AIN8傳感器4低停機", "AIN8傳感器5高停機", "AIN8傳感器5低停機", "AIN8傳感器6高停機", "AIN8傳感器6低停機", "AIN8傳感器7高停機", "AIN8傳感器7低停機", "AIN8傳感器8高停機", "AIN8傳感器8低停機"}
    ''' <summary>
    ''' Must stay entry-for-entry aligned with AlarmStr_C, because the same register*16+bit index
    ''' selects from all three tables.
    ''' </summary>
    Public AlarmStr_E() As String = {"Common Alarm", "Common Shutdown Alarm", "Common Warn Alarm", "Common Trip and Stop Warning", "Common Trip", "Common Trip and  Common Shutdown  Alarm", "Reserved", "Reserved", "Test Mode", "Auto Mode", "Manual Mode", "Stop Mode", "Reserved", "Reserved", "Reserved", "Reserved",
        "Emergency Stop", "Over Speed Shutdown", "Under Speed Shutdown", "Loss of Speed Signal", "Over Frequency", "Low Frequency", "Over Voltage", "Low Voltage", "Fail to Start", "Over Current", "Maintenance Due", "ECU Shutdown", "Reverse Power", "Over Power", "High Temp Input", "Low Oil Pressure Input",
        "ECU Com Fail Shutdown", "MSC ID Error", "Volt Bus Error", "Gen Phase Seq Wrong", "Bus Phase Seq Wrong", "Negative Seq Current", "Earth Fault", "Loss of Excitation", "Temp Sensor Open", "High Temp Shutdown", "Low Temp Shutdown", "MSC PRI Error", "Pressure Sensor Open", "High Oil Pressure Shutdown", "Low Oil Pressure Shutdown", "DC Under Voltage",
        "Level Sensor Open", "High Fuel Level", "Low Fuel Level", "DC Over Current", "Flexible Sensor1 Open", "Flexible Sensor 1 High", "Flexible Sensor 1 Low", "DC Over Power Shutdown", "Flexible Sensor2 Open", "Flexible Sensor 2 High", "Flexible Sensor 2 Low", "Reserved", "Flexible Sensor 3 Open", "Flexible Sensor 3 High", "Flexible Sensor 3 Low", "EXP 2 Cyl TempHigh",
        "EXP 1 Com Fail", "EXP 1 Exhaust Temp High", "EXP 1 Sensor 15 Open", "EXP 1 Sensor 15 High", "EXP 1 Sensor 15 Low", "EXP 1 Sensor 16 Open", "EXP 1 Sensor 16 High", "EXP 1 Sensor 16 Low", "EXP 1 Sensor 17 Open", "EXP 1 Sensor 17 High", "EXP 1 Sensor 17 Low", "EXP 1 Sensor 18 Open", "EXP 1 Sensor 18 High", "EXP 1 Sensor 18 Low", "EXP 1 Sensor 19 Open", "EXP 1 Sensor 19 High", "EXP 1 Sensor 19 Low", "EXP 1 Sensor 20 Open", "EXP 1 Sensor 20 High", "EXP 1 Sensor 20 Low", "EXP 1 Sensor 21 Open", "EXP 1 Sensor 21 High", "EXP 1 Sensor 21 Low", "EXP 1 Sensor 22 Open", "EXP 1 Sensor 22 High", "EXP 1 Sensor 22 Low", "EXP 1 Sensor 23 Open", "EXP 1 Sensor 23 High", "EXP 1 Sensor 23 Low", "EXP 1 Sensor 24 Open", "EXP 1 Sensor 24 High", "EXP 1 Sensor 24 Low",
        "EXP 2 Com Fail", "EXP 2 Exhaust Temp High", "EXP 2 Sensor 15 Open", "EXP 2 Sensor 15 High", "EXP 2 Sensor 15 Low", "EXP 2 Sensor 16 Open", "EXP 2 Sensor 16 High", "EXP 2 Sensor 16 Low", "EXP 2 Sensor 17 Open", "EXP 2 Sensor 17 High", "EXP 2 Sensor 17 Low", "EXP 2 Sensor 18 Open", "EXP 2 Sensor 18 High", "EXP 2 Sensor 18 Low", "EXP 2 Sensor 19 Open", "EXP 2 Sensor 19 High", "EXP 2 Sensor 19 Low", "EXP 2 Sensor 20 Open", "EXP 2 Sensor 20 High", "EXP 2 Sensor 20 Low", "EXP 2 Sensor 21 Open", "EXP 2 Sensor 21 High", "EXP 2 Sensor 21 Low", "EXP 2 Sensor 22 Open", "EXP 2 Sensor 22 High", "EXP 2 Sensor 22 Low", "EXP 2 Sensor 23 Open", "EXP 2 Sensor 23 High", "EXP 2 Sensor 23 Low", "EXP 2 Sensor 24 Open", "EXP 2 Sensor 24 High", "EXP 2 Sensor 24 Low",
        "Input 1 Shutdown", "Input 2 Shutdown", "Input 3 Shutdown", "Input 4 Shutdown", "Input 5 Shutdown", "Input 6 Shutdown", "Input 7 Shutdown", "Input 8 Shutdown", "Input 9 Shutdown", "Input 10 Shutdown", "Input 11 Shutdown", "Input 12 Shutdown",
        "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", "PLC Function 10", "PLC Function 11", "PLC Function 12", "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18", "PLC Function 19", "PLC Function 20", "Maintenance 2 Due", "Maintenance 3 Due",
        "Exp DI Com Fail", "Exp DOUT Com Fail", "Exp DI Input1", "Exp DI Input2", "Exp DI Input3", "Exp DI Input4", "Exp DI Input5", "Exp DI Input6", "Exp DI Input7", "Exp DI Input8", "Exp DI Input9", "Exp DI Input10", "Exp DI Input11", "Exp DI Input12", "Exp DI Input13", "Exp DI Input14", "Exp DI Input15", "Exp DI Input16",
        "EXP 1 Cyl Temp Diff", "EXP 1 Cyl TempHigh", "EXP 2 Cyl Temp Diff", "EXP 2 Cyl TempHigh", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Over Current", "Maintenance Due", "Reverse Power", "Over Power", "Input 1 Trip and Stop", "Input 2 Trip and Stop", "Input 3 Trip and Stop", "Input 4 Trip and Stop", "Input 5 Trip and Stop", "Input 6 Trip and Stop", "Input 7 Trip and Stop", "Input 8 Trip and Stop", "Input 9 Trip and Stop", "Input 10 Trip and Stop", "Exp DI Com Fail", "Exp DOUT Com Fail",
        "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", "PLC Function 10", "PLC Function 11", "PLC Function 12", "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18", "PLC Function 19", "PLC Function 20", "Maintenance 2 Due", "Maintenance 3 Due",
        "Exp DI Input 1", "Exp DI Input 2", "Exp DI Input 3", "Exp DI Input 4", "Exp DI Input 5", "Exp DI Input 6", "Exp DI Input 7", "Exp DI Input 8", "Exp DI Input 9", "Exp DI Input 10", "Exp DI Input 11", "Exp DI Input 12", "Exp DI Input 13", "Exp DI Input 14", "Exp DI Input 15", "Exp DI Input 16",
        "Mains Over Freq", "Mains Under Freq", "Mains Over Voltage", "Mains Under Voltage", "Mains ROCOF", "Mains Vector Shift", "Fail to Sync", "Loss of Excitation", "Earth Fault", "Negative Seq Current",
        "Over Current", "Maintenance Due", "Reverse Power", "Over Power", "Input 1 Trip", "Input 2 Trip", "Input 3 Trip", "Input 4 Trip", "Input 5 Trip", "Input 6 Trip", "Input 7 Trip", "Input 8 Trip", "Input 9 Trip", "Input 10 Trip", "Exp DI Com Fail", "Exp DOUT Com Fail",
        "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", "PLC Function 10", "PLC Function 11", "PLC Function 12", "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18", "PLC Function 19", "PLC Function 20", "Maintenance 2 Due", "Maintenance 3 Due",
        "Exp DI Input 1", "Exp DI Input 2", "Exp DI Input 3", "Exp DI Input 4", "Exp DI Input 5", "Exp DI Input 6", "Exp DI Input 7", "Exp DI Input 8", "Exp DI Input 9", "Exp DI Input 10", "Exp DI Input 11", "Exp DI Input 12", "Exp DI Input 13", "Exp DI Input 14", "Exp DI Input 15", "Exp DI Input 16",
        "Gen Under Volt. Trip", "Gen Over Volt. Trip", "Gen Capacity Insuffice", "Mains Breaker Fail", "Gen Breaker Fail", "MSC Too Few Sets", "Loss of Excitation", "Earth Fault", "Negative Seq Current", "Fail to Sync",
        "Over Speed", "Under Speed", "Loss of Speed", "Gen Over Freq", "Gen Under Freq", "Gen Over Volt", "Gen Under Volt", "Over Current", "Fail To Stop", "Charge Alternator Failure", "Battery Over Volt", "Battery Under Volt", "Maintenance Due", "Reverse Power", "Over Power", "ECU Warning",
        "Gen Loss of Phase", "Gen Phase Sequence Wrong", "Fail to Sync", "Negative Seq Current", "Earth Fault", "Loss of Excitation", "Mains Breaker Fail", "Gen Breaker Fail", "Temp Sensor Open", "High Temp Warning", "Low Temp Warning", "GOV Reach Limit", "Pressure Sensor Open", "High OP Warning", "Low OP Warning", "AVR Reach Limit",
        "Level Sensor Open", "High Level Warning", "Low Level Warning", "Gen Capacity Insuffice", "Flexible Sensor 1 Open", "Flexible Sensor 1 High", "Flexible Sensor 1 Low", "Fueling Failure", "Flexible Sensor 2 Open", "Flexible Sensor 2 High", "Flexible Sensor 2 Low", "Water In Fuel Warning", "Flexible Sensor 3 Open", "Flexible Sensor 3 High", "Flexible Sensor 3 Low", "DC Over Current",
        "EXP 1 Com Fail", "EXP 1 Exhaust Temp High", "EXP 1 Sensor 15 Open", "EXP 1 Sensor 15 High", "EXP 1 Sensor 15 Low", "EXP 1 Sensor 16 Open", "EXP 1 Sensor 16 High", "EXP 1 Sensor 16 Low", "EXP 1 Sensor 17 Open", "EXP 1 Sensor 17 High", "EXP 1 Sensor 17 Low", "EXP 1 Sensor 18 Open", "EXP 1 Sensor 18 High", "EXP 1 Sensor 18 Low", "EXP 1 Sensor 19 Open", "EXP 1 Sensor 19 High", "EXP 1 Sensor 19 Low", "EXP 1 Sensor 20 Open", "EXP 1 Sensor 20 High", "EXP 1 Sensor 20 Low", "EXP 1 Sensor 21 Open", "EXP 1 Sensor 21 High", "EXP 1 Sensor 21 Low", "EXP 1 Sensor 22 Open", "EXP 1 Sensor 22 High", "EXP 1 Sensor 22 Low", "EXP 1 Sensor 23 Open", "EXP 1 Sensor 23 High", "EXP 1 Sensor 23 Low", "EXP 1 Sensor 24 Open", "EXP 1 Sensor 24 High", "EXP 1 Sensor 24 Low",
        "EXP 2 Com Fail", "EXP 2 Exhaust Temp High", "EXP 2 Sensor 15 Open", "EXP 2 Sensor 15 High", "EXP 2 Sensor 15 Low", "EXP 2 Sensor 16 Open", "EXP 2 Sensor 16 High", "EXP 2 Sensor 16 Low", "EXP 2 Sensor 17 Open", "EXP 2 Sensor 17 High", "EXP 2 Sensor 17 Low", "EXP 2 Sensor 18 Open", "EXP 2 Sensor 18 High", "EXP 2 Sensor 18 Low", "EXP 2 Sensor 19 Open", "EXP 2 Sensor 19 High", "EXP 2 Sensor 19 Low", "EXP 2 Sensor 20 Open", "EXP 2 Sensor 20 High", "EXP 2 Sensor 20 Low", "EXP 2 Sensor 21 Open", "EXP 2 Sensor 21 High", "EXP 2 Sensor 21 Low", "EXP 2 Sensor 22 Open", "EXP 2 Sensor 22 High", "EXP 2 Sensor 22 Low", "EXP 2 Sensor 23 Open", "EXP 2 Sensor 23 High", "EXP 2 Sensor 23 Low", "EXP 2 Sensor 24 Open", "EXP 2 Sensor 24 High", "EXP 2 Sensor 24 Low",
        "GSM Com Failure Warning", "Exp DI Com Fail", "Exp DOUT Com Fail", "Exp DI Input 1", "Exp DI Input 2", "Exp DI Input 3", "Exp DI Input 4", "Exp DI Input 5", "Exp DI Input 6", "Exp DI Input 7", "Exp DI Input 8", "Exp DI Input 9", "Exp DI Input 10", "Exp DI Input 11", "Exp DI Input 12", "Exp DI Input 13", "Exp DI Input 14", "Exp DI Input 15", "Exp DI Input 16",
        "Mains Over Freq", "Mains Under Freq", "Mains Over Voltage", "Mains Under Voltage", "Mains ROCOF", "Mains Vector Shift", "Freq Error Too High", "MSC Too Few Sets", "EXP 1 Cyl Temp Diff", "EXP 1 Cyl TempHigh", "EXP 2 Cyl Temp Diff", "EXP 2 Cyl TempHigh", "Expansion AIN8 Com Fail",
        "Input 1 Warning", "Input 2 Warning", "Input 3 Warning", "Input 4 Warning", "Input 5 Warning", "Input 6 Warning", "Input 7 Warning", "Input 8 Warning", "Input 9 Warning", "Input 10 Warning", "Input 11 Warning", "Input 12 Warning",
        "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", "PLC Function 10", "PLC Function 11", "PLC Function 12", "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18", "PLC Function 19", "PLC Function 20",
        "Alarm Stop Inhibit", "Maintenance Due", "During Inhibit Start", "GSM Com Fail",
        "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", "PLC Function 10", "PLC Function 11", "PLC Function 12", "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18",
        "Auto Mode Lock", "Auto Mode Inhibit", "GSM Start Inhibit", "Power Management Mode", "Alternative Configuration 1", "Alternative Configuration 2", "Alternative Configuration 3", "Over Current", "Reverse Power", "Over Power",
        "Digital Input 1 Active", "Digital Input 2 Active", "Digital Input 3 Active", "Digital Input 4 Active", "Digital Input 5 Active", "Digital Input 6 Active", "Digital Input 7 Active", "Digital Input 8 Active", "Digital Input 9 Active", "Digital Input 10 Active", "Exp DI Com Fail", "Exp DOUT Com Fail", "Reserved", "Loss of Excitation", "Earth Fault", "Negative Seq Current",
        "Exp DI Input 1", "Exp DI Input 2", "Exp DI Input 3", "Exp DI Input 4", "Exp DI Input 5", "Exp DI Input 6", "Exp DI Input 7", "Exp DI Input 8", "Exp DI Input 9", "Exp DI Input 10", "Exp DI Input 11", "Exp DI Input 12", "Exp DI Input 13", "Exp DI Input 14", "Exp DI Input 15", "Exp DI Input 16",
        "Emerge Stop Input State", "Input 1 State", "Input 2 State", "Input 3 State", "Input 4 State", "Input 5 State", "Input 6 State", "Input 7 State", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Fuel Relay Output State", "Start Relay Output State", "Programmable Output1State", "Programmable Output2State", "Programmable Output3State", "Programmable Output4State", "Programmable Output5State", "Programmable Output6State", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Mains OK", "Mains Breaker Closed", "Gen Normal", "Gen Breaker Closed", "Programmable LED 1 State", "Programmable LED 2 State", "Programmable LED 3 State", "Programmable LED 4 State", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Mains Abnormal", "Mains Over Voltage", "Mains Under Voltage", "Mains Over Frequency", "Mains Under Frequency", "Mains Loss Of Phase", "Mains Reserve Phase", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
        "AIN8 Sensor 1 Open", "AIN8 Sensor 1 High", "AIN8 Sensor 1 Low", "Reserved", "AIN8 Sensor 2 Open", "AIN8 Sensor 2 High", "AIN8 Sensor 2 Low", "Reserved", "AIN8 Sensor 3 Open", "AIN8 Sensor 3 High", "AIN8 Sensor 3 Low", "Reserved", "AIN8 Sensor 4 Open", "AIN8 Sensor 4 High", "AIN8 Sensor 4 Low", "Reserved",
        "AIN8 Sensor 5 Open", "AIN8 Sensor 5 High", "AIN8 Sensor 5 Low", "Reserved", "AIN8 Sensor 6 Open", "AIN8 Sensor 6 High", "AIN8 Sensor 6 Low", "Reserved", "AIN8 Sensor 7 Open", "AIN8 Sensor 7 High", "AIN8 Sensor 7 Low", "Reserved", "AIN8 Sensor 8 Open", "AIN8 Sensor 8 High", "AIN8 Sensor 8 Low", "Reserved",
        "AIN8 Sensor 1 High", "AIN8 Sensor 1 Low", "AIN8 Sensor 2 High", "AIN8 Sensor 2 Low", "AIN8 Sensor 3 High", "AIN8 Sensor 3 Low", "AIN8 Sensor 4 High", "AIN8 Sensor 4 Low", "AIN8 Sensor 5 High", "AIN8 Sensor 5 Low", "AIN8 Sensor 6 High", "AIN8 Sensor 6 Low", "AIN8 Sensor 7 High", "AIN8 Sensor 7 Low", "AIN8 Sensor 8 High", "AIN8 Sensor 8 Low"}

    ''' <summary>
    ''' Order is stop, manual, test, auto, matching the indices 0..3 passed in SetDisplayData.
    ''' </summary>
    Public SytemMode_C() As String = {"系统在停机模式", "系统在手动模式", "系统在手动试机模式", "系统在自动模式"}
    ''' <summary>
    ''' This table is in the same stop, manual, test, auto order as SytemMode_C, so one index picks
    ''' the same mode in every language.
    ''' </summary>
    Public SytemMode_TW() As String = {"系統在停機模式", "系統在手動模式", "系統在手動試機模式", "系統在自動模式"}
    ''' <summary>
    ''' This table is in the same order again. For example, index 2 is "Test Mode".
    ''' </summary>
    Public SytemMode_E() As String = {"Stop Mode", "Manual Mode", "Test Mode", "Auto Mode"}

    ''' <summary>
    ''' Indexed by register 189 (发电机状态). The 16 texts cover values 0..15.
    ''' </summary>
    Public EngState_C() As String = {"待机", "预热延时", "燃油输出", "起动延时", "起动间隔", "安全延时", "开机怠速", "高速暖机", "准备带载", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败", "停稳后"}
    ''' <summary>
    ''' These 16 entries line up with EngState_C one for one.
    ''' </summary>
    Public EngState_TW() As String = {"待機", "預熱延時", "燃油輸出", "起動延時", "起動間隔", "安全延時", "開機怠速", "高速暖機", "準備帶載", "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗", "停穩後"}
    ''' <summary>
    ''' These 16 entries are in the same order. For example, state 9 is "Normal Run" and state 14 is
    ''' "Fail to Stop".
    ''' </summary>
    Public EngState_E() As String = {"At Rest", "Pre-heat", "Fuel On", "Crank", "Crank Rest", "Safety On", "Start Idle", "Warming Up", "Waiting For Load", "Normal Run", "Cooling Time", "Stop Idle", "ETS Hold", "Wait For Stop", "Fail to Stop", "After Stop"}

    ''' <summary>
    ''' Indexed by register 193 (ATS状态). The 8 texts cover values 0..7.
    ''' </summary>
    Public ATSState_C() As String = {"等待合闸", "合闸延时", "等待合闸输入", "已合闸", "等待分闸", "分闸延时", "等待分闸输入", "已分闸"}
    ''' <summary>
    ''' These 8 entries line up with ATSState_C one for one.
    ''' </summary>
    Public ATSState_TW() As String = {"等待合閘", "合閘延時", "等待合閘輸入", "已合閘", "等待分閘", "分閘延時", "等待分閘輸入", "已分閘"}
    ''' <summary>
    ''' These 8 entries are in the same order. For example, 3 is "Closed" and 7 is "Opened".
    ''' </summary>
    Public ATSState_E() As String = {"Wait Close", "Close Delay", "Wait Close Input", "Closed", "Wait Opening", "Opening Delay", "Wait Opening Input", "Opened"}
End Class
