''' <summary>
''' The four controller models, each fed replies in its own layout through SetData.
''' </summary>
Public Class ModelTests
    Public Sub New()
        SysPara.language = EnumClass.Language.简体中文
    End Sub

    ''' <summary>
    ''' A model after Init, with its module type set; registers are given as index/value pairs.
    ''' </summary>
    Private Shared Function Make(g As Gen, modType As EnumModType) As Gen
        g.GenInfo.ModType = modType
        g.Init()
        Return g
    End Function

    Private Shared Function Regs(count As Integer, ParamArray pairs() As Integer) As UShort()
        Dim r(count - 1) As UShort
        For i As Integer = 0 To pairs.Length - 1 Step 2
            r(pairs(i)) = CUShort(pairs(i + 1))
        Next
        Return r
    End Function

    <Fact>
    Public Sub HGM9510_ShowsParallelValuesAndShutdown()
        Dim g = Make(New HGM9510, EnumModType.HGM9510)
        ' Coil 2 (common shutdown) and coil 8 (emergency stop): bytes 0 and 1 of word 0.
        g.SetData(1, Regs(11, 0, &H401))
        g.SetData(2, Regs(129, 10, 4000, 44, 1234, 94, 3, 108, 150, 126, 5000))
        Assert.Equal(EnumRunStatus.停机报警, g.DisplayData.RunStatus)
        Assert.Contains("紧急停机报警", g.AlarmDic(EnumAlarmType.停机报警))
        Assert.Equal("400V", g.DisplayData.发电UAB)
        Assert.Equal(123.4, g.kWValue)
        Assert.Equal("500.0kW", g.DisplayData.多机组总有功功率)
        Assert.Equal("3", g.DisplayData.优先级)
        Assert.Equal("150kPa", g.DisplayData.涡轮压力)
        Assert.Equal("HGM9510", g.DisplayData.控制器型号)
    End Sub

    <Fact>
    Public Sub HGM9510_MuteWritesCoil12ThenRereadsCoils()
        Dim g = Make(New HGM9510, EnumModType.HGM9510)
        g.SetWriteCMD(EnumWriteCMD.静音)
        Dim cmds = g.CmdWriteDataDic.Values.ToArray
        Assert.Equal(5, cmds(0).FunNum)
        Assert.Equal(12UL, cmds(0).StartAddr)
        Assert.Equal(1, cmds(1).FunNum)
        Assert.Equal(168, cmds(1).DataLeng)
    End Sub

    <Fact>
    Public Sub HGM9510N_ShowsOwnModelAndWarning()
        Dim g = Make(New HGM9510N, EnumModType.HGM9510N)
        ' Coil 88 (高水温警告) is byte 11 bit 0, the low byte of word 5.
        g.SetData(1, Regs(11, 5, 1))
        g.SetData(2, Regs(129, 19, 5000))
        Assert.Contains("高水温警告", g.AlarmDic(EnumAlarmType.警告))
        Assert.Equal("50.00Hz", g.DisplayData.发电频率)
        Assert.Equal("HGM9510N", g.DisplayData.控制器型号)
    End Sub

    <Fact>
    Public Sub HGM9560_ShowsMainsAndBusAndShutdown()
        Dim g = Make(New HGM9560, EnumModType.HGM9560)
        ' Coil 38 (合闸故障停机) is byte 4 bit 6; coil 149 (mains lamp) is byte 18 bit 5.
        g.SetData(1, Regs(11, 2, &H4000, 9, &H2000))
        g.SetData(2, Regs(133, 0, 4000, 10, 3800, 90, 1, 91, 2, 95, 4, 129, 25))
        Assert.Contains("合闸故障停机", g.AlarmDic(EnumAlarmType.停机报警))
        Assert.True(g.DisplayData.MainNormal)
        Assert.Equal("400V", g.DisplayData.母排UAB)
        Assert.Equal("380V", g.DisplayData.市电UAB)
        Assert.Equal("市电过压", g.DisplayData.MainsStatusStr)
        Assert.Equal("市电带载", g.DisplayData.ATSStatusStr)
        Assert.Equal("4", g.DisplayData.HGM9510个数)
        Assert.Equal("0.25Hz/s", g.DisplayData.频率变化率)
        Assert.Equal("HGM9560", g.DisplayData.控制器型号)
    End Sub

    <Fact>
    Public Sub HGM9420N_LT_ShowsGenAndMainsAndShutdown()
        Dim g = Make(New HGM9420N_LT, EnumModType.HGM9420N_LT)
        ' Register 0 bit 1 is the common shutdown, register 1 bit 0 the emergency stop.
        g.SetData(1, Regs(313, 0, 2, 1, 1, 55, 230, 75, 400, 151, 300, 142, 245))
        Assert.Equal(EnumRunStatus.停机报警, g.DisplayData.RunStatus)
        Assert.Contains("紧急停机报警", g.AlarmDic(EnumAlarmType.停机报警))
        Assert.Equal("230V", g.DisplayData.母排UAB)
        Assert.Equal("400V", g.DisplayData.发电UAB)
        Assert.Equal("300kPa", g.DisplayData.机油压力)
        Assert.Equal("24.5V", g.DisplayData.电池电压)
        Assert.Equal("HGM9420N/LT", g.DisplayData.控制器型号)
    End Sub
End Class
