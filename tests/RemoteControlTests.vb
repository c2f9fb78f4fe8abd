''' <summary>
''' Remote control from the more-info pages: a click on a page's button, as an engineer, answered 确定
''' in the 确定操作 dialog, queues the model's coil write for ComTask and logs it in toperlog.
''' </summary>
Public Class RemoteControlTests

    ''' <summary>
    ''' The id and model are set before Init; the id is the genid that LoggedItems reads back.
    ''' </summary>
    Private Shared Function NewSet(ByVal gn As Gen, ByVal modType As EnumModType, ByVal id As Integer) As Gen
        gn.GenInfo.Id = id
        gn.GenInfo.ModType = modType
        gn.Init()
        Return gn
    End Function

    ''' <summary>
    ''' Clicks btn as an engineer (user 5) and answers every dialog with answer; returns the dialog texts.
    ''' </summary>
    Private Shared Function Click(ByVal btn As Control, Optional ByVal answer As DialogResult = DialogResult.OK, Optional ByVal role As Enum_role = Enum_role.工程师) As List(Of String)
        ' Login state is set only for this click and reset in Finally, so a failing click does not
        ' leave a user logged in for later tests.
        User.loginOK = True
        User.id = 5
        User.role = role
        Try
            Return AnswerDialogs(answer, Sub() ClickOn(btn))
        Finally
            User.loginOK = False
        End Try
    End Function

    ''' <summary>
    ''' The single coil write (function 5, value FF00) queued under key 10.
    ''' </summary>
    Private Shared Sub AssertCoil(ByVal gn As Gen, ByVal coil As Integer)
        Assert.True(gn.CmdWriteFlag)
        ' For Modbus function 5, FF00 is the value that turns the coil on; here that value sits in
        ' DataLeng.
        Dim cmd As Gen._CmdData = gn.CmdWriteDataDic(10)
        Assert.Equal(CByte(5), cmd.FunNum)
        Assert.Equal(CULng(coil), cmd.StartAddr)
        Assert.Equal(CUShort(&HFF00), cmd.DataLeng)
        ' Clearing the flag means the next AssertCoil checks the write queued by the next click.
        gn.CmdWriteFlag = False
    End Sub

    Private Shared Function LoggedItems(ByVal genid As Integer) As String()
        ' Only user 5's rows are read, in insertion order, so the logged items follow the click
        ' order.
        Return SQLiteHelper.QueryParams("select item from toperlog where genid=? and userid=5 order by id", genid).Rows.Cast(Of Data.DataRow).Select(Function(r) CStr(r("item"))).ToArray
    End Function

    <Fact>
    Public Sub StopAndBreakerButtonsQueueTheModelsCoilsAndAreLogged()
        UseNewDatabase()
        Dim gn As Gen = NewSet(New HGM9510, EnumModType.HGM9510, 7)
        Using page As New UCMoreInfo_1
            page.LGen = gn
            ' The stop click shows only the confirmation dialog, whose text is returned.
            Assert.Equal({GetLangStr(LangStr.确定操作)}, Click(page.btnStop))
            AssertCoil(gn, 1)
            Click(page.btnClose)
            AssertCoil(gn, 5)
            Click(page.btnOpen)
            AssertCoil(gn, 6)
        End Using
        Assert.Equal({GetLangStr(LangStr.停机键), GetLangStr(LangStr.合闸键), GetLangStr(LangStr.分闸键)}, LoggedItems(7))
    End Sub

    <Fact>
    Public Sub ToggleKeysOfAnAmfSetSendTheGeneratorAndTheMainsKey()
        UseNewDatabase()
        Dim gn As Gen = NewSet(New HGM6100NC_CAN, EnumModType.HGM6120NC, 8)
        Using page As New UCMoreInfo_1
            page.LGen = gn
            ' For this model, btnOpen_2 sends the mains key and btnClose_2 the generator key,
            ' checked against the class's own Fun05 values.
            Click(page.btnOpen_2)
            AssertCoil(gn, HGM6100NC_CAN.Fun05.市电)
            Click(page.btnClose_2)
            AssertCoil(gn, HGM6100NC_CAN.Fun05.发电)
        End Using
        Assert.Equal({GetLangStr(LangStr.市电合分闸键), GetLangStr(LangStr.发电合分闸键)}, LoggedItems(8))
        ' An HGM8140 on the same page queues its own mains coil from HGM8140.Fun05.
        Dim g8140 As Gen = NewSet(New HGM8140, EnumModType.HGM8140, 11)
        Using page As New UCMoreInfo_1
            page.LGen = g8140
            Click(page.btnOpen_2)
            AssertCoil(g8140, HGM8140.Fun05.市电)
        End Using
    End Sub

    <Fact>
    Public Sub Hgm9560PageBusAndMainsKeysQueueTheBreakerCoils()
        UseNewDatabase()
        Dim gn As Gen = NewSet(New HGM9560, EnumModType.HGM9560, 9)
        Using page As New UCMoreInfo_2
            page.LGen = gn
            ' On UCMoreInfo_2 the close and open buttons queue coils 5 and 6 and are logged with
            ' the bus and mains key texts.
            Click(page.btnClose)
            AssertCoil(gn, 5)
            Click(page.btnOpen)
            AssertCoil(gn, 6)
        End Using
        Assert.Equal({GetLangStr(LangStr.母排合分闸键), GetLangStr(LangStr.市电合分闸键)}, LoggedItems(9))
    End Sub

    <Fact>
    Public Sub NothingIsSentWhenCancelledOrWithoutTheRole()
        UseNewDatabase()
        Dim gn As Gen = NewSet(New HGM9510, EnumModType.HGM9510, 10)
        Using page As New UCMoreInfo_1
            page.LGen = gn
            ' Cancelling the confirmation queues nothing, and an operator clicking start gets only
            ' the 没有权限 dialog.
            Click(page.btnStop, DialogResult.Cancel)
            Assert.Equal({GetLangStr(LangStr.没有权限)}, Click(page.btnStart, role:=Enum_role.操作员))
        End Using
        ' These three checks together show that neither the cancelled click nor the refused click
        ' queued a write or wrote a log row.
        Assert.False(gn.CmdWriteFlag)
        Assert.Empty(gn.CmdWriteDataDic)
        Assert.Empty(LoggedItems(10))
    End Sub
End Class
