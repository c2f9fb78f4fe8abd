''' <summary>
''' HGM9420N/LT genset controller with mains (普通机组), on the HGM8110V/8120V register map
''' (HGM8100V_L_CAN.Monitor). Read id 1: function 03, registers 0..312 (start 0, count 313); status
''' and alarm bits are in registers 0..49, e.g. 0 common/mode bits, 1.. shutdown bits, 43 mains/gen
''' lamps; 55..64 mains (shown as 母排, as the other sets with mains), 75..84 generator, 95..97
''' currents, 109/110 total kW L/H, 141 speed, 142 battery, 149/151/153 temperature, oil pressure,
''' fuel level, 189 generator state, 193 ATS state. Writes, function 05 value FF00: 开机 coil 0,
''' 停机 1, 自动 3, 手动 4, 分闸 (mains key) 5, 合闸 (gen key) 6, 静音 12, then registers 0..54 re-read.
''' </summary>
Public Class HGM9420N_LT
    Inherits HGM8100V_L_CAN

    Public Overrides Sub SetDisplayData(ByVal _monitorData As UShort(), ByRef DpyData As _DisplayData, ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumAlarmType, List(Of String)))
        MyBase.SetDisplayData(_monitorData, DpyData, AlmDic)
        DpyData.控制器型号 = ModNames(EnumModType.HGM9420N_LT)
    End Sub
End Class
