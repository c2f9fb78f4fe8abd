''' <summary>
''' HGM9420N_LT controller (skeleton: filled in by the controller-model work).
''' </summary>
Public Class HGM9420N_LT
    Inherits Gen
    Public Overrides Sub Init()
    End Sub
    Public Overrides Function GetCmd() As Dictionary(Of Integer, _CmdData)
        Return CmdReadDataDic
    End Function
    Public Overrides Sub SetData(ByVal id As Integer, ByVal ReDatas As UShort())
    End Sub
    Public Overrides Sub SetWriteCMD(ByVal cmd As EnumWriteCMD, Optional ByVal datas As UShort() = Nothing)
    End Sub
    Public Overrides Sub SetDisplayData(ByVal _monitorData As UShort(), ByRef DpyData As _DisplayData, ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumAlarmType, List(Of String)))
    End Sub
    Public Overrides Sub SetBitData(ByVal _monitorData As UShort(), ByRef DpyData As _DisplayData, ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumAlarmType, List(Of String)))
    End Sub
End Class
