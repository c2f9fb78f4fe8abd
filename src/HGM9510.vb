''' <summary>
''' HGM9510 parallel-set controller. It uses the HGM6510 coil and register map (HGM6500_Fun01 /
''' HGM6500_Fun03) and adds four registers after it. Reads (unit = ModAddr):
'''   id 1: function 01, coils 0..167 (start 0, count 168), coil n = HGM6500_Fun01 member n.
'''   id 2: function 03, registers 0..128 (start 0, count 129): 0..124 as HGM6500_Fun03, then
'''         125/126 多机组总有功功率 H/L and 127/128 多机组总无功功率 H/L, in tenths of kW / kvar.
''' Writes, function 05 value FF00: 开机 coil 0, 停机 1, 自动 3, 手动 4, 合闸 5, 分闸 6, 静音 12; each is
''' followed by the re-read of coils 0..167 under id 1.
''' AlarmData keeps the coil words as read. SetBitData takes them one byte per element, high byte
''' first (coil n is bit n Mod 8 of element n \ 8), which is how UCHistory hands them back.
''' </summary>
Public Class HGM9510
    Inherits HGM6510

    Public Overrides Sub Init()
        MyBase.Init()
        ReDim MonitorData(128)
        CmdReadDataDic(2) = New _CmdData(GenInfo.ModAddr, 3, 0, 129)
    End Sub

    Public Overrides Sub SetWriteCMD(ByVal cmd As EnumWriteCMD, Optional ByVal datas As UShort() = Nothing)
        If cmd = EnumWriteCMD.静音 Then
            ' HGM6500_Fun05 stops at coil 11; coil 12 is the mute key, as in the other coil maps.
            CmdWriteDataDic.Clear()
            CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, 5, 12, 65280))
            CmdWriteDataDic.Add(1, New _CmdData(GenInfo.ModAddr, 1, 0, 168))
        Else
            MyBase.SetWriteCMD(cmd, datas)
        End If
    End Sub

    Public Overrides Sub SetData(ByVal id As Integer, ByVal ReDatas As UShort())
        If ReDatas Is Nothing Then Return
        If id = 1 Then
            Array.Copy(ReDatas, AlarmData, ReDatas.Length)
            Dim bytes(ReDatas.Length * 2 - 1) As UShort
            For i As Integer = 0 To ReDatas.Length - 1
                bytes(i * 2) = ReDatas(i) >> 8
                bytes(i * 2 + 1) = ReDatas(i) And &HFF
            Next
            SetBitData(bytes, DisplayData, AlarmDic)
        Else
            ' Register block: HGM6510 stores it, sets kWValue / kvarValue and calls SetDisplayData.
            MyBase.SetData(id, ReDatas)
        End If
    End Sub

    Public Overrides Sub SetBitData(ByVal _monitorData As UShort(), ByRef DpyData As _DisplayData, ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumAlarmType, List(Of String)))
        ' Bytes back into the coil words HGM6510 decodes (11 words hold the 168 coils).
        Dim words(10) As UShort
        For i As Integer = 0 To _monitorData.Length \ 2 - 1
            words(i) = (_monitorData(i * 2) << 8) Or _monitorData(i * 2 + 1)
        Next
        MyBase.SetBitData(words, DpyData, AlmDic)
        DpyData.MainNormal = BitState(words, HGM6500_Fun01.市电_母排_正常灯)
        DpyData.MainCloseStatus = BitState(words, HGM6500_Fun01.市电_母排_合闸灯)
    End Sub

    Public Overrides Sub SetDisplayData(ByVal _monitorData As UShort(), ByRef DpyData As _DisplayData, ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumAlarmType, List(Of String)))
        MyBase.SetDisplayData(_monitorData, DpyData, AlmDic)
        ' Unknown module types are handled by this class too, and ModNames has no entry for some.
        DpyData.控制器型号 = If(GenInfo.ModType < ModNames.Length, ModNames(GenInfo.ModType), "HGM9510")
        DpyData.优先级 = _monitorData(HGM6500_Fun03.MSC优先级)
        DpyData.电压差 = GetMonitorValue(_monitorData(HGM6500_Fun03.发电与母排电压差), 1) & "V"
        DpyData.频率差 = GetMonitorValue(_monitorData(HGM6500_Fun03.发电与母排频率差), 2) & "Hz"
        DpyData.相位差 = GetMonitorValue(_monitorData(HGM6500_Fun03.发电与母排相位差), 1) & "°"
        DpyData.当前有功百分比 = GetMonitorValue(_monitorData(HGM6500_Fun03.发电机组有功功率实际输出百分比)) & "%"
        DpyData.目标有功百分比 = GetMonitorValue(_monitorData(HGM6500_Fun03.发电机组有功功率目标输出百分比)) & "%"
        DpyData.当前无功百分比 = GetMonitorValue(_monitorData(HGM6500_Fun03.发电机组无功功率实际输出百分比)) & "%"
        DpyData.目标无功百分比 = GetMonitorValue(_monitorData(HGM6500_Fun03.发电机组无功功率目标输出百分比)) & "%"
        DpyData.机油温度 = GetMonitorValue(_monitorData(HGM6500_Fun03.ECU机油温度)) & "°C"
        DpyData.燃油温度 = GetMonitorValue(_monitorData(HGM6500_Fun03.ECU燃油温度)) & "°C"
        DpyData.冷却液位 = GetMonitorValue(_monitorData(HGM6500_Fun03.ECU冷却液位)) & "%"
        DpyData.燃油压力 = GetMonitorValue(_monitorData(HGM6500_Fun03.ECU燃油压力)) & "kPa"
        DpyData.进气口温度 = GetMonitorValue(_monitorData(HGM6500_Fun03.ECU进气管温度)) & "°C"
        DpyData.排气口温度 = GetMonitorValue(_monitorData(HGM6500_Fun03.ECU排气管温度)) & "°C"
        ' UCMoreInfo_1 labels this field 进气歧管压力 for HGM9510 and HGM9510N.
        DpyData.涡轮压力 = GetMonitorValue(_monitorData(HGM6500_Fun03.ECU涡轮压力)) & "kPa"
        DpyData.燃油消耗 = GetMonitorValue(_monitorData(HGM6500_Fun03.ECU燃油消耗量), 1) & "L/h"
        DpyData.累计燃油消耗 = CU16toInt32(_monitorData(HGM6500_Fun03.ECU累计燃油消耗H), _monitorData(HGM6500_Fun03.ECU累计燃油消耗L)) & "L"
        DpyData.多机组总有功功率 = Format(CU16toInt32(_monitorData(125), _monitorData(126), True) / 10, "0.0") & "kW"
        DpyData.多机组总无功功率 = Format(CU16toInt32(_monitorData(127), _monitorData(128), True) / 10, "0.0") & "kvar"
    End Sub
End Class
