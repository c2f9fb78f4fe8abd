''' <summary>
''' Drives the communication settings screen, UCComSet, on a fresh database that holds two HGM6510
''' sets. It checks that a TCP/IP address saved for one set reaches tgensets, TaskDic and the loaded
''' set. It checks that giving the second set the same address is refused with one message naming
''' both sets and leaves that set's stored type unchanged. It checks that moving both sets back to
''' port index 0 leaves TaskDic empty. Each save runs inside AnswerDialogs so the modal tips are
''' closed.
''' </summary>
Public Class ComSetTests
    Private Shared Function ShowComSet() As UCComSet
        Dim frm As New Form With {.Width = 1200, .Height = 700}
        Dim uc As New UCComSet
        frm.Controls.Add(uc)
        frm.Show()
        ' Lets the new form handle its pending messages before the test reads the control's panel.
        Application.DoEvents()
        Return uc
    End Function

    Private Shared Sub AddSet(ByVal name As String, ByVal index As Integer)
        ' The column name index is quoted because INDEX is an SQL keyword.
        SQLiteHelper.ExecuteParams("insert into tgensets ('index', Modtype, Name, ComType, ComPort) values (?, ?, ?, 0, '')", index, CInt(EnumModType.HGM6510), name)
    End Sub

    <Fact>
    Public Sub SavedIpReachesDatabaseAndPollingAndConflictSavesNothing()
        UseNewDatabase()
        AddSet("G1", 1)
        AddSet("G2", 2)
        LoadGenList()
        Dim uc As UCComSet = ShowComSet()
        Dim sets() As FComSet = uc.FlowLayoutPanel1.Controls.OfType(Of FComSet).ToArray
        Assert.Equal(2, sets.Length)
        ' Index 1 of the port list is what makes the set TCP/IP, as the ComType assertion below
        ' confirms.
        sets(0).cboPort.SelectedIndex = 1
        sets(0).IpAddr1.IpAddress = "127.0.0.9"
        Dim shown = AnswerDialogs(DialogResult.OK, Sub() uc.btnSave.PerformClick())
        Assert.Equal({GetLangStr(ModPara.LangStr.保存成功)}, shown)
        Dim row As DataRow = SQLiteHelper.QueryParams("select * from tgensets where Name=?", "G1").Rows(0)
        Assert.Equal("127.0.0.9", row("IP"))
        Assert.Equal(CLng(EnumComType.TCPIP), CLng(row("ComType")))
        Assert.True(TaskDic.ContainsKey("127.0.0.9"))
        Assert.Equal("127.0.0.9", GenList(0).GenInfo.IP)

        uc = ShowComSet()
        sets = uc.FlowLayoutPanel1.Controls.OfType(Of FComSet).ToArray
        Assert.Equal(1, sets(0).cboPort.SelectedIndex)
        sets(1).cboPort.SelectedIndex = 1
        sets(1).IpAddr1.IpAddress = "127.0.0.9"
        shown = AnswerDialogs(DialogResult.OK, Sub() uc.btnSave.PerformClick())
        Assert.Single(shown)
        Assert.Contains("<G1>", shown(0))
        Assert.Contains("<G2>", shown(0))
        Assert.Equal(CLng(EnumComType.未使用), CLng(SQLiteHelper.QueryParams("select ComType from tgensets where Name=?", "G2").Rows(0)(0)))

        sets(0).cboPort.SelectedIndex = 0
        sets(1).cboPort.SelectedIndex = 0
        AnswerDialogs(DialogResult.OK, Sub() uc.btnSave.PerformClick())
        Assert.Empty(TaskDic)
    End Sub
End Class
