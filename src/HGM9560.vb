''' <summary>
''' HGM9560 mains controller, on the HGM9510 coil map and an extended register block. Reads:
'''   id 1: function 01, coils 0..167 (start 0, count 168), as HGM9510; 市电_母排_正常灯 (149) and
'''         市电_母排_合闸灯 (150) are the mains lamps, 发电正常灯 (151) and 发电合闸灯 (152) the bus lamps.
'''   id 2: function 03, registers 0..132 (start 0, count 133), HGM6500_Fun03 numbers with these
'''         sides: 0..9 母排 UAB..频率, 10..19 市电 UAB..频率, 20..22 市电 IA..IC, 38..65 mains powers
'''         and PF, 90 ATS状态, 91 市电状态, 93 MSC ID, 94 优先级, 95 HGM9510个数, 116/117 市电有功/无功百分比;
'''         then 125..128 多机组 totals (as HGM9510), 129 频率变化率 (0.01Hz/s), 130 矢量漂移 (0.1°),
'''         131 不平衡电流 (%), 132 接地故障电流 (0.1A).
''' Writes: as HGM9510 (function 05 coils 0, 1, 3, 4, 5, 6, 12, then the coil re-read).
''' </summary>
Public Class HGM9560
    Inherits HGM9510

    ''' <summary>
    ''' Indexed by register 91 (市电状态); texts as the mains status bits of the other coil maps.
    ''' </summary>
    Public MainsState_C() As String = {"市电正常", "市电异常", "市电过压", "市电欠压", "市电过频", "市电欠频", "市电缺相", "市电逆相序"}
    Public MainsState_TW() As String = {"市電正常", "市電異常", "市電過壓", "市電欠壓", "市電過頻", "市電欠頻", "市電缺相", "市電逆相序"}
    Public MainsState_E() As String = {"Mains OK", "Mains Abnormal", "Mains Over Voltage", "Mains Under Voltage", "Mains Over Frequency", "Mains Under Frequency", "Mains Loss Of Phase", "Mains Reserve Phase"}
    ''' <summary>
    ''' Indexed by register 90 (ATS状态); the same 11 switch states as HGM8100V_L_CAN.
    ''' </summary>
    Public ATSState_C() As String = {"负载断开", "市电带载", "发电带载", "分闸", "开关转换", "市电合闸", "发电合闸", "等待分闸", "等待发电合闸", "等待市电合闸", "正常"}
    Public ATSState_TW() As String = {"負載斷開", "市電帶載", "發電帶載", "分閘", "開關轉換", "市電合閘", "發電合閘", "等待分閘", "等待發電合閘", "等待市電合閘", "正常"}
    Public ATSState_E() As String = {"Close Load", "Mains Load", "Gen Load", "Breaker Opening", "Transfer Rest", "Mains Breaker Closed", "Gen Breaker Closed", "Wait Opening", "Wait Gen Close", "Wait Mains Close", "Normal"}

    Public Overrides Sub Init()
        MyBase.Init()
        ReDim MonitorData(132)
        CmdReadDataDic(2) = New _CmdData(GenInfo.ModAddr, 3, 0, 133)
    End Sub

    Public Overrides Sub SetDisplayData(ByVal _monitorData As UShort(), ByRef DpyData As _DisplayData, ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumAlarmType, List(Of String)))
        ' HGM9510 fills the bus (0..9), currents, powers, battery, 差值, 百分比, 优先级 and totals.
        MyBase.SetDisplayData(_monitorData, DpyData, AlmDic)
        DpyData.市电UAB = CInt(_monitorData(10) / 10) & "V"
        DpyData.市电UBC = CInt(_monitorData(11) / 10) & "V"
        DpyData.市电UCA = CInt(_monitorData(12) / 10) & "V"
        DpyData.市电UA = CInt(_monitorData(13) / 10) & "V"
        DpyData.市电UB = CInt(_monitorData(14) / 10) & "V"
        DpyData.市电UC = CInt(_monitorData(15) / 10) & "V"
        DpyData.市电UA相位 = CInt(_monitorData(16) / 10) & "°"
        DpyData.市电UB相位 = CInt(_monitorData(17) / 10) & "°"
        DpyData.市电UC相位 = CInt(_monitorData(18) / 10) & "°"
        DpyData.市电频率 = GetMonitorValue(_monitorData(19), 2, True) & "Hz"
        DpyData.MainsStatus = _monitorData(HGM6500_Fun03.市电状态)
        DpyData.MainsStatusStr = GetLanStr(_monitorData(HGM6500_Fun03.市电状态), MainsState_C, MainsState_TW, MainsState_E)
        DpyData.ATSStatusStr = GetLanStr(_monitorData(HGM6500_Fun03.ATS状态), ATSState_C, ATSState_TW, ATSState_E)
        DpyData.市电有功百分比 = GetMonitorValue(_monitorData(HGM6500_Fun03.市电有功功率输出百分比)) & "%"
        DpyData.市电无功百分比 = GetMonitorValue(_monitorData(HGM6500_Fun03.市电无功功率输出百分比)) & "%"
        DpyData.MSCID = _monitorData(HGM6500_Fun03.MSC_ID)
        DpyData.HGM9510个数 = _monitorData(HGM6500_Fun03.MSC模块连接总数)
        DpyData.频率变化率 = GetMonitorValue(_monitorData(129), 2) & "Hz/s"
        DpyData.矢量漂移 = GetMonitorValue(_monitorData(130), 1) & "°"
        DpyData.不平衡电流 = GetMonitorValue(_monitorData(131)) & "%"
        DpyData.接地故障电流 = GetMonitorValue(_monitorData(132), 1) & "A"
    End Sub
End Class
