''' <summary>
''' Remote control from the more-info pages. DoCmd is the part of the buttons' click handler after
''' the role check and the 确定操作 question, which are modal.
''' </summary>
Public Class RemoteControlTests

    Private Shared Sub UseNewDB()
        SQLiteHelper.SetDBName(IO.Path.Combine(IO.Path.GetTempPath(), "gme6_rc_" & Guid.NewGuid.ToString("N") & ".db"))
        SQLiteHelper.InitDB()
    End Sub

    Private Shared Function NewSet(ByVal gn As Gen, ByVal modType As EnumModType, ByVal id As Integer) As Gen
        gn.GenInfo.Id = id
        gn.GenInfo.ModType = modType
        gn.Init()
        Return gn
    End Function

    ''' <summary>
    ''' The single coil write (function 5, value FF00) queued under key 10.
    ''' </summary>
    Private Shared Sub AssertCoil(ByVal gn As Gen, ByVal coil As Integer)
        Assert.True(gn.CmdWriteFlag)
        Dim cmd As Gen._CmdData = gn.CmdWriteDataDic(10)
        Assert.Equal(CByte(5), cmd.FunNum)
        Assert.Equal(CULng(coil), cmd.StartAddr)
        Assert.Equal(CUShort(&HFF00), cmd.DataLeng)
    End Sub

    Private Shared Function LoggedItems(ByVal genid As Integer) As String()
        Dim dt As Data.DataTable = SQLiteHelper.ExecuteQuery("select item from toperlog where genid=" & genid & " order by id")
        Return dt.Rows.Cast(Of Data.DataRow).Select(Function(r) CStr(r("item"))).ToArray
    End Function

    <Fact>
    Public Sub StopAndBreakerButtonsQueueTheModelsCoilsAndAreLogged()
        UseNewDB()
        Dim gn As Gen = NewSet(New HGM6510, EnumModType.HGM6510, 7)
        Using page As New UCMoreInfo_1
            page.LGen = gn
            page.DoCmd(page.btnStop)
            AssertCoil(gn, 1)
            page.DoCmd(page.btnClose)
            AssertCoil(gn, 5)
            page.DoCmd(page.btnOpen)
            AssertCoil(gn, 6)
        End Using
        Assert.Equal({GetLangStr(LangStr.停机键), GetLangStr(LangStr.合闸键), GetLangStr(LangStr.分闸键)}, LoggedItems(7))
    End Sub

    <Fact>
    Public Sub ToggleKeysOfAnAmfSetSendTheGeneratorAndTheMainsKey()
        UseNewDB()
        Dim gn As Gen = NewSet(New HGM6100NC_CAN, EnumModType.HGM6120NC, 8)
        Using page As New UCMoreInfo_1
            page.LGen = gn
            page.DoCmd(page.btnOpen_2)
            AssertCoil(gn, HGM6100NC_CAN.Fun05.市电)
            page.DoCmd(page.btnClose_2)
            AssertCoil(gn, HGM6100NC_CAN.Fun05.发电)
        End Using
        Assert.Equal({GetLangStr(LangStr.市电合分闸键), GetLangStr(LangStr.发电合分闸键)}, LoggedItems(8))
    End Sub
End Class
