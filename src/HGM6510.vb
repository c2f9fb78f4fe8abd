' Drives an HGM6510 generator controller through the Gen base class. Init builds two read
' requests: 168 status bits under function 01 and 125 measurement words under function 03. It also
' prepares the alarm lists and the bit names. SetWriteCMD replaces the write queue with one
' function-5 command plus a status re-read, and SetData takes each reply by the id of the request
' it answers. Replies to id 1 go into BitData and AlarmData, and SetBitData decodes them into run
' status, mode, LEDs and the shutdown, trip and warning name lists. Replies to id 2 go into
' MonitorData, and SetDisplayData turns them into unit-suffixed display strings, with the enums
' giving the index of every bit and word.
Imports System.Collections.Concurrent

''' <summary>
''' Overrides Gen's Init, GetCmd, SetWriteCMD, SetData, SetBitData and SetDisplayData, and fills the
''' shared buffers, display data and alarm dictionary those members work on.
''' </summary>
Public Class HGM6510
    Inherits Gen
    ''' <summary>
    ''' Each member's value is a bit number in the function-01 status reply, counted from 0.
    ''' BitState turns that number into a word and bit, and Fun01Name stores the text for the bit at
    ''' the same index. 总数 comes out as 168, the size of Fun01Name and the count requested in Init.
    ''' Inserting or removing a member shifts every later bit and every alarm range hard-coded in
    ''' SetBitData.
    ''' </summary>
    Public Enum HGM6500_Fun01

        '逐个对应HGM6500的功能01
        公共报警 = 0
        公共警告报警
        公共停机报警
        公共电气跳闸报警
        保留1
        保留2
        保留3
        保留4
        紧急停机报警
        高水温报警停机
        低油压报警停机
        发电超速报警停机
        发电欠速停机 '这个6510用
        速度信号丢失报警
        发电过频报警停机
        发电欠频停机 '这个6510用
        发电过压停机 '这个6510用
        发电欠压停机 '这个6510用
        发电过流停机 '这个6510用
        起动失败报警
        油压传感器开路报警
        输入口1停机
        输入口2停机
        输入口3停机
        输入口4停机
        输入口5停机
        输入口6停机
        输入口7停机
        输入口8停机
        输入口9停机
        ''' <summary>
        ''' Value 30, which falls inside the 8 to 45 range that SetBitData lists as shutdown alarms.
        ''' </summary>
        MSC连接故障
        失磁故障停机
        过功率停机
        电流不平衡停机
        逆功率停机
        ''' <summary>
        ''' Values 35 and 36 for this and the next member, both inside the shutdown range 8 to 45.
        ''' </summary>
        CAN_ECU连接失败
        CAN_ECU报警停机
        低油位报警停机
        合闸故障停机
        分闸故障停机
        发电机相序错停机 '用于N线断开检测
        母排相序错停机 '用于N线断开检测
        零线电流故障停机
        ''' <summary>
        ''' Value 43, still within the shutdown range; its display text uses spaces where this name
        ''' has underscores.
        ''' </summary>
        MSC_ID_错误
        保养时间到
        母排输入故障
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        保留17
        保留18
        发电过流电气跳闸
        输入口1跳闸
        输入口2电气跳闸
        输入口3电气跳闸
        输入口4电气跳闸
        输入口5电气跳闸
        输入口6电气跳闸
        输入口7电气跳闸
        输入口8电气跳闸
        输入口9电气跳闸
        失磁故障电气跳闸
        过功率电气跳闸
        电流不平衡电气跳闸
        逆功率电气跳闸
        低油位电气跳闸
        ''' <summary>
        ''' Values 71 and 72 for this and the next member, inside the trip range 56 to 74 read by
        ''' SetBitData.
        ''' </summary>
        MSC通讯故障电气跳闸
        MSC模块少电气跳闸
        零线电流故障跳闸
        同步失败跳闸
        保留21
        保留22
        保留23
        保留24
        保留25
        保留26
        保留27
        保留28
        保留29
        保留30
        保留31
        保留32
        保留33
        高水温警告
        低油压警告
        发电超速警告
        发电欠速警告
        速度信号丢失警告
        发电过频警告
        发电欠频警告
        发电过压警告
        发电欠压警告
        发电过流警告
        停机失败警告
        燃油液位低警告
        充电失败警告
        电池欠压警告
        电池过压警告
        输入口1警告
        输入口2警告
        输入口3警告
        输入口4警告
        输入口5警告
        输入口6警告
        输入口7警告
        输入口8警告
        输入口9警告
        同步失败警告
        失磁故障警告
        电流不平衡警告
        逆功率警告
        ''' <summary>
        ''' Values 116 and 117 for this and the next member, inside the warning range 88 to 123.
        ''' </summary>
        MSC通讯警告
        MSC模块少警告
        过功率警告
        零线电流故障警告
        油压传感器开路
        温度传感器开路
        低水温警告
        保养时间到警告
        保留39
        保留40
        保留41
        保留42
        输入口1状态
        输入口2状态
        输入口3状态
        输入口4状态
        输入口5状态
        输入口6状态
        输入口7状态
        输入口8状态
        输入口9状态
        紧急输入口状态
        起动继电器输出
        燃油继电器输出
        可编程输出口1状态
        可编程输出口2状态
        可编程输出口3状态
        可编程输出口4状态
        可编程输出口5状态
        可编程LED1状态
        可编程LED2状态
        可编程LED3状态
        可编程LED4状态
        市电_母排_正常灯
        市电_母排_合闸灯
        发电正常灯
        发电合闸灯
        系统在停机模式
        系统在手动模式
        系统在测试模式
        系统在自动模式
        系统开机
        保留44
        保留45
        保留46
        保留47
        保留48
        保留49
        保留50
        保留51
        保留52
        保留53

        总数  '用于枚举下标的最大值 因此值为 最后一个功能+1

    End Enum
    ''' <summary>
    ''' Each member's value is a word index into MonitorData as filled from the function-03 reply.
    ''' 总数 is 125, matching the 125 words requested in Init and the MonitorData(124) bound. For
    ''' paired L/H members up to the energy totals, the L word comes first, and SetDisplayData
    ''' passes the H word first to CU16toInt32.
    ''' </summary>
    Public Enum HGM6500_Fun03

        '逐个对应HGM6500的功能03--125个
        市电母排UAB幅值 = 0
        市电母排UBC幅值
        市电母排UCA幅值
        市电母排UA幅值
        市电母排UB幅值
        市电母排UC幅值
        市电母排UA相角
        市电母排UB相角
        市电母排UC相角
        市电母排频率值
        发电UAB幅值
        发电UBC幅值
        发电UCA幅值
        发电UA幅值
        发电UB幅值
        发电UC幅值
        发电UA相角
        发电UB相角
        发电UC相角
        发电频率值
        发电A相电流幅值
        发电B相电流幅值
        发电C相电流幅值
        市电A相电流_hgm6510不使用
        发电A相电流相角
        发电B相电流相角
        发电C相电流相角
        市电A相电流相角_hgm6510不使用
        发电与母排电压差
        发电与母排频率差
        发电与母排相位差
        发电机组有功功率实际输出百分比
        发电机组有功功率目标输出百分比
        发电机组无功功率实际输出百分比
        发电机组无功功率目标输出百分比
        调速控制模拟量输出百分比
        调压控制模拟量输出百分比
        保留F2
        发电机组A相有功功率L
        发电机组A相有功功率H
        发电机组B相有功功率L
        发电机组B相有功功率H
        发电机组C相有功功率L
        发电机组C相有功功率H
        发电机组总有功功率L
        发电机组总有功功率H
        发电机组A相无功功率L
        发电机组A相无功功率H
        发电机组B相无功功率L
        发电机组B相无功功率H
        发电机组C相无功功率L
        发电机组C相无功功率H
        发电机组总无功功率L
        发电机组总无功功率H
        发电机组A相视在功率L
        发电机组A相视在功率H
        发电机组B相视在功率L
        发电机组B相视在功率H
        发电机组C相视在功率L
        发电机组C相视在功率H
        发电机组总视在功率L
        发电机组总视在功率H
        发电机组A相功率因数
        发电机组B相功率因数
        发电机组C相功率因数
        发电机组平均功率因数
        发动机转速
        水缸温度电阻值
        水缸温度值
        机油压力电阻值
        机油压力值
        燃油液位电阻值
        燃油液位值
        电池电压
        充电机电压
        发电机组运行时间秒
        发电机组运行时间分
        发电机组运行时间小时
        发电机组总开机次数
        零序电流百分比  '不用
        累计正有功电能L
        累计正有功电能H
        累计负有功电能L
        累计负有功电能H
        累计无功电能L
        累计无功电能H
        累计视在电能L
        累计视在电能H
        发电机状态
        远程开机状态
        ATS状态
        市电状态
        发电延时值
        MSC_ID
        MSC优先级
        MSC模块连接总数
        控制器模块温度
        控制器软件版本
        控制器硬件版本
        控制器模块时间_年月
        控制器模块时间_日时
        控制器模块时间_分秒
        ''' <summary>
        ''' ECU values occupy indexes 102 to 111, from here through ECU累计燃油消耗L.
        ''' </summary>
        ECU机油温度
        ECU燃油温度
        ECU冷却液位
        ECU燃油压力
        ECU进气管温度
        ECU排气管温度
        ECU涡轮压力
        ECU燃油消耗量
        ''' <summary>
        ''' Here the H word (110) comes before the L word (111), the reverse of the L-then-H pairs
        ''' earlier in this enum. Anyone combining these two must not copy the index arithmetic used
        ''' for the power pairs.
        ''' </summary>
        ECU累计燃油消耗H
        ECU累计燃油消耗L
        保留1
        保留2
        保留3
        模块类型
        市电有功功率输出百分比
        市电无功功率输出百分比
        市电总有功功率H
        市电总有功功率L
        市电总无功功率H
        市电总无功功率L
        市电总视在功率H
        市电总视在功率L
        市电功率因数

        总数  '用于枚举下标的最大值 因此值为 最后一个功能+1

    End Enum
    ''' <summary>
    ''' Member values 0 to 11 are the offsets SetWriteCMD uses in its write commands: 开机 0, 停机 1, 自动
    ''' 3, 手动 4, 合闸 5 and 分闸 6. SetWriteCMD sends no command for the test-state and key members.
    ''' </summary>
    Public Enum HGM6500_Fun05
        遥控油机处于开机状态
        遥控油机处于停机状态
        遥控油机处于试机状态
        遥控油机处于自动状态
        遥控油机处于手动状态
        遥控油机合闸
        遥控油机分闸
        确定键
        上翻键
        下翻键
        左翻键
        右翻键
    End Enum
    ''' <summary>
    ''' Eleven words (indexes 0 to 10), or 176 bits, which is enough for the 168 status bits.
    ''' BitState reads word D \ 16, so the highest bit, 167, lands in word 10. SetData copies each
    ''' id-1 reply here before handing it to SetBitData.
    ''' </summary>
    Dim BitData(10) As UInt16

    ''' <summary>
    ''' Display text per status bit, indexed by HGM6500_Fun01 value. It stays Nothing until Init
    ''' calls Fun01_Name_init, and SetBitData indexes into it, so a bit reply must not be decoded
    ''' before Init.
    ''' </summary>
    Dim Fun01Name() As String

    ''' <summary>
    ''' Mode texts in the order of the four mode bits SetBitData tests: index 0 for bit 153, 1 for
    ''' 154, 2 for 155 and 3 for 156. The three language arrays must keep the same length and order,
    ''' because GetLanStr receives a single index for all of them.
    ''' </summary>
    Public SytemMode_C() As String = {"系统在停机模式", "系统在手动模式", "系统在测试模式", "系统在自动模式"}
    Public SytemMode_TW() As String = {"系統在停機模式", "系統在手動模式", "系統在測試模式", "系統在自動模式"}
    Public SytemMode_E() As String = {"Stop Mode", "Manual Mode", "Test Mode", "Auto Mode"}

    ''' <summary>
    ''' Engine state texts indexed by the value of MonitorData word 88, with eighteen entries for
    ''' values 0 to 17. The C, TW and E arrays must keep the same order, because SetDisplayData
    ''' passes one index for all three.
    ''' </summary>
    Public EngState_C() As String = {"发电机组待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "发电机组等待带载", "发电机组正在加载", "发电机组正常运行", "发电机组正在卸载", "停机散热延时", "停机怠速延时", "得电停机延时", "等待发电机停稳", "等待发电机静止", "发电机组停机失败"}
    Public EngState_TW() As String = {"發電機組待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "發電機組等待帶載", "發電機組正在加載", "發電機組正常運行", "發電機組正在卸載", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待發電機停穩", "等待發電機靜止", "發電機組停機失敗"}
    Public EngState_E() As String = {"At Rest", "PREHEAT TIME", "FUEL ON", "CRANKING", "CRANK REST", "SAFETY ON", "START IDLE", "WARMING UP", "WAIT GENSET LOAD ON", "GENSET LOADING ON", "GENSET NORMAL RUNNING", "GENSET LOADING OFF", "COOLING TIME", "STOP IDLE", "ETS HOLD", "WAIT GENS STOP", "WAIT GENS REST", "FAILED TO STOP"}

    ''' <summary>
    ''' Must run before any command is built or any reply is decoded. It sizes AlarmData to the
    ''' eleven words of the bit reply and MonitorData to the 125 words of the measurement reply. It
    ''' then registers read request 1 (function 01, start 0, 168 items) and read request 2 (function
    ''' 03, start 0, 125 items). Keys 1 and 2 are the same ids that SetData branches on.
    ''' </summary>
    Public Overrides Sub Init() '初始化通讯
        ReDim AlarmData(10)
        ReDim MonitorData(124)
        ' Both dictionaries are created anew on each call, so running Init again drops any write
        ' still queued.
        CmdReadDataDic = New Dictionary(Of Integer, _CmdData)
        CmdWriteDataDic = New Dictionary(Of Integer, _CmdData)
        CmdReadDataDic.Add(1, New _CmdData(GenInfo.ModAddr, 01, 0, 168))
        CmdReadDataDic.Add(2, New _CmdData(GenInfo.ModAddr, 03, 0, 125))

        ' TryAdd leaves an existing list in place, so a repeated Init keeps the three alarm lists
        ' instead of replacing them. SetBitData indexes all three keys directly, so they must
        ' exist before the first bit reply arrives.
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.停机报警, New List(Of String))
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.跳闸报警, New List(Of String))
        AlarmDic.TryAdd(EnumClass.EnumAlarmType.警告, New List(Of String))

        ' Names are built in the language selected at this moment, and alarm names stay in that
        ' language until Init runs again.
        Fun01_Name_init()
    End Sub

    ''' <summary>
    ''' Returns the dictionary built in Init itself, so every call hands back the same two read
    ''' requests.
    ''' </summary>
    Public Overrides Function GetCmd() As Dictionary(Of Integer, _CmdData)
        Return CmdReadDataDic
    End Function
    ''' <summary>
    ''' Rebuilds the write queue from scratch. It adds at most one write, under key 10, with
    ''' function 5, the target offset from the command and the fixed value 65280. It then adds the
    ''' same 168-bit status read as read request 1, under key 1. A command not listed in the Select
    ''' leaves only the status read in the queue. The offsets follow HGM6500_Fun05 order.
    ''' </summary>
    Public Overrides Sub SetWriteCMD(cmd As EnumClass.EnumWriteCMD, Optional datas() As UInt16 = Nothing)
        ' Clearing first means a later call replaces, rather than adds to, a command that has not
        ' yet been sent.
        CmdWriteDataDic.Clear()
        Select Case cmd
            Case EnumClass.EnumWriteCMD.停机
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, 5, 1, 65280)) 'w  
            Case EnumClass.EnumWriteCMD.自动
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, 5, 3, 65280)) 'w  
            Case EnumClass.EnumWriteCMD.手动
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, 5, 4, 65280)) 'w  
            Case EnumClass.EnumWriteCMD.开机
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, 5, 0, 65280)) 'w  
            Case EnumClass.EnumWriteCMD.合闸
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, 5, 5, 65280)) 'w  
            Case EnumClass.EnumWriteCMD.分闸
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, 5, 6, 65280)) 'w  
        End Select
        ' Key 1 is the id SetData treats as a bit reply, so the answer to this read is decoded
        ' like any other status reply.
        CmdWriteDataDic.Add(1, New _CmdData(GenInfo.ModAddr, 01, 0, 168))
    End Sub

    ''' <summary>
    ''' Routes a reply by the request id it answers: id 1 is the 168-bit status block and id 2 is
    ''' the 125-word measurement block. A Nothing reply or any other id changes nothing. Array.Copy
    ''' copies ReDatas.Length words, so a reply longer than the target (11 or 125 words) throws. A
    ''' shorter reply leaves the tail words from the previous reply in place.
    ''' </summary>
    Public Overrides Sub SetData(id As Integer, ReDatas() As UInt16)

        '端口交互用到的所有数据存放全局
        If ReDatas Is Nothing Then Return
        Select Case id
            Case 1

                ' Both buffers receive the same words, and both are filled before SetBitData runs,
                ' so SaveAlarmData sees AlarmData matching the lists built from BitData.
                Array.Copy(ReDatas, BitData, ReDatas.Length)
                Array.Copy(ReDatas, AlarmData, ReDatas.Length)

                ' DisplayData and AlarmDic are passed ByRef and updated in place.
                SetBitData(BitData, DisplayData, AlarmDic)
            Case 2

                Array.Copy(ReDatas, MonitorData, ReDatas.Length)

                ' Total active power from words 45 (H) and 44 (L), in tenths: a combined value of
                ' 12345 gives 1234.5. The same pair drives the 总有功功率 text in SetDisplayData.
                kWValue = CU16toInt32(MonitorData(45), MonitorData(44)) / 10
                ' Total reactive power from words 53 (H) and 52 (L), also in tenths.
                kvarValue = CU16toInt32(MonitorData(53), MonitorData(52)) / 10

                ' Runs after kWValue and kvarValue are set, so the numeric values and the text
                ' forms come from the same reply.
                SetDisplayData(MonitorData, DisplayData, AlarmDic)
        End Select
    End Sub

    ''' <summary>
    ''' Decodes the status bits into DpyData and AlmDic by bit number through BitState. It sets run
    ''' status, mode and LEDs first, then rebuilds the three alarm lists, and calls SaveAlarmData
    ''' last.
    ''' </summary>
    Public Overrides Sub SetBitData(_monitorData() As UInt16, ByRef DpyData As _DisplayData, ByRef AlmDic As ConcurrentDictionary(Of EnumClass.EnumAlarmType, List(Of String)))
        ' Bit 2, the common shutdown bit, drives both CommAlarm and the top-priority run status
        ' below.
        DpyData.CommAlarm = BitState(_monitorData, 2)
        DpyData.GenCloseStatus = BitState(_monitorData, 152)
        ' Priority order: shutdown bit 2 beats warning and trip bits 1 and 3. Only when none of
        ' these is set does bit 151 choose between running and stopped. For example, bits 1 and
        ' 151 both set give 警告报警, not 正常运行.
        If BitState(_monitorData, 2) Then
            DpyData.RunStatus = EnumClass.EnumRunStatus.停机报警
        ElseIf BitState(_monitorData, 1) Or BitState(_monitorData, 3) Then
            DpyData.RunStatus = EnumClass.EnumRunStatus.警告报警
        Else
            If BitState(_monitorData, 151) Then
                DpyData.RunStatus = EnumClass.EnumRunStatus.正常运行
            Else
                DpyData.RunStatus = EnumClass.EnumRunStatus.正常停机
            End If
        End If

        ' The first set bit among 153, 154, 155 and 156 picks mode index 0 to 3. If several are
        ' set, the earliest wins, and if none is set the mode text is empty.
        If BitState(_monitorData, 153) Then DpyData.SystemMode = GetLanStr(0, SytemMode_C, SytemMode_TW, SytemMode_E) Else If BitState(_monitorData, 154) Then DpyData.SystemMode = GetLanStr(1, SytemMode_C, SytemMode_TW, SytemMode_E) Else If BitState(_monitorData, 155) Then DpyData.SystemMode = GetLanStr(2, SytemMode_C, SytemMode_TW, SytemMode_E) Else If BitState(_monitorData, 156) Then DpyData.SystemMode = GetLanStr(3, SytemMode_C, SytemMode_TW, SytemMode_E) Else DpyData.SystemMode = ""
        ' GenNormal repeats bit 151. The three LEDs read the same bits 153, 156 and 154 as the
        ' mode text, but each one independently, so two LEDs can be lit when two mode bits are
        ' set.
        DpyData.GenNormal = BitState(_monitorData, 151)
        DpyData.LedStop = BitState(_monitorData, 153)
        DpyData.LedAuto = BitState(_monitorData, 156)
        DpyData.LedManual = BitState(_monitorData, 154)
        ' The mute LED is forced off on every decode.
        DpyData.LedAlarmMute = False '没这功能？

        ' Each list is cleared and rebuilt from the current reply, so it holds only conditions
        ' active in this reply. The bounds are HGM6500_Fun01 values: 8 through 45 covers 紧急停机报警 to
        ' 母排输入故障, so the common and reserved bits 0 to 7 are excluded.
        AlmDic(EnumClass.EnumAlarmType.停机报警).Clear()
        For i As Integer = 8 To 45
            If BitState(_monitorData, i) Then
                AlmDic(EnumClass.EnumAlarmType.停机报警).Add(Fun01Name(i))
            End If
        Next

        ' Values 56 through 74 cover 发电过流电气跳闸 to 同步失败跳闸; the reserved bits 46 to 55 are skipped.
        AlmDic(EnumClass.EnumAlarmType.跳闸报警).Clear()
        For i As Integer = 56 To 74
            If BitState(_monitorData, i) Then
                AlmDic(EnumClass.EnumAlarmType.跳闸报警).Add(Fun01Name(i))
            End If
        Next

        ' Values 88 through 123 cover 高水温警告 to 保养时间到警告. Reserved bits 75 to 87, and the reserved,
        ' input, relay, LED and mode bits from 124 up, are not listed as alarms.
        AlmDic(EnumClass.EnumAlarmType.警告).Clear()
        For i As Integer = 88 To 123
            If BitState(_monitorData, i) Then
                AlmDic(EnumClass.EnumAlarmType.警告).Add(Fun01Name(i))
            End If
        Next
        ' Called only after all three lists are rebuilt, so it is passed the complete alarm state
        ' of this reply.
        SaveAlarmData(Me)
    End Sub

    ''' <summary>
    ''' Converts the 125 measurement words into display strings with units. Paired 32-bit values go
    ''' through CU16toInt32 with the H word first and are scaled by tenths. Single words go either
    ''' through GetMonitorValue or through a divide by 10 rounded with CInt. AlmDic is not touched
    ''' here.
    ''' </summary>
    Public Overrides Sub SetDisplayData(_monitorData() As UInt16, ByRef DpyData As _DisplayData, ByRef AlmDic As ConcurrentDictionary(Of EnumClass.EnumAlarmType, List(Of String)))
        Dim Num1 As String
        DpyData.GenStatus = _monitorData(88)
        DpyData.GenStatusStr = ""


        DpyData.GenStatus = _monitorData(88)
        ' Word 88 indexes the EngState tables. When word 92 is nonzero it is appended as seconds:
        ' state 3 with word 92 equal to 5 adds " 5s" after the state text.
        DpyData.GenStatusStr = GetLanStr(_monitorData(88), EngState_C, EngState_TW, EngState_E)
        If _monitorData(92) <> 0 Then DpyData.GenStatusStr &= " " & _monitorData(92) & "s"
        DpyData.ATSStatusStr = ""

        ' Power texts keep one decimal below 1000 and become whole numbers from 1000 up, so 1234.6
        ' becomes 1235 through CLng. Negative readings stay below 1000 and keep their decimal. The
        ' same pattern repeats for every power text below.
        Num1 = Format((CU16toInt32(_monitorData(45), _monitorData(44)) / 10), "0.0")
        If Val(Num1) >= 1000 Then Num1 = CLng(Val(Num1))
        DpyData.总有功功率 = Num1 & "kW"


        Num1 = Format((CU16toInt32(_monitorData(53), _monitorData(52)) / 10), "0.0")
        If Val(Num1) >= 1000 Then Num1 = CLng(Val(Num1))
        DpyData.总无功功率 = Num1 & "kvar"

        Num1 = Format((CU16toInt32(_monitorData(61), _monitorData(60)) / 10), "0.0")
        If Val(Num1) >= 1000 Then Num1 = CLng(Val(Num1))
        DpyData.总视在功率 = Num1 & "kVA"

        ' Words 62 to 65 hold the per-phase and average power factors, and all four go through
        ' GetMonitorValue with the same 3 and True arguments.
        DpyData.平均功率因数 = GetMonitorValue(_monitorData(65), 3, True)

        ' Words 66, 68, 70 and 72 are the measured values; the resistance words 67, 69 and 71
        ' between them are skipped.
        DpyData.转速 = GetMonitorValue(_monitorData(66)) & "r/min"
        DpyData.温度 = GetMonitorValue(_monitorData(68)) & "°C"
        DpyData.机油压力 = GetMonitorValue(_monitorData(70)) & "kPa"
        DpyData.燃油位 = GetMonitorValue(_monitorData(72)) & "%"

        ' Word 73 holds the battery voltage.
        DpyData.电池电压 = GetMonitorValue(_monitorData(73), 1) & "V"

        ' Hours, minutes and seconds from words 77, 76 and 75: values of 123, 4 and 5 give
        ' "123:04:05". The hours part has no leading zeros and grows with the value, while minutes
        ' and seconds are padded to two digits.
        DpyData.运行时间 = Format(_monitorData(77), "######0:") & Format(_monitorData(76), "00:") & Format(_monitorData(75), "00")
        ' Word 78 holds the total start count.
        DpyData.开机次数 = _monitorData(78)

        ' Bus voltages and phase angles arrive in tenths. CInt rounds halves to the even
        ' neighbour, so 2305 shows as 230V and 2306 as 231V.
        DpyData.母排UAB = CInt(_monitorData(0) / 10) & "V"
        DpyData.母排UBC = CInt(_monitorData(1) / 10) & "V"
        DpyData.母排UCA = CInt(_monitorData(2) / 10) & "V"
        DpyData.母排UA = CInt(_monitorData(3) / 10) & "V"
        DpyData.母排UB = CInt(_monitorData(4) / 10) & "V"
        DpyData.母排UC = CInt(_monitorData(5) / 10) & "V"
        DpyData.母排UA相位 = CInt(_monitorData(6) / 10) & "°"
        DpyData.母排UB相位 = CInt(_monitorData(7) / 10) & "°"
        DpyData.母排UC相位 = CInt(_monitorData(8) / 10) & "°"

        ' Words 9 and 19 hold the bus and generator frequencies, both formatted the same way.
        DpyData.母排频率 = GetMonitorValue(_monitorData(9), 2, True) & "Hz"

        ' Generator voltages and angles, words 10 to 18, use the same tenths rounding as the bus
        ' block.
        DpyData.发电UAB = CInt(_monitorData(10) / 10) & "V"
        DpyData.发电UBC = CInt(_monitorData(11) / 10) & "V"
        DpyData.发电UCA = CInt(_monitorData(12) / 10) & "V"
        DpyData.发电UA = CInt(_monitorData(13) / 10) & "V"
        DpyData.发电UB = CInt(_monitorData(14) / 10) & "V"
        DpyData.发电UC = CInt(_monitorData(15) / 10) & "V"
        DpyData.发电UA相位 = CInt(_monitorData(16) / 10) & "°"
        DpyData.发电UB相位 = CInt(_monitorData(17) / 10) & "°"
        DpyData.发电UC相位 = CInt(_monitorData(18) / 10) & "°"
        DpyData.发电频率 = GetMonitorValue(_monitorData(19), 2, True) & "Hz"

        ' Words 20 to 22 hold the generator phase currents in tenths, rounded the same way as the
        ' voltages.
        DpyData.IA = CInt(_monitorData(20) / 10) & "A"
        DpyData.IB = CInt(_monitorData(21) / 10) & "A"
        DpyData.IC = CInt(_monitorData(22) / 10) & "A"

        ' Per-phase active power uses H/L pairs 39/38 for A, 41/40 for B and 43/42 for C, with the
        ' H word first each time.
        Num1 = Format((CU16toInt32(_monitorData(39), _monitorData(38)) / 10), "0.0")
        If Val(Num1) >= 1000 Then Num1 = CLng(Val(Num1))
        DpyData.A相有功功率 = Num1 & "kW"

        Num1 = Format((CU16toInt32(_monitorData(41), _monitorData(40)) / 10), "0.0")
        If Val(Num1) >= 1000 Then Num1 = CLng(Val(Num1))
        DpyData.B相有功功率 = Num1 & "kW"

        Num1 = Format((CU16toInt32(_monitorData(43), _monitorData(42)) / 10), "0.0")
        If Val(Num1) >= 1000 Then Num1 = CLng(Val(Num1))
        DpyData.C相有功功率 = Num1 & "kW"

        ' Per-phase reactive power uses pairs 47/46, 49/48 and 51/50.
        Num1 = Format((CU16toInt32(_monitorData(47), _monitorData(46)) / 10), "0.0")
        If Val(Num1) >= 1000 Then Num1 = CLng(Val(Num1))
        DpyData.A相无功功率 = Num1 & "kvar"

        Num1 = Format((CU16toInt32(_monitorData(49), _monitorData(48)) / 10), "0.0")
        If Val(Num1) >= 1000 Then Num1 = CLng(Val(Num1))
        DpyData.B相无功功率 = Num1 & "kvar"

        Num1 = Format((CU16toInt32(_monitorData(51), _monitorData(50)) / 10), "0.0")
        If Val(Num1) >= 1000 Then Num1 = CLng(Val(Num1))
        DpyData.C相无功功率 = Num1 & "kvar"

        ' Per-phase apparent power uses pairs 55/54, 57/56 and 59/58.
        Num1 = Format((CU16toInt32(_monitorData(55), _monitorData(54)) / 10), "0.0")
        If Val(Num1) >= 1000 Then Num1 = CLng(Val(Num1))
        DpyData.A相视在功率 = Num1 & "kVA"

        Num1 = Format((CU16toInt32(_monitorData(57), _monitorData(56)) / 10), "0.0")
        If Val(Num1) >= 1000 Then Num1 = CLng(Val(Num1))
        DpyData.B相视在功率 = Num1 & "kVA"
        Num1 = Format((CU16toInt32(_monitorData(59), _monitorData(58)) / 10), "0.0")
        If Val(Num1) >= 1000 Then Num1 = CLng(Val(Num1))
        DpyData.C相视在功率 = Num1 & "kVA"

        DpyData.A相功率因数 = GetMonitorValue(_monitorData(62), 3, True)
        DpyData.B相功率因数 = GetMonitorValue(_monitorData(63), 3, True)
        DpyData.C相功率因数 = GetMonitorValue(_monitorData(64), 3, True)

        ' Energy totals use H/L pairs 81/80, 85/84 and 87/86, and always keep one decimal, unlike
        ' the power texts. The negative active energy pair 83/82 is not shown.
        DpyData.累计有功电能 = Format((CU16toInt32(_monitorData(81), _monitorData(80)) / 10), "0.0") & "kWh"
        DpyData.累计无功电能 = Format((CU16toInt32(_monitorData(85), _monitorData(84)) / 10), "0.0") & "kvarh"

        DpyData.累计视在电能 = Format((CU16toInt32(_monitorData(87), _monitorData(86)) / 10), "0.0") & "kVAh"

        ' The programmable sensors get a fixed dash on every call.
        DpyData.可编程传感器1 = "-"
        DpyData.可编程传感器2 = "-"

        DpyData.控制器型号 = "HGM6510"

        ' Word 97 is split by decimal digits, so 123 shows as "V 1.2.3". Only the first, second
        ' and last digits are used, so 1234 shows as "V 1.2.4".
        DpyData.软件版本号 = "V " & Left(CStr(_monitorData(97)), 1) & "." & Mid(CStr(_monitorData(97)), 2, 1) & "." & Right(CStr(_monitorData(97)), 1)
        ' Word 98 is in hundredths and shown to one decimal: 110 becomes "V 1.1".
        DpyData.硬件版本号 = "V " & Format(_monitorData(98) / 100, "0.0")

        ' The ECU texts get a dash on every call; words 102 to 111 are not read into them.
        DpyData.燃油温度 = "-"
        DpyData.燃油消耗 = "-"
        DpyData.进气口温度 = "-"
        DpyData.排气口温度 = "-"
        DpyData.冷却液位 = "-"
        DpyData.冷却液压力 = "-"
        DpyData.机油温度 = "-"
        DpyData.燃油压力 = "-"
        DpyData.涡轮压力 = "-"

        DpyData.累计燃油消耗 = "-"

        ' Multi-set totals are also set to dashes.
        DpyData.多机组总有功功率 = "-"
        DpyData.多机组总无功功率 = "-"
    End Sub


    ''' <summary>
    ''' Reads status bit D from the packed words, counting 16 bits per word but with the two bytes
    ''' swapped: bits 0 to 7 of each group sit in the high byte and bits 8 to 15 in the low byte.
    ''' For D = 2 it reads word 0, bit 10. For D = 153 (153 \ 16 = 9, remainder 9) it reads word 9,
    ''' bit 1. D must be below 16 times the array length, which is 176 for BitData.
    ''' </summary>
    Function BitState(_monitorData() As UInt16, D As UInt16) As Boolean '位表示的功能  故障状态  数字量输入状态 继电器状态 可编程灯
        ' The remainder picks the byte: below 8 it is shifted up by 8 into the high byte, and from
        ' 8 up it is shifted down by 8 into the low byte.
        If D Mod 16 < 8 Then
            BitState = IIf(((_monitorData((D \ 16)) >> ((D Mod 16) + 8)) And &H1) = 1, True, False)
        Else
            BitState = IIf(((_monitorData((D \ 16)) >> ((D Mod 16) - 8)) And &H1) = 1, True, False)
        End If
    End Function

    ''' <summary>
    ''' Fills the 168 slots of Fun01Name, indexed by HGM6500_Fun01 value, in the language chosen by
    ''' SysPara.language: 0 for simplified Chinese, 1 for traditional Chinese and any other value
    ''' for English. Each branch has one assignment per enum member. A new member therefore needs a
    ''' line in all three branches, or its slot stays Nothing.
    ''' </summary>
    Sub Fun01_Name_init()
        ' ReDim discards any names from an earlier call, so a repeated Init rebuilds the whole
        ' table in the current language.
        ReDim Fun01Name(167)
        If SysPara.language = 0 Then '简体中文
            Fun01Name(HGM6500_Fun01.公共报警) = "公共报警"
            Fun01Name(HGM6500_Fun01.公共警告报警) = "公共警告报警"
            Fun01Name(HGM6500_Fun01.公共停机报警) = "公共停机报警"
            Fun01Name(HGM6500_Fun01.公共电气跳闸报警) = "公共电气跳闸报警"
            Fun01Name(HGM6500_Fun01.保留1) = "保留1"
            Fun01Name(HGM6500_Fun01.保留2) = "保留2"
            Fun01Name(HGM6500_Fun01.保留3) = "保留3"
            Fun01Name(HGM6500_Fun01.保留4) = "保留4"
            Fun01Name(HGM6500_Fun01.紧急停机报警) = "紧急停机报警"
            Fun01Name(HGM6500_Fun01.高水温报警停机) = "高水温报警停机"
            Fun01Name(HGM6500_Fun01.低油压报警停机) = "低油压报警停机"
            Fun01Name(HGM6500_Fun01.发电超速报警停机) = "发电超速报警停机"
            Fun01Name(HGM6500_Fun01.发电欠速停机) = "发电欠速停机"
            Fun01Name(HGM6500_Fun01.速度信号丢失报警) = "速度信号丢失报警"
            Fun01Name(HGM6500_Fun01.发电过频报警停机) = "发电过频报警停机"
            Fun01Name(HGM6500_Fun01.发电欠频停机) = "发电欠频停机"
            Fun01Name(HGM6500_Fun01.发电过压停机) = "发电过压停机"
            Fun01Name(HGM6500_Fun01.发电欠压停机) = "发电欠压停机"
            Fun01Name(HGM6500_Fun01.发电过流停机) = "发电过流停机"
            Fun01Name(HGM6500_Fun01.起动失败报警) = "起动失败报警"
            Fun01Name(HGM6500_Fun01.油压传感器开路报警) = "油压传感器开路报警"
            Fun01Name(HGM6500_Fun01.输入口1停机) = "输入口1停机"
            Fun01Name(HGM6500_Fun01.输入口2停机) = "输入口2停机"
            Fun01Name(HGM6500_Fun01.输入口3停机) = "输入口3停机"
            Fun01Name(HGM6500_Fun01.输入口4停机) = "输入口4停机"
            Fun01Name(HGM6500_Fun01.输入口5停机) = "输入口5停机"
            Fun01Name(HGM6500_Fun01.输入口6停机) = "输入口6停机"
            Fun01Name(HGM6500_Fun01.输入口7停机) = "输入口7停机"
            Fun01Name(HGM6500_Fun01.输入口8停机) = "输入口8停机"
            Fun01Name(HGM6500_Fun01.输入口9停机) = "输入口9停机"
            Fun01Name(HGM6500_Fun01.MSC连接故障) = "MSC连接故障"
            Fun01Name(HGM6500_Fun01.失磁故障停机) = "失磁故障停机"
            Fun01Name(HGM6500_Fun01.过功率停机) = "过功率停机"
            Fun01Name(HGM6500_Fun01.电流不平衡停机) = "电流不平衡停机"
            Fun01Name(HGM6500_Fun01.逆功率停机) = "逆功率停机"
            Fun01Name(HGM6500_Fun01.CAN_ECU连接失败) = "CAN_ECU连接失败"
            Fun01Name(HGM6500_Fun01.CAN_ECU报警停机) = "CAN_ECU报警停机"
            Fun01Name(HGM6500_Fun01.低油位报警停机) = "低油位报警停机"
            Fun01Name(HGM6500_Fun01.合闸故障停机) = "合闸故障停机"
            Fun01Name(HGM6500_Fun01.分闸故障停机) = "分闸故障停机"
            Fun01Name(HGM6500_Fun01.发电机相序错停机) = "发电机相序错停机"
            Fun01Name(HGM6500_Fun01.母排相序错停机) = "母排相序错停机"
            Fun01Name(HGM6500_Fun01.零线电流故障停机) = "零线电流故障停机"
            Fun01Name(HGM6500_Fun01.MSC_ID_错误) = "MSC ID 错误"
            Fun01Name(HGM6500_Fun01.保养时间到) = "保养时间到"
            Fun01Name(HGM6500_Fun01.母排输入故障) = "母排输入故障"
            Fun01Name(HGM6500_Fun01.保留9) = "保留9"
            Fun01Name(HGM6500_Fun01.保留10) = "保留10"
            Fun01Name(HGM6500_Fun01.保留11) = "保留11"
            Fun01Name(HGM6500_Fun01.保留12) = "保留12"
            Fun01Name(HGM6500_Fun01.保留13) = "保留13"
            Fun01Name(HGM6500_Fun01.保留14) = "保留14"
            Fun01Name(HGM6500_Fun01.保留15) = "保留15"
            Fun01Name(HGM6500_Fun01.保留16) = "保留16"
            Fun01Name(HGM6500_Fun01.保留17) = "保留17"
            Fun01Name(HGM6500_Fun01.保留18) = "保留18"
            Fun01Name(HGM6500_Fun01.发电过流电气跳闸) = "发电过流电气跳闸"
            Fun01Name(HGM6500_Fun01.输入口1跳闸) = "输入口1跳闸"
            Fun01Name(HGM6500_Fun01.输入口2电气跳闸) = "输入口2电气跳闸"
            Fun01Name(HGM6500_Fun01.输入口3电气跳闸) = "输入口3电气跳闸"
            Fun01Name(HGM6500_Fun01.输入口4电气跳闸) = "输入口4电气跳闸"
            Fun01Name(HGM6500_Fun01.输入口5电气跳闸) = "输入口5电气跳闸"
            Fun01Name(HGM6500_Fun01.输入口6电气跳闸) = "输入口6电气跳闸"
            Fun01Name(HGM6500_Fun01.输入口7电气跳闸) = "输入口7电气跳闸"
            Fun01Name(HGM6500_Fun01.输入口8电气跳闸) = "输入口8电气跳闸"
            Fun01Name(HGM6500_Fun01.输入口9电气跳闸) = "输入口9电气跳闸"
            Fun01Name(HGM6500_Fun01.失磁故障电气跳闸) = "失磁故障电气跳闸"
            Fun01Name(HGM6500_Fun01.过功率电气跳闸) = "过功率电气跳闸"
            Fun01Name(HGM6500_Fun01.电流不平衡电气跳闸) = "电流不平衡电气跳闸"
            Fun01Name(HGM6500_Fun01.逆功率电气跳闸) = "逆功率电气跳闸"
            Fun01Name(HGM6500_Fun01.低油位电气跳闸) = "低油位电气跳闸"
            Fun01Name(HGM6500_Fun01.MSC通讯故障电气跳闸) = "MSC通讯故障电气跳闸"
            Fun01Name(HGM6500_Fun01.MSC模块少电气跳闸) = "MSC模块少电气跳闸"
            Fun01Name(HGM6500_Fun01.零线电流故障跳闸) = "零线电流故障跳闸"
            Fun01Name(HGM6500_Fun01.同步失败跳闸) = "同步失败跳闸"
            Fun01Name(HGM6500_Fun01.保留21) = "保留21"
            Fun01Name(HGM6500_Fun01.保留22) = "保留22"
            Fun01Name(HGM6500_Fun01.保留23) = "保留23"
            Fun01Name(HGM6500_Fun01.保留24) = "保留24"
            Fun01Name(HGM6500_Fun01.保留25) = "保留25"
            Fun01Name(HGM6500_Fun01.保留26) = "保留26"
            Fun01Name(HGM6500_Fun01.保留27) = "保留27"
            Fun01Name(HGM6500_Fun01.保留28) = "保留28"
            Fun01Name(HGM6500_Fun01.保留29) = "保留29"
            Fun01Name(HGM6500_Fun01.保留30) = "保留30"
            Fun01Name(HGM6500_Fun01.保留31) = "保留31"
            Fun01Name(HGM6500_Fun01.保留32) = "保留32"
            Fun01Name(HGM6500_Fun01.保留33) = "保留33"
            Fun01Name(HGM6500_Fun01.高水温警告) = "高水温警告"
            Fun01Name(HGM6500_Fun01.低油压警告) = "低油压警告"
            Fun01Name(HGM6500_Fun01.发电超速警告) = "发电超速警告"
            Fun01Name(HGM6500_Fun01.发电欠速警告) = "发电欠速警告"
            Fun01Name(HGM6500_Fun01.速度信号丢失警告) = "速度信号丢失警告"
            Fun01Name(HGM6500_Fun01.发电过频警告) = "发电过频警告"
            Fun01Name(HGM6500_Fun01.发电欠频警告) = "发电欠频警告"
            Fun01Name(HGM6500_Fun01.发电过压警告) = "发电过压警告"
            Fun01Name(HGM6500_Fun01.发电欠压警告) = "发电欠压警告"
            Fun01Name(HGM6500_Fun01.发电过流警告) = "发电过流警告"
            Fun01Name(HGM6500_Fun01.停机失败警告) = "停机失败警告"
            Fun01Name(HGM6500_Fun01.燃油液位低警告) = "燃油液位低警告"
            Fun01Name(HGM6500_Fun01.充电失败警告) = "充电失败警告"
            Fun01Name(HGM6500_Fun01.电池欠压警告) = "电池欠压警告"
            Fun01Name(HGM6500_Fun01.电池过压警告) = "电池过压警告"
            Fun01Name(HGM6500_Fun01.输入口1警告) = "输入口1警告"
            Fun01Name(HGM6500_Fun01.输入口2警告) = "输入口2警告"
            Fun01Name(HGM6500_Fun01.输入口3警告) = "输入口3警告"
            Fun01Name(HGM6500_Fun01.输入口4警告) = "输入口4警告"
            Fun01Name(HGM6500_Fun01.输入口5警告) = "输入口5警告"
            Fun01Name(HGM6500_Fun01.输入口6警告) = "输入口6警告"
            Fun01Name(HGM6500_Fun01.输入口7警告) = "输入口7警告"
            Fun01Name(HGM6500_Fun01.输入口8警告) = "输入口8警告"
            Fun01Name(HGM6500_Fun01.输入口9警告) = "输入口9警告"
            Fun01Name(HGM6500_Fun01.同步失败警告) = "同步失败警告"
            Fun01Name(HGM6500_Fun01.失磁故障警告) = "失磁故障警告"
            Fun01Name(HGM6500_Fun01.电流不平衡警告) = "电流不平衡警告"
            Fun01Name(HGM6500_Fun01.逆功率警告) = "逆功率警告"
            Fun01Name(HGM6500_Fun01.MSC通讯警告) = "MSC通讯警告"
            Fun01Name(HGM6500_Fun01.MSC模块少警告) = "MSC模块少警告"
            Fun01Name(HGM6500_Fun01.过功率警告) = "过功率警告"
            Fun01Name(HGM6500_Fun01.零线电流故障警告) = "零线电流故障警告"
            Fun01Name(HGM6500_Fun01.油压传感器开路) = "油压传感器开路"
            Fun01Name(HGM6500_Fun01.温度传感器开路) = "温度传感器开路"
            Fun01Name(HGM6500_Fun01.低水温警告) = "低水温警告"
            Fun01Name(HGM6500_Fun01.保养时间到警告) = "保养时间到警告"
            Fun01Name(HGM6500_Fun01.保留39) = "保留39"
            Fun01Name(HGM6500_Fun01.保留40) = "保留40"
            Fun01Name(HGM6500_Fun01.保留41) = "保留41"
            Fun01Name(HGM6500_Fun01.保留42) = "保留42"
            Fun01Name(HGM6500_Fun01.输入口1状态) = "输入口1状态"
            Fun01Name(HGM6500_Fun01.输入口2状态) = "输入口2状态"
            Fun01Name(HGM6500_Fun01.输入口3状态) = "输入口3状态"
            Fun01Name(HGM6500_Fun01.输入口4状态) = "输入口4状态"
            Fun01Name(HGM6500_Fun01.输入口5状态) = "输入口5状态"
            Fun01Name(HGM6500_Fun01.输入口6状态) = "输入口6状态"
            Fun01Name(HGM6500_Fun01.输入口7状态) = "输入口7状态"
            Fun01Name(HGM6500_Fun01.输入口8状态) = "输入口8状态"
            Fun01Name(HGM6500_Fun01.输入口9状态) = "输入口9状态"
            Fun01Name(HGM6500_Fun01.紧急输入口状态) = "紧急输入口状态"
            Fun01Name(HGM6500_Fun01.起动继电器输出) = "起动继电器输出"
            Fun01Name(HGM6500_Fun01.燃油继电器输出) = "燃油继电器输出"
            Fun01Name(HGM6500_Fun01.可编程输出口1状态) = "可编程输出口1状态"
            Fun01Name(HGM6500_Fun01.可编程输出口2状态) = "可编程输出口2状态"
            Fun01Name(HGM6500_Fun01.可编程输出口3状态) = "可编程输出口3状态"
            Fun01Name(HGM6500_Fun01.可编程输出口4状态) = "可编程输出口4状态"
            Fun01Name(HGM6500_Fun01.可编程输出口5状态) = "可编程输出口5状态"
            Fun01Name(HGM6500_Fun01.可编程LED1状态) = "可编程LED1状态"
            Fun01Name(HGM6500_Fun01.可编程LED2状态) = "可编程LED2状态"
            Fun01Name(HGM6500_Fun01.可编程LED3状态) = "可编程LED3状态"
            Fun01Name(HGM6500_Fun01.可编程LED4状态) = "可编程LED4状态"
            Fun01Name(HGM6500_Fun01.市电_母排_正常灯) = "市电_母排_正常灯"
            Fun01Name(HGM6500_Fun01.市电_母排_合闸灯) = "市电_母排_合闸灯"
            Fun01Name(HGM6500_Fun01.发电正常灯) = "发电正常灯"
            Fun01Name(HGM6500_Fun01.发电合闸灯) = "发电合闸灯"
            Fun01Name(HGM6500_Fun01.系统在停机模式) = "系统在停机模式"
            Fun01Name(HGM6500_Fun01.系统在手动模式) = "系统在手动模式"
            Fun01Name(HGM6500_Fun01.系统在测试模式) = "系统在测试模式"
            Fun01Name(HGM6500_Fun01.系统在自动模式) = "系统在自动模式"
            Fun01Name(HGM6500_Fun01.系统开机) = "系统开机"
            Fun01Name(HGM6500_Fun01.保留44) = "保留44"
            Fun01Name(HGM6500_Fun01.保留45) = "保留45"
            Fun01Name(HGM6500_Fun01.保留46) = "保留46"
            Fun01Name(HGM6500_Fun01.保留47) = "保留47"
            Fun01Name(HGM6500_Fun01.保留48) = "保留48"
            Fun01Name(HGM6500_Fun01.保留49) = "保留49"
            Fun01Name(HGM6500_Fun01.保留50) = "保留50"
            Fun01Name(HGM6500_Fun01.保留51) = "保留51"
            Fun01Name(HGM6500_Fun01.保留52) = "保留52"
            Fun01Name(HGM6500_Fun01.保留53) = "保留53"
        ElseIf SysPara.language = 1 Then '繁体中文
            Fun01Name(HGM6500_Fun01.公共报警) = "公共報警"
            Fun01Name(HGM6500_Fun01.公共警告报警) = "公共警告報警"
            Fun01Name(HGM6500_Fun01.公共停机报警) = "公共停機報警"
            Fun01Name(HGM6500_Fun01.公共电气跳闸报警) = "公共電氣跳閘報警"
            Fun01Name(HGM6500_Fun01.保留1) = "保留1"
            Fun01Name(HGM6500_Fun01.保留2) = "保留2"
            Fun01Name(HGM6500_Fun01.保留3) = "保留3"
            Fun01Name(HGM6500_Fun01.保留4) = "保留4"
            Fun01Name(HGM6500_Fun01.紧急停机报警) = "緊急停機報警"
            Fun01Name(HGM6500_Fun01.高水温报警停机) = "高水溫報警停機"
            Fun01Name(HGM6500_Fun01.低油压报警停机) = "低油壓報警停機"
            Fun01Name(HGM6500_Fun01.发电超速报警停机) = "發電超速報警停機"
            Fun01Name(HGM6500_Fun01.发电欠速停机) = "發電欠速停機"
            Fun01Name(HGM6500_Fun01.速度信号丢失报警) = "速度信號丟失報警"
            Fun01Name(HGM6500_Fun01.发电过频报警停机) = "發電過頻報警停機"
            Fun01Name(HGM6500_Fun01.发电欠频停机) = "發電欠頻停機"
            Fun01Name(HGM6500_Fun01.发电过压停机) = "發電過壓停機"
            Fun01Name(HGM6500_Fun01.发电欠压停机) = "發電欠壓停機"
            Fun01Name(HGM6500_Fun01.发电过流停机) = "發電過流停機"
            Fun01Name(HGM6500_Fun01.起动失败报警) = "起動失敗報警"
            Fun01Name(HGM6500_Fun01.油压传感器开路报警) = "油壓傳感器開路報警"
            Fun01Name(HGM6500_Fun01.输入口1停机) = "輸入口1停機"
            Fun01Name(HGM6500_Fun01.输入口2停机) = "輸入口2停機"
            Fun01Name(HGM6500_Fun01.输入口3停机) = "輸入口3停機"
            Fun01Name(HGM6500_Fun01.输入口4停机) = "輸入口4停機"
            Fun01Name(HGM6500_Fun01.输入口5停机) = "輸入口5停機"
            Fun01Name(HGM6500_Fun01.输入口6停机) = "輸入口6停機"
            Fun01Name(HGM6500_Fun01.输入口7停机) = "輸入口7停機"
            Fun01Name(HGM6500_Fun01.输入口8停机) = "輸入口8停機"
            Fun01Name(HGM6500_Fun01.输入口9停机) = "輸入口9停機"
            Fun01Name(HGM6500_Fun01.MSC连接故障) = "MSC連接故障"
            Fun01Name(HGM6500_Fun01.失磁故障停机) = "失磁故障停機"
            Fun01Name(HGM6500_Fun01.过功率停机) = "過功率停機"
            Fun01Name(HGM6500_Fun01.电流不平衡停机) = "電流不平衡停機"
            Fun01Name(HGM6500_Fun01.逆功率停机) = "逆功率停機"
            Fun01Name(HGM6500_Fun01.CAN_ECU连接失败) = "CAN_ECU連接失敗"
            Fun01Name(HGM6500_Fun01.CAN_ECU报警停机) = "CAN_ECU報警停機"
            Fun01Name(HGM6500_Fun01.低油位报警停机) = "低油位報警停機"
            Fun01Name(HGM6500_Fun01.合闸故障停机) = "合閘故障停機"
            Fun01Name(HGM6500_Fun01.分闸故障停机) = "分閘故障停機"
            Fun01Name(HGM6500_Fun01.发电机相序错停机) = "發電機相序錯停機"
            Fun01Name(HGM6500_Fun01.母排相序错停机) = "母排相序錯停機"
            Fun01Name(HGM6500_Fun01.零线电流故障停机) = "零線電流故障停機"
            Fun01Name(HGM6500_Fun01.MSC_ID_错误) = "MSC ID 錯誤"
            Fun01Name(HGM6500_Fun01.保养时间到) = "保養時間到"
            Fun01Name(HGM6500_Fun01.母排输入故障) = "母排輸入故障"
            Fun01Name(HGM6500_Fun01.保留9) = "保留9"
            Fun01Name(HGM6500_Fun01.保留10) = "保留10"
            Fun01Name(HGM6500_Fun01.保留11) = "保留11"
            Fun01Name(HGM6500_Fun01.保留12) = "保留12"
            Fun01Name(HGM6500_Fun01.保留13) = "保留13"
            Fun01Name(HGM6500_Fun01.保留14) = "保留14"
            Fun01Name(HGM6500_Fun01.保留15) = "保留15"
            Fun01Name(HGM6500_Fun01.保留16) = "保留16"
            Fun01Name(HGM6500_Fun01.保留17) = "保留17"
            Fun01Name(HGM6500_Fun01.保留18) = "保留18"
            Fun01Name(HGM6500_Fun01.发电过流电气跳闸) = "發電過流電氣跳閘"
            Fun01Name(HGM6500_Fun01.输入口1跳闸) = "輸入口1跳閘"
            Fun01Name(HGM6500_Fun01.输入口2电气跳闸) = "輸入口2電氣跳閘"
            Fun01Name(HGM6500_Fun01.输入口3电气跳闸) = "輸入口3電氣跳閘"
            Fun01Name(HGM6500_Fun01.输入口4电气跳闸) = "輸入口4電氣跳閘"
            Fun01Name(HGM6500_Fun01.输入口5电气跳闸) = "輸入口5電氣跳閘"
            Fun01Name(HGM6500_Fun01.输入口6电气跳闸) = "輸入口6電氣跳閘"
            Fun01Name(HGM6500_Fun01.输入口7电气跳闸) = "輸入口7電氣跳閘"
            Fun01Name(HGM6500_Fun01.输入口8电气跳闸) = "輸入口8電氣跳閘"
            Fun01Name(HGM6500_Fun01.输入口9电气跳闸) = "輸入口9電氣跳閘"
            Fun01Name(HGM6500_Fun01.失磁故障电气跳闸) = "失磁故障電氣跳閘"
            Fun01Name(HGM6500_Fun01.过功率电气跳闸) = "過功率電氣跳閘"
            Fun01Name(HGM6500_Fun01.电流不平衡电气跳闸) = "電流不平衡電氣跳閘"
            Fun01Name(HGM6500_Fun01.逆功率电气跳闸) = "逆功率電氣跳閘"
            Fun01Name(HGM6500_Fun01.低油位电气跳闸) = "低油位電氣跳閘"
            Fun01Name(HGM6500_Fun01.MSC通讯故障电气跳闸) = "MSC通訊故障電氣跳閘"
            Fun01Name(HGM6500_Fun01.MSC模块少电气跳闸) = "MSC模塊少電氣跳閘"
            Fun01Name(HGM6500_Fun01.零线电流故障跳闸) = "零線電流故障跳閘"
            Fun01Name(HGM6500_Fun01.同步失败跳闸) = "同步失敗跳閘"
            Fun01Name(HGM6500_Fun01.保留21) = "保留21"
            Fun01Name(HGM6500_Fun01.保留22) = "保留22"
            Fun01Name(HGM6500_Fun01.保留23) = "保留23"
            Fun01Name(HGM6500_Fun01.保留24) = "保留24"
            Fun01Name(HGM6500_Fun01.保留25) = "保留25"
            Fun01Name(HGM6500_Fun01.保留26) = "保留26"
            Fun01Name(HGM6500_Fun01.保留27) = "保留27"
            Fun01Name(HGM6500_Fun01.保留28) = "保留28"
            Fun01Name(HGM6500_Fun01.保留29) = "保留29"
            Fun01Name(HGM6500_Fun01.保留30) = "保留30"
            Fun01Name(HGM6500_Fun01.保留31) = "保留31"
            Fun01Name(HGM6500_Fun01.保留32) = "保留32"
            Fun01Name(HGM6500_Fun01.保留33) = "保留33"
            Fun01Name(HGM6500_Fun01.高水温警告) = "高水溫警告"
            Fun01Name(HGM6500_Fun01.低油压警告) = "低油壓警告"
            Fun01Name(HGM6500_Fun01.发电超速警告) = "發電超速警告"
            Fun01Name(HGM6500_Fun01.发电欠速警告) = "發電欠速警告"
            Fun01Name(HGM6500_Fun01.速度信号丢失警告) = "速度信號丟失警告"
            Fun01Name(HGM6500_Fun01.发电过频警告) = "發電過頻警告"
            Fun01Name(HGM6500_Fun01.发电欠频警告) = "發電欠頻警告"
            Fun01Name(HGM6500_Fun01.发电过压警告) = "發電過壓警告"
            Fun01Name(HGM6500_Fun01.发电欠压警告) = "發電欠壓警告"
            Fun01Name(HGM6500_Fun01.发电过流警告) = "發電過流警告"
            Fun01Name(HGM6500_Fun01.停机失败警告) = "停機失敗警告"
            Fun01Name(HGM6500_Fun01.燃油液位低警告) = "燃油液位低警告"
            Fun01Name(HGM6500_Fun01.充电失败警告) = "充電失敗警告"
            Fun01Name(HGM6500_Fun01.电池欠压警告) = "電池欠壓警告"
            Fun01Name(HGM6500_Fun01.电池过压警告) = "電池過壓警告"
            Fun01Name(HGM6500_Fun01.输入口1警告) = "輸入口1警告"
            Fun01Name(HGM6500_Fun01.输入口2警告) = "輸入口2警告"
            Fun01Name(HGM6500_Fun01.输入口3警告) = "輸入口3警告"
            Fun01Name(HGM6500_Fun01.输入口4警告) = "輸入口4警告"
            Fun01Name(HGM6500_Fun01.输入口5警告) = "輸入口5警告"
            Fun01Name(HGM6500_Fun01.输入口6警告) = "輸入口6警告"
            Fun01Name(HGM6500_Fun01.输入口7警告) = "輸入口7警告"
            Fun01Name(HGM6500_Fun01.输入口8警告) = "輸入口8警告"
            Fun01Name(HGM6500_Fun01.输入口9警告) = "輸入口9警告"
            Fun01Name(HGM6500_Fun01.同步失败警告) = "同步失敗警告"
            Fun01Name(HGM6500_Fun01.失磁故障警告) = "失磁故障警告"
            Fun01Name(HGM6500_Fun01.电流不平衡警告) = "電流不平衡警告"
            Fun01Name(HGM6500_Fun01.逆功率警告) = "逆功率警告"
            Fun01Name(HGM6500_Fun01.MSC通讯警告) = "MSC通訊警告"
            Fun01Name(HGM6500_Fun01.MSC模块少警告) = "MSC模塊少警告"
            Fun01Name(HGM6500_Fun01.过功率警告) = "過功率警告"
            Fun01Name(HGM6500_Fun01.零线电流故障警告) = "零線電流故障警告"
            Fun01Name(HGM6500_Fun01.油压传感器开路) = "油壓傳感器開路"
            Fun01Name(HGM6500_Fun01.温度传感器开路) = "溫度傳感器開路"
            Fun01Name(HGM6500_Fun01.低水温警告) = "低水溫警告"
            Fun01Name(HGM6500_Fun01.保养时间到警告) = "保養時間到警告"
            Fun01Name(HGM6500_Fun01.保留39) = "保留39"
            Fun01Name(HGM6500_Fun01.保留40) = "保留40"
            Fun01Name(HGM6500_Fun01.保留41) = "保留41"
            Fun01Name(HGM6500_Fun01.保留42) = "保留42"
            Fun01Name(HGM6500_Fun01.输入口1状态) = "輸入口1狀態"
            Fun01Name(HGM6500_Fun01.输入口2状态) = "輸入口2狀態"
            Fun01Name(HGM6500_Fun01.输入口3状态) = "輸入口3狀態"
            Fun01Name(HGM6500_Fun01.输入口4状态) = "輸入口4狀態"
            Fun01Name(HGM6500_Fun01.输入口5状态) = "輸入口5狀態"
            Fun01Name(HGM6500_Fun01.输入口6状态) = "輸入口6狀態"
            Fun01Name(HGM6500_Fun01.输入口7状态) = "輸入口7狀態"
            Fun01Name(HGM6500_Fun01.输入口8状态) = "輸入口8狀態"
            Fun01Name(HGM6500_Fun01.输入口9状态) = "輸入口9狀態"
            Fun01Name(HGM6500_Fun01.紧急输入口状态) = "緊急輸入口狀態"
            Fun01Name(HGM6500_Fun01.起动继电器输出) = "起動繼電器輸出"
            Fun01Name(HGM6500_Fun01.燃油继电器输出) = "燃油繼電器輸出"
            Fun01Name(HGM6500_Fun01.可编程输出口1状态) = "可編程輸出口1狀態"
            Fun01Name(HGM6500_Fun01.可编程输出口2状态) = "可編程輸出口2狀態"
            Fun01Name(HGM6500_Fun01.可编程输出口3状态) = "可編程輸出口3狀態"
            Fun01Name(HGM6500_Fun01.可编程输出口4状态) = "可編程輸出口4狀態"
            Fun01Name(HGM6500_Fun01.可编程输出口5状态) = "可編程輸出口5狀態"
            Fun01Name(HGM6500_Fun01.可编程LED1状态) = "可編程LED1狀態"
            Fun01Name(HGM6500_Fun01.可编程LED2状态) = "可編程LED2狀態"
            Fun01Name(HGM6500_Fun01.可编程LED3状态) = "可編程LED3狀態"
            Fun01Name(HGM6500_Fun01.可编程LED4状态) = "可編程LED4狀態"
            Fun01Name(HGM6500_Fun01.市电_母排_正常灯) = "市電_母排_正常燈"
            Fun01Name(HGM6500_Fun01.市电_母排_合闸灯) = "市電_母排_合閘燈"
            Fun01Name(HGM6500_Fun01.发电正常灯) = "發電正常燈"
            Fun01Name(HGM6500_Fun01.发电合闸灯) = "發電合閘燈"
            Fun01Name(HGM6500_Fun01.系统在停机模式) = "系統在停機模式"
            Fun01Name(HGM6500_Fun01.系统在手动模式) = "系統在手動模式"
            Fun01Name(HGM6500_Fun01.系统在测试模式) = "系統在測試模式"
            Fun01Name(HGM6500_Fun01.系统在自动模式) = "系統在自動模式"
            Fun01Name(HGM6500_Fun01.系统开机) = "系統開機"
            Fun01Name(HGM6500_Fun01.保留44) = "保留44"
            Fun01Name(HGM6500_Fun01.保留45) = "保留45"
            Fun01Name(HGM6500_Fun01.保留46) = "保留46"
            Fun01Name(HGM6500_Fun01.保留47) = "保留47"
            Fun01Name(HGM6500_Fun01.保留48) = "保留48"
            Fun01Name(HGM6500_Fun01.保留49) = "保留49"
            Fun01Name(HGM6500_Fun01.保留50) = "保留50"
            Fun01Name(HGM6500_Fun01.保留51) = "保留51"
            Fun01Name(HGM6500_Fun01.保留52) = "保留52"
            Fun01Name(HGM6500_Fun01.保留53) = "保留53"
        Else '英文
            Fun01Name(HGM6500_Fun01.公共报警) = "Common alarm"
            Fun01Name(HGM6500_Fun01.公共警告报警) = "Common warn"
            Fun01Name(HGM6500_Fun01.公共停机报警) = "Common shutdown"
            Fun01Name(HGM6500_Fun01.公共电气跳闸报警) = "Common electrical trip"
            Fun01Name(HGM6500_Fun01.保留1) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留2) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留3) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留4) = "Reserve"
            Fun01Name(HGM6500_Fun01.紧急停机报警) = "Emergency stop"
            Fun01Name(HGM6500_Fun01.高水温报警停机) = "Water temp.hight shutdown"
            Fun01Name(HGM6500_Fun01.低油压报警停机) = "Oil pressure low shutdown"
            Fun01Name(HGM6500_Fun01.发电超速报警停机) = "Gens over speed shutdown"
            Fun01Name(HGM6500_Fun01.发电欠速停机) = "Gens low speed shutdown"
            Fun01Name(HGM6500_Fun01.速度信号丢失报警) = "Loss of Speed shutdown"
            Fun01Name(HGM6500_Fun01.发电过频报警停机) = "Gens over freq.shutdown"
            Fun01Name(HGM6500_Fun01.发电欠频停机) = "Gens low freq.shutdown"
            Fun01Name(HGM6500_Fun01.发电过压停机) = "Gens over volt shutdown"
            Fun01Name(HGM6500_Fun01.发电欠压停机) = "Gens low volt shutdown"
            Fun01Name(HGM6500_Fun01.发电过流停机) = "Gens over current shutdown"
            Fun01Name(HGM6500_Fun01.起动失败报警) = "Start failure alarm"
            Fun01Name(HGM6500_Fun01.油压传感器开路报警) = "Oil pressure open circuit"
            Fun01Name(HGM6500_Fun01.输入口1停机) = "Input 1 shutdown"
            Fun01Name(HGM6500_Fun01.输入口2停机) = "Input 2 shutdown"
            Fun01Name(HGM6500_Fun01.输入口3停机) = "Input 3 shutdown"
            Fun01Name(HGM6500_Fun01.输入口4停机) = "Input 4 shutdown"
            Fun01Name(HGM6500_Fun01.输入口5停机) = "Input 5 shutdown"
            Fun01Name(HGM6500_Fun01.输入口6停机) = "Input 6 shutdown"
            Fun01Name(HGM6500_Fun01.输入口7停机) = "Input 7 shutdown"
            Fun01Name(HGM6500_Fun01.输入口8停机) = "Input 8 shutdown"
            Fun01Name(HGM6500_Fun01.输入口9停机) = "Input 9 shutdown"
            Fun01Name(HGM6500_Fun01.MSC连接故障) = "MSC link Failure"
            Fun01Name(HGM6500_Fun01.失磁故障停机) = "Loss of excitation shutdown"
            Fun01Name(HGM6500_Fun01.过功率停机) = "Kw overload shutdown"
            Fun01Name(HGM6500_Fun01.电流不平衡停机) = "Unbalance current shutdown"
            Fun01Name(HGM6500_Fun01.逆功率停机) = "Reverse power shutdown"
            Fun01Name(HGM6500_Fun01.CAN_ECU连接失败) = "CAN ECU link Fail"
            Fun01Name(HGM6500_Fun01.CAN_ECU报警停机) = "CAN ECU alarm shutdown"
            Fun01Name(HGM6500_Fun01.低油位报警停机) = "Low fuel level shutdown"
            Fun01Name(HGM6500_Fun01.合闸故障停机) = "Close Fail shutdown"
            Fun01Name(HGM6500_Fun01.分闸故障停机) = "Open Fail shutdown"
            Fun01Name(HGM6500_Fun01.发电机相序错停机) = "Gens Reverse Phase"
            Fun01Name(HGM6500_Fun01.母排相序错停机) = "Bus Reverse Phase"
            Fun01Name(HGM6500_Fun01.零线电流故障停机) = "Earth fault shutdown"
            Fun01Name(HGM6500_Fun01.MSC_ID_错误) = "MSC ID Error"
            Fun01Name(HGM6500_Fun01.保养时间到) = "Maintenance due"
            Fun01Name(HGM6500_Fun01.母排输入故障) = "Bus Input Fault"
            Fun01Name(HGM6500_Fun01.保留9) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留10) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留11) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留12) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留13) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留14) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留15) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留16) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留17) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留18) = "Reserve"
            Fun01Name(HGM6500_Fun01.发电过流电气跳闸) = "Gens over current trip"
            Fun01Name(HGM6500_Fun01.输入口1跳闸) = "Input 1 trip"
            Fun01Name(HGM6500_Fun01.输入口2电气跳闸) = "Input 2 trip"
            Fun01Name(HGM6500_Fun01.输入口3电气跳闸) = "Input 3 trip"
            Fun01Name(HGM6500_Fun01.输入口4电气跳闸) = "Input 4 trip"
            Fun01Name(HGM6500_Fun01.输入口5电气跳闸) = "Input 5 trip"
            Fun01Name(HGM6500_Fun01.输入口6电气跳闸) = "Input 6 trip"
            Fun01Name(HGM6500_Fun01.输入口7电气跳闸) = "Input 7 trip"
            Fun01Name(HGM6500_Fun01.输入口8电气跳闸) = "Input 8 trip"
            Fun01Name(HGM6500_Fun01.输入口9电气跳闸) = "Input 9 trip"
            Fun01Name(HGM6500_Fun01.失磁故障电气跳闸) = "Loss of excitation trip"
            Fun01Name(HGM6500_Fun01.过功率电气跳闸) = "Kw Overload trip"
            Fun01Name(HGM6500_Fun01.电流不平衡电气跳闸) = "Negative Phase Sequen trip"
            Fun01Name(HGM6500_Fun01.逆功率电气跳闸) = "Reverse power trip"
            Fun01Name(HGM6500_Fun01.低油位电气跳闸) = "Low fuel level trip"
            Fun01Name(HGM6500_Fun01.MSC通讯故障电气跳闸) = "MSC com. fault trip"
            Fun01Name(HGM6500_Fun01.MSC模块少电气跳闸) = "Msc Too Few Sets trip"
            Fun01Name(HGM6500_Fun01.零线电流故障跳闸) = "Earth Fault trip"
            Fun01Name(HGM6500_Fun01.同步失败跳闸) = "Sync fail trip"
            Fun01Name(HGM6500_Fun01.保留21) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留22) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留23) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留24) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留25) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留26) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留27) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留28) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留29) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留30) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留31) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留32) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留33) = "Reserve"
            Fun01Name(HGM6500_Fun01.高水温警告) = "Water temp.hight warn"
            Fun01Name(HGM6500_Fun01.低油压警告) = "Oil pressure low warn"
            Fun01Name(HGM6500_Fun01.发电超速警告) = "Gens over speed warn"
            Fun01Name(HGM6500_Fun01.发电欠速警告) = "Gens low speed warn"
            Fun01Name(HGM6500_Fun01.速度信号丢失警告) = "Loss of speed warn"
            Fun01Name(HGM6500_Fun01.发电过频警告) = "Gens over freq.warn"
            Fun01Name(HGM6500_Fun01.发电欠频警告) = "Gens low freq.warn"
            Fun01Name(HGM6500_Fun01.发电过压警告) = "Gens over volt warn"
            Fun01Name(HGM6500_Fun01.发电欠压警告) = "Gens low volt warn"
            Fun01Name(HGM6500_Fun01.发电过流警告) = "Gens over current warn"
            Fun01Name(HGM6500_Fun01.停机失败警告) = "Stop failure alarm"
            Fun01Name(HGM6500_Fun01.燃油液位低警告) = "Low oil level warn"
            Fun01Name(HGM6500_Fun01.充电失败警告) = "Charging fail warn"
            Fun01Name(HGM6500_Fun01.电池欠压警告) = "Battery low volt"
            Fun01Name(HGM6500_Fun01.电池过压警告) = "Battery over volt"
            Fun01Name(HGM6500_Fun01.输入口1警告) = "Input 1 warn"
            Fun01Name(HGM6500_Fun01.输入口2警告) = "Input 2 warn"
            Fun01Name(HGM6500_Fun01.输入口3警告) = "Input 3 warn"
            Fun01Name(HGM6500_Fun01.输入口4警告) = "Input 4 warn"
            Fun01Name(HGM6500_Fun01.输入口5警告) = "Input 5 warn"
            Fun01Name(HGM6500_Fun01.输入口6警告) = "Input 6 warn"
            Fun01Name(HGM6500_Fun01.输入口7警告) = "Input 7 warn"
            Fun01Name(HGM6500_Fun01.输入口8警告) = "Input 8 warn"
            Fun01Name(HGM6500_Fun01.输入口9警告) = "Input 9 warn"
            Fun01Name(HGM6500_Fun01.同步失败警告) = "Sync fail warn"
            Fun01Name(HGM6500_Fun01.失磁故障警告) = "Loss of excitation warn"
            Fun01Name(HGM6500_Fun01.电流不平衡警告) = "Negative Phase Sequen warn"
            Fun01Name(HGM6500_Fun01.逆功率警告) = "Reverse power warn"
            Fun01Name(HGM6500_Fun01.MSC通讯警告) = "Msc Data Error warn"
            Fun01Name(HGM6500_Fun01.MSC模块少警告) = "Msc Too Few Sets warn"
            Fun01Name(HGM6500_Fun01.过功率警告) = "Kw Overload warn"
            Fun01Name(HGM6500_Fun01.零线电流故障警告) = "Earth Fault warn"
            Fun01Name(HGM6500_Fun01.油压传感器开路) = "Oil press sensor open circuit"
            Fun01Name(HGM6500_Fun01.温度传感器开路) = "Temperature sensor open circuit"
            Fun01Name(HGM6500_Fun01.低水温警告) = "Low water temperature warn"
            Fun01Name(HGM6500_Fun01.保养时间到警告) = "Maintenance due warn"
            Fun01Name(HGM6500_Fun01.保留39) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留40) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留41) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留42) = "Reserve"
            Fun01Name(HGM6500_Fun01.输入口1状态) = "Input 1 state"
            Fun01Name(HGM6500_Fun01.输入口2状态) = "Input 2 state"
            Fun01Name(HGM6500_Fun01.输入口3状态) = "Input 3 state"
            Fun01Name(HGM6500_Fun01.输入口4状态) = "Input 4 state"
            Fun01Name(HGM6500_Fun01.输入口5状态) = "Input 5 state"
            Fun01Name(HGM6500_Fun01.输入口6状态) = "Input 6 state"
            Fun01Name(HGM6500_Fun01.输入口7状态) = "Input 7 state"
            Fun01Name(HGM6500_Fun01.输入口8状态) = "Input 8 state"
            Fun01Name(HGM6500_Fun01.输入口9状态) = "Input 9 state"
            Fun01Name(HGM6500_Fun01.紧急输入口状态) = "Emerg stop input state"
            Fun01Name(HGM6500_Fun01.起动继电器输出) = "Start relay output"
            Fun01Name(HGM6500_Fun01.燃油继电器输出) = "Fuel relay output"
            Fun01Name(HGM6500_Fun01.可编程输出口1状态) = "Programmable output 1 State"
            Fun01Name(HGM6500_Fun01.可编程输出口2状态) = "Programmable output 2 State"
            Fun01Name(HGM6500_Fun01.可编程输出口3状态) = "Programmable output 3 State"
            Fun01Name(HGM6500_Fun01.可编程输出口4状态) = "Programmable output 4 State"
            Fun01Name(HGM6500_Fun01.可编程输出口5状态) = "Programmable output 5 State"
            Fun01Name(HGM6500_Fun01.可编程LED1状态) = "Programmable LED 1 State"
            Fun01Name(HGM6500_Fun01.可编程LED2状态) = "Programmable LED 2 State"
            Fun01Name(HGM6500_Fun01.可编程LED3状态) = "Programmable LED 3 State"
            Fun01Name(HGM6500_Fun01.可编程LED4状态) = "Programmable LED 4 State"
            Fun01Name(HGM6500_Fun01.市电_母排_正常灯) = "Mains/Bus normal LED"
            Fun01Name(HGM6500_Fun01.市电_母排_合闸灯) = "Mains/Bus close LED"
            Fun01Name(HGM6500_Fun01.发电正常灯) = "Gens normal LED"
            Fun01Name(HGM6500_Fun01.发电合闸灯) = "Gens close LED"
            Fun01Name(HGM6500_Fun01.系统在停机模式) = "Stop mode"
            Fun01Name(HGM6500_Fun01.系统在手动模式) = "Manual mode"
            Fun01Name(HGM6500_Fun01.系统在测试模式) = "Test mode"
            Fun01Name(HGM6500_Fun01.系统在自动模式) = "Auto mode"
            Fun01Name(HGM6500_Fun01.系统开机) = "System start"
            Fun01Name(HGM6500_Fun01.保留44) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留45) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留46) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留47) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留48) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留49) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留50) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留51) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留52) = "Reserve"
            Fun01Name(HGM6500_Fun01.保留53) = "Reserve"
        End If
    End Sub

End Class
