''' <summary>
''' Abstract base for one generator set: it holds the unit's settings, its read and write command
''' tables, the raw register arrays, the text shown on screen and the alarm lists. Each controller
''' model supplies Init, GetCmd, SetData, SetWriteCMD, SetDisplayData and SetBitData. The base class
''' fills in default settings, clears the display back to placeholders, opens the detail page for
''' the model and saves the two ATS hand states to SQLite. Data moves from GetCmd's command table,
''' through SetData's UShort replies, to the two display methods, which write into a _DisplayData
''' and an alarm dictionary passed ByRef.
''' </summary>
Public MustInherit Class Gen
    ''' <summary>
    ''' _GenInfo is a Structure, so a copy read out of this field does not see later changes, while
    ''' With GenInfo in the constructor edits the field itself.
    ''' </summary>
    Public GenInfo As _GenInfo
    Public CmdReadDataDic As Dictionary(Of Integer, _CmdData) '查询命令集合
    Public CmdWriteFlag As Boolean '是否有设置命令
    Public CmdWriteDataDic As Dictionary(Of Integer, _CmdData) '设置命令集合
    Public RetyNum As Byte '通讯中断尝试次数
    Public ComStatus As Boolean '通讯状态
    Public DisplayData As _DisplayData
    Public MonitorData As UShort() '监控数据
    Public AlarmData As UShort() '报警数据
    ''' <summary>
    ''' Both alarm dictionaries are created with the object, so they are not Nothing unless
    ''' reassigned; being concurrent, they can be read and changed from more than one thread.
    ''' </summary>
    Public AlarmDic As New Concurrent.ConcurrentDictionary(Of EnumAlarmType, List(Of String))
    Public OldAlarmDic As New Concurrent.ConcurrentDictionary(Of EnumAlarmType, List(Of String))

    ''' <summary>
    ''' Index becomes -1, Name and ComPort come from localized strings, and the rest are copied from
    ''' InitGenInfo. Id keeps its default of 0, and Update9560ATSStatus uses it in its WHERE clause,
    ''' so Id must be set before that call. The bus ATS fields are read from
    ''' InitGenInfo.MainsBusATSHandFlag and MainsBusATSHandStatus, whose names differ from the
    ''' targets.
    ''' </summary>
    Sub New()
        With GenInfo
            .Index = -1
            .Name = GetLangStr(LangStr.号机组)
            .DisplayWidth = InitGenInfo.DisplayWidth
            .ModType = InitGenInfo.ModType
            .RatekW = InitGenInfo.RatekW
            .ComType = InitGenInfo.ComType
            .ComPort = GetLangStr(LangStr.未使用)
            .ModAddr = InitGenInfo.ModAddr
            .Band = InitGenInfo.Band
            .BitStop = InitGenInfo.BitStop
            .IP = InitGenInfo.IP
            .MainsHandATSFlag = InitGenInfo.MainsHandATSFlag
            .MainsHandATSStatus = InitGenInfo.MainsHandATSStatus
            .BusATSHandFlag = InitGenInfo.MainsBusATSHandFlag
            .BusATSHandStatus = InitGenInfo.MainsBusATSHandStatus
            .ATSName = InitGenInfo.ATSName
            .MainsATS1 = InitGenInfo.MainsATS1
            .MainsATS2 = InitGenInfo.MainsATS2
            .Sensor1 = InitGenInfo.Sensor1
            .Sensor2 = InitGenInfo.Sensor2
            .Sensor1Type = InitGenInfo.Sensor1Type
            .Sensor2Type = InitGenInfo.Sensor2Type
        End With
    End Sub
    ''' <summary>
    ''' A plain backing field with no range check: any Double is stored, and InitDisplayData sets it
    ''' back to 0.
    ''' </summary>
    Private _kWValue As Double
    Public Property kWValue() As Double
        Get
            Return _kWValue
        End Get
        Set(ByVal value As Double)
            _kWValue = value
        End Set
    End Property
    ''' <summary>
    ''' Works like kWValue: stored as given and zeroed by InitDisplayData.
    ''' </summary>
    Private _kvarValue As Double
    Public Property kvarValue() As Double
        Get
            Return _kvarValue
        End Get
        Set(ByVal value As Double)
            _kvarValue = value
        End Set
    End Property
    ''' <summary>
    ''' 初始化显示数据
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitDisplayData()
        ' The two power numbers go back to 0, while the text readings below go back to the "---"
        ' placeholder, so the screen shows no value rather than a false zero.
        kWValue = 0
        kvarValue = 0
        ' With on the DisplayData field edits the stored structure in place, so no copy has to be
        ' assigned back.
        With DisplayData
            ' RunStatus returns to 正常停机, and the status words and flags below are cleared, so an
            ' old state does not linger after a reset.
            .RunStatus = EnumRunStatus.正常停机
            .GenCloseStatus = False
            .SystemMode = ""
            .GenStatus = 0
            .MainsStatus = 0
            ' The status strings are emptied with "", whereas the measurement strings from 总有功功率
            ' onward get "---".
            .GenStatusStr = ""
            .MainsStatusStr = ""
            .ATSStatusStr = ""
            .GenNormal = False
            .LedStop = False
            .LedAuto = False
            .LedManual = False
            .LedAlarmMute = False
            .CommAlarm = False
            .MainNormal = False
            .MainCloseStatus = False
            ' Each reading field of _DisplayData is set here. A field added to the structure but
            ' not to this list keeps its last value after a reset.
            .总有功功率 = "---"
            .总无功功率 = "---"
            .总视在功率 = "---"
            .平均功率因数 = "---"
            .转速 = "---"
            .温度 = "---"
            .机油压力 = "---"
            .燃油位 = "---"
            .电池电压 = "---"
            .运行时间 = "---"
            .开机次数 = "---"
            .母排UAB = "---"
            .母排UBC = "---"
            .母排UCA = "---"
            .母排UA = "---"
            .母排UB = "---"
            .母排UC = "---"
            .母排UA相位 = "---"
            .母排UB相位 = "---"
            .母排UC相位 = "---"
            .母排频率 = "---"
            .市电UAB = "---"
            .市电UBC = "---"
            .市电UCA = "---"
            .市电UA = "---"
            .市电UB = "---"
            .市电UC = "---"
            .市电UA相位 = "---"
            .市电UB相位 = "---"
            .市电UC相位 = "---"
            .市电频率 = "---"
            .发电UAB = "---"
            .发电UBC = "---"
            .发电UCA = "---"
            .发电UA = "---"
            .发电UB = "---"
            .发电UC = "---"
            .发电UA相位 = "---"
            .发电UB相位 = "---"
            .发电UC相位 = "---"
            .发电频率 = "---"
            .IA = "---"
            .IB = "---"
            .IC = "---"
            .A相有功功率 = "---"
            .B相有功功率 = "---"
            .C相有功功率 = "---"
            .A相无功功率 = "---"
            .B相无功功率 = "---"
            .C相无功功率 = "---"
            .A相视在功率 = "---"
            .B相视在功率 = "---"
            .C相视在功率 = "---"
            .A相功率因数 = "---"
            .B相功率因数 = "---"
            .C相功率因数 = "---"
            .累计有功电能 = "---"
            .累计无功电能 = "---"
            .累计视在电能 = "---"
            .可编程传感器1 = "---"
            .可编程传感器2 = "---"
            .控制器型号 = "---"
            .软件版本号 = "---"
            .硬件版本号 = "---"
            .燃油温度 = "---"
            .燃油消耗 = "---"
            .进气口温度 = "---"
            .排气口温度 = "---"
            .冷却液位 = "---"
            .冷却液压力 = "---"
            .机油温度 = "---"
            .燃油压力 = "---"
            .涡轮压力 = "---"
            .累计燃油消耗 = "---"
            .多机组总有功功率 = "---"
            .多机组总无功功率 = "---"
            .优先级 = "---"
            .电压差 = "---"
            .频率差 = "---"
            .相位差 = "---"
            .当前有功百分比 = "---"
            .目标有功百分比 = "---"
            .当前无功百分比 = "---"
            .目标无功百分比 = "---"
            .频率变化率 = "---"
            .矢量漂移 = "---"
            .不平衡电流 = "---"
            .接地故障电流 = "---"
            .市电有功百分比 = "---"
            .市电无功百分比 = "---"
            .MSCID = "---"
            .HGM9510个数 = "---"
        End With
    End Sub
    Public MustOverride Sub Init()
    ''' <summary>
    ''' GetCmd builds the command table. The Integer keys are set by each subclass and are not read
    ''' here.
    ''' </summary>
    Public MustOverride Function GetCmd() As Dictionary(Of Integer, _CmdData)
    ''' <summary>
    ''' Receives one reply as UShort words together with an id; how the id maps to the command table
    ''' is left to each subclass.
    ''' </summary>
    Public MustOverride Sub SetData(ByVal id As Integer, ByVal ReDatas As UShort())
    ''' <summary>
    ''' datas defaults to Nothing, so an implementation must accept commands that carry no data.
    ''' </summary>
    Public MustOverride Sub SetWriteCMD(ByVal cmd As EnumWriteCMD, Optional ByVal datas As UShort() = Nothing)
    '设置将要直接显示的数据
    Public MustOverride Sub SetDisplayData(ByVal _monitorData As UShort(), ByRef DpyData As _DisplayData, ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumAlarmType, List(Of String)))
    '设置位数据
    Public MustOverride Sub SetBitData(ByVal _monitorData As UShort(), ByRef DpyData As _DisplayData, ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumAlarmType, List(Of String)))
    '前往更多页
    Public Sub gotoMoreInfo()
        ' HGM9560 units open UCMoreInfo_2 and every other ModType opens UCMoreInfo_1. A new
        ' control is built on each call.
        If (GenInfo.ModType = EnumModType.HGM9560) Then
            Dim UCMoreInfo_2 As New UCMoreInfo_2
            ' LGen is set before AddUCtoPanel so that the control already has this generator when
            ' it is placed on the panel.
            UCMoreInfo_2.LGen = Me
            FrmMain.AddUCtoPanel(UCMoreInfo_2)
        Else
            Dim UCMoreInfo_1 As New UCMoreInfo_1
            UCMoreInfo_1.LGen = Me
            FrmMain.AddUCtoPanel(UCMoreInfo_1)
        End If
    End Sub
    ''' <summary>
    ''' Acts only for HGM9560 units and builds the statement from integers. For example,
    ''' MainsHandATSStatus=1, BusATSHandStatus=0 and Id=3 give "update tgensets set
    ''' 'MainsHandATSStatus'=1, 'BusATSHandStatus'=0 where id=3". Any exception is caught and
    ''' ignored, so the caller cannot tell whether the row changed.
    ''' </summary>
    Public Sub Update9560ATSStatus()
        If GenInfo.ModType = EnumModType.HGM9560 Then
            Dim sqlstring As String = "update tgensets set 'MainsHandATSStatus'=" & GenInfo.MainsHandATSStatus & ", 'BusATSHandStatus'=" & GenInfo.BusATSHandStatus & " where id=" & GenInfo.Id
            Try
                SQLiteHelper.ExecuteNonQuery(sqlstring, Nothing, Nothing)
            Catch ex As Exception
            End Try
        End If
    End Sub

    '********************变量定义*******************
    Public Structure _CmdData
        ''' <summary>
        ''' One entry of a command table: the device address, a function number, the first register
        ''' and the register count.
        ''' </summary>
        Public Addr As Byte
        Public FunNum As Byte
        Public StartAddr As ULong
        Public DataLeng As UShort
        ''' <summary>
        ''' The constructor does not set ByteDatas, so it stays Nothing until code assigns it.
        ''' </summary>
        Public ByteDatas As Byte()
        ''' <summary>
        ''' Sets the four header fields only; ByteDatas keeps its default.
        ''' </summary>
        Public Sub New(ByVal _addr As Byte, ByVal _funNum As Byte, ByVal _startAddr As ULong, ByVal _dataLeng As UShort)
            Addr = _addr
            FunNum = _funNum
            StartAddr = _startAddr
            DataLeng = _dataLeng
        End Sub
    End Structure
    ''' <summary>
    ''' Settings for one generator. The Gen constructor gives the defaults, and Id is the row key
    ''' used by Update9560ATSStatus.
    ''' </summary>
    Public Structure _GenInfo
        Public Id As Integer
        Public Index As Integer
        Public Name As String
        Public DisplayWidth As Integer
        Public ModType As EnumModType
        Public RatekW As Double
        Public ComType As EnumComType
        Public ComPort As String
        Public ModAddr As Integer
        Public Band As Integer
        Public BitStop As Integer
        Public IP As String
        Public MainsHandATSFlag As Integer
        Public MainsHandATSStatus As Integer
        Public BusATSHandFlag As Integer
        Public BusATSHandStatus As Integer
        Public ATSName As String
        Public MainsATS1 As String
        Public MainsATS2 As String
        Public Sensor1 As String
        Public Sensor2 As String
        Public Sensor1Type As String
        Public Sensor2Type As String
    End Structure
    ''' <summary>
    ''' The values shown on screen for one generator. Readings are kept as String so that
    ''' InitDisplayData can mark them unknown with "---".
    ''' </summary>
    Public Structure _DisplayData
        '状态字部分
        Public RunStatus As EnumRunStatus '运行状态
        Public SystemMode As String '系统模式
        ''' <summary>
        ''' A numeric status word stored next to its text form GenStatusStr. InitDisplayData resets
        ''' it to 0 and the text to "".
        ''' </summary>
        Public GenStatus As UShort
        Public GenStatusStr As String '发电机状态
        Public MainsStatus As UShort
        Public MainsStatusStr As String
        Public ATSStatusStr As String
        Public CommAlarm As Boolean '通讯中断
        Public GenNormal As Boolean '发电正常
        Public MainNormal As Boolean '市电正常
        Public GenCloseStatus As Boolean '合闸信号
        Public MainCloseStatus As Boolean '合闸信号
        Public LedStop As Boolean
        Public LedAuto As Boolean
        Public LedManual As Boolean
        Public LedAlarmMute As Boolean

        ''' <summary>
        ''' Measurement and identification text fields. Each has a matching "---" reset in
        ''' InitDisplayData, and that list must be kept in step when a field is added.
        ''' </summary>
        Public 总有功功率 As String
        Public 总无功功率 As String
        Public 总视在功率 As String
        Public 平均功率因数 As String
        Public 转速 As String
        Public 温度 As String
        Public 机油压力 As String
        Public 燃油位 As String
        Public 电池电压 As String
        Public 运行时间 As String
        Public 开机次数 As String
        Public 母排UAB As String
        Public 母排UBC As String
        Public 母排UCA As String
        Public 母排UA As String
        Public 母排UB As String
        Public 母排UC As String
        Public 母排UA相位 As String
        Public 母排UB相位 As String
        Public 母排UC相位 As String
        Public 母排频率 As String
        Public 市电UAB As String
        Public 市电UBC As String
        Public 市电UCA As String
        Public 市电UA As String
        Public 市电UB As String
        Public 市电UC As String
        Public 市电UA相位 As String
        Public 市电UB相位 As String
        Public 市电UC相位 As String
        Public 市电频率 As String
        Public 发电UAB As String
        Public 发电UBC As String
        Public 发电UCA As String
        Public 发电UA As String
        Public 发电UB As String
        Public 发电UC As String
        Public 发电UA相位 As String
        Public 发电UB相位 As String
        Public 发电UC相位 As String
        Public 发电频率 As String
        Public IA As String
        Public IB As String
        Public IC As String
        Public A相有功功率 As String
        Public B相有功功率 As String
        Public C相有功功率 As String
        Public A相无功功率 As String
        Public B相无功功率 As String
        Public C相无功功率 As String
        Public A相视在功率 As String
        Public B相视在功率 As String
        Public C相视在功率 As String
        Public A相功率因数 As String
        Public B相功率因数 As String
        Public C相功率因数 As String
        Public 累计有功电能 As String
        Public 累计无功电能 As String
        Public 累计视在电能 As String
        Public 可编程传感器1 As String
        Public 可编程传感器2 As String
        Public 控制器型号 As String
        Public 软件版本号 As String
        Public 硬件版本号 As String
        Public 燃油温度 As String
        Public 燃油消耗 As String
        Public 进气口温度 As String
        Public 排气口温度 As String
        Public 冷却液位 As String
        Public 冷却液压力 As String
        Public 机油温度 As String
        Public 燃油压力 As String
        Public 涡轮压力 As String
        Public 累计燃油消耗 As String
        Public 多机组总有功功率 As String
        Public 多机组总无功功率 As String
        Public 优先级 As String
        Public 电压差 As String
        Public 频率差 As String
        Public 相位差 As String
        Public 当前有功百分比 As String
        Public 目标有功百分比 As String
        Public 当前无功百分比 As String
        Public 目标无功百分比 As String
        Public 频率变化率 As String
        Public 矢量漂移 As String
        Public 不平衡电流 As String
        Public 接地故障电流 As String
        Public 市电有功百分比 As String
        Public 市电无功百分比 As String
        Public MSCID As String
        ''' <summary>
        ''' The last field of the structure, which is also reset by the last line of
        ''' InitDisplayData's With block.
        ''' </summary>
        Public HGM9510个数 As String
    End Structure
End Class
