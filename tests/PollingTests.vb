' Polling over Modbus TCP against the controller stand-in (stubs/ModbusDevice), on loopback port 502.
Public Class PollingTests
    Implements IDisposable

    ''' <summary>
    ''' Every device started, including one restarted on a stopped device's address, is kept so
    ''' Dispose stops it.
    ''' </summary>
    Private ReadOnly devices As New List(Of ModbusDevice.Device)

    Public Sub New()
        UseNewDatabase()   ' decoded alarms are saved to talarm
    End Sub

    ' An HGM6510 at unit 1: every register and coil it polls, total kW (register 44) in tenths,
    ' speed 1500, and the common warning (coil 1) with 燃油液位低警告 (coil 99).
    Private Function StartDevice(ip As String, kWTenths As Integer) As ModbusDevice.Device
        Dim f As String = IO.Path.GetTempFileName()
        ' Each line gives the unit, a register or coil address or range, and a value; the single
        ' addresses follow the zero-filled ranges.
        IO.File.WriteAllLines(f, {"1 0-124 0", "1 coil 0-167 0", "1 44 " & kWTenths, "1 66 1500", "1 coil 1 1", "1 coil 99 1"})
        Dim d As New ModbusDevice.Device(ip, f)
        d.Start()
        devices.Add(d)
        Return d
    End Function

    ''' <summary>
    ''' Each set is TCP/IP at unit 1 and is initialised before a task polls it.
    ''' </summary>
    Private Shared Function NewSet(ip As String) As HGM6510
        Dim g As New HGM6510
        g.GenInfo.ComType = EnumComType.TCPIP
        g.GenInfo.IP = ip
        g.GenInfo.ModAddr = 1
        g.Init()
        Return g
    End Function

    Private Shared Function WaitUntil(cond As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Now.AddSeconds(10)
        While Not cond() AndAlso Now < deadline
            Threading.Thread.Sleep(50)
        End While
        ' cond is read again after the loop, so the result is its state at the end, not whether
        ' the deadline passed.
        Return cond()
    End Function

    <Fact>
    Public Sub TwoTcpSetsArePolledSideBySideAndDecoded()
        StartDevice("127.0.0.52", 1234)
        StartDevice("127.0.0.53", 2000)
        Dim g1 As HGM6510 = NewSet("127.0.0.52")
        Dim g2 As HGM6510 = NewSet("127.0.0.53")
        GenList.Add(g1)
        GenList.Add(g2)
        ' Both sets are in GenList before StartTask; TaskDic keys tasks by IP, and Dispose closes
        ' them.
        StartTask()
        Assert.True(WaitUntil(Function() g1.kWValue <> 0 AndAlso g2.kWValue <> 0 AndAlso g1.AlarmDic(EnumAlarmType.警告).Count = 1 AndAlso g1.DisplayData.转速 IsNot Nothing))
        Assert.True(g1.ComStatus And g2.ComStatus)
        ' Register 44 holds tenths: 1234 gives 123.4 kW and 2000 gives 200.0; the third argument
        ' compares to 3 decimal places.
        Assert.Equal(123.4, g1.kWValue, 3)
        Assert.Equal(200.0, g2.kWValue, 3)
        Assert.Equal("1500r/min", g1.DisplayData.转速)
        ' Coil 1 set, with no shutdown alarm, gives a warning run status.
        Assert.Equal(EnumRunStatus.警告报警, g1.DisplayData.RunStatus)
        Assert.Empty(g1.AlarmDic(EnumAlarmType.停机报警))
    End Sub

    <Fact>
    Public Sub TcpSetGoesOfflineWhenTheControllerStopsAndBackWhenItReturns()
        Dim d As ModbusDevice.Device = StartDevice("127.0.0.54", 1234)
        Dim g As HGM6510 = NewSet("127.0.0.54")
        ' This ComTask is kept outside TaskDic, so the test closes it in Finally itself.
        Dim task As New ComTask(EnumComType.TCPIP)
        task.GensList.Add(g)
        task.StartWork()
        Try
            Assert.True(WaitUntil(Function() g.ComStatus))
            d.Stop()
            Assert.True(WaitUntil(Function() Not g.ComStatus))
            ' A new device on the same address lets the task reconnect and the set come back
            ' online.
            StartDevice("127.0.0.54", 1234)
            Assert.True(WaitUntil(Function() g.ComStatus))
        Finally
            task.Close()
        End Try
        ' Closed while waiting on a controller that never answers, the task connects no more.
        Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Parse("127.0.0.55"), 502)
        silent.Start()
        task = New ComTask(EnumComType.TCPIP)
        task.GensList.Add(NewSet("127.0.0.55"))
        task.StartWork()
        Try
            ' Pending becomes true once the task tries to connect.
            Assert.True(WaitUntil(Function() silent.Pending))
            Using first As Net.Sockets.TcpClient = silent.AcceptTcpClient()
                Threading.Thread.Sleep(300)
                task.Close()
                ' The task is closed 300 ms after its first connection is accepted; 3.5 seconds
                ' later no new connection may be waiting.
                Threading.Thread.Sleep(3500)
                Assert.False(silent.Pending)
            End Using
        Finally
            silent.Stop()
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The keys are copied before the loop, and TaskDic is cleared only after every task is
        ' closed.
        For Each key As String In TaskDic.Keys.ToArray
            TaskDic(key).Close()
        Next
        TaskDic.Clear()
        GenList.Clear()
        For Each d As ModbusDevice.Device In devices
            d.Stop()
        Next
    End Sub
End Class
