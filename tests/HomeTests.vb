' The home job against the controller stand-in: one parallel set (HGM9510) and one set with mains (HGM9420N/LT).
Public Class HomeTests
    Implements IDisposable

    ''' <summary>
    ''' Every started device is kept so Dispose can stop it.
    ''' </summary>
    Private ReadOnly devices As New List(Of ModbusDevice.Device)

    Private Sub AddSet(ByVal name As String, ByVal model As EnumModType, ByVal ip As String, ByVal sample As String)
        ' The reply file is looked up four folders above the test binaries; backslashes become the
        ' platform separator so the path also resolves outside Windows.
        Dim d As New ModbusDevice.Device(ip, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..\..\..\..\stubs\ModbusDevice\" & sample).Replace("\", IO.Path.DirectorySeparatorChar))
        d.Start()
        devices.Add(d)
        ' The index follows the AddSet order, so P1 is 1 and M1 is 2, and GenList(0) is P1 after
        ' LoadGenList.
        SQLiteHelper.ExecuteParams("insert into tgensets ('index', Modtype, Name, ComType, ComPort, IP, ModAddr) values (?, ?, ?, 1, 'TCP/IP', ?, 1)", devices.Count, CInt(model), name, ip)
    End Sub

    <Fact>
    Public Sub TilesCarryPolledValuesBusTotalAndAlarmTicker()
        UseNewDatabase()
        AddSet("P1", EnumModType.HGM9510, "127.0.0.61", "sample-hgm9510.txt")
        AddSet("M1", EnumModType.HGM9420N_LT, "127.0.0.62", "sample-hgm9420n.txt")
        LoadGenList()
        Dim deadline As Date = Now.AddSeconds(10)
        ' Waits up to 10 seconds until every set is online and holds at least one alarm in some
        ' list, so the tiles have data to show.
        While Not GenList.All(Function(g) g.ComStatus AndAlso g.AlarmDic.Values.Any(Function(l) l.Count > 0)) AndAlso Now < deadline
            Threading.Thread.Sleep(50)
        End While
        Dim p1 As Gen = GenList(0)
        Using frm As New Form With {.Width = 1400, .Height = 800}
            Dim home As New UCHome With {.Dock = DockStyle.Fill}
            frm.Controls.Add(home)
            frm.Show()
            Dim until As Date = Now.AddSeconds(1)
            ' One second of message handling lets the home screen refresh its tiles and labels
            ' before they are read.
            While Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            Dim tiles() As UCGen = home.flpMain.Controls.OfType(Of UCGen).ToArray
            Assert.Equal(2, tiles.Length)
            Assert.Equal("400V", tiles(0).lblVolt.Text)
            Assert.Equal("400V", tiles(1).lblVolt.Text)
            Assert.Equal(GenList(1).DisplayData.IA, tiles(1).lblCur.Text)
            Assert.NotEqual("---", tiles(1).lblCur.Text)
            ' Only the parallel set's multi-set total counts; the set with mains is left out.
            Assert.Equal("500kW", home.lblBuskW.Text)
            Dim alarm As String = p1.AlarmDic(EnumAlarmType.警告)(0)
            ' P1's first warning must appear on one of the two ticker labels, prefixed with the
            ' set's name.
            Assert.Contains({home.lblAlarm1.Text, home.lblAlarm2.Text}, Function(t) t.Contains("P1 - " & alarm))
            ' A new alarm set the sound flag; the blinking picture mutes it.
            SysPara.alarm = EnumYesOrNo.是
            Assert.True(AlarmPlayFlag)
            ClickOn(home.PictureBox1)
            Assert.False(AlarmPlayFlag)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        GenList.Clear()
        ' The polling is started again with an empty GenList, before the devices are stopped.
        StartTask()
        For Each d As ModbusDevice.Device In devices
            d.Stop()
        Next
    End Sub
End Class
