''' <summary>
''' Design mode through UCDesign and its UCGen tiles, on a fresh database. The modal dialogs the
''' program opens (FrmGenSet, and FrmTip through TestSupport) are answered by a WinForms timer,
''' which ticks inside their modal loop.
''' </summary>
Public Class DesignTests

    ''' <summary>
    ''' Each test starts from an empty database and an empty GenList, and clears ParaIFEdit so a
    ''' flag set by another test does not carry over.
    ''' </summary>
    Private Shared Sub UseNewDB()
        UseNewDatabase()
        GenList.Clear()
        ParaIFEdit = False
    End Sub

    ''' <summary>
    ''' The host is sized and shown so the design control is laid out with real handles before any
    ''' button is clicked.
    ''' </summary>
    Private Shared Function NewDesign(host As Form) As UCDesign
        Dim ucd As New UCDesign
        host.Size = New Drawing.Size(1200, 700)
        ucd.Dock = DockStyle.Fill
        host.Controls.Add(ucd)
        host.Show()
        Return ucd
    End Function

    ''' <summary>Runs answer on every visible FrmGenSet while the returned timer runs.</summary>
    Private Shared Function AnswerGenSet(answerForm As Action(Of FrmGenSet)) As Timer
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 ' The open forms are copied with ToArray because answering a
                                 ' dialog closes it and changes Application.OpenForms during the
                                 ' loop; the Visible check skips a form that exists but is not yet
                                 ' shown.
                                 For Each f As FrmGenSet In Application.OpenForms.OfType(Of FrmGenSet).ToArray
                                     If f.Visible Then answerForm(f)
                                 Next
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    ''' <summary>A click on the tile opens its settings; the dialog gets a name and a model.</summary>
    Private Shared Sub EditTile(tile As UCGen, name As String, model As EnumModType)
        ' Disposing the timer when the click returns stops it answering, so one edit's answers
        ' cannot reach the dialog opened for the next tile.
        Using tmr = AnswerGenSet(Sub(f)
                                              f.txtName.TextBox1.Text = name
                                              ' The enum's numeric value is used directly as the
                                              ' combo index, which relies on the list entries
                                              ' following the enum order.
                                              f.cboModType.ComboBox1.SelectedIndex = model
                                              f.btnOK.PerformClick()
                                          End Sub)
            ClickOn(tile.lblGenName)
        End Using
    End Sub

    <Fact>
    Public Sub Two_sets_added_edited_and_saved_are_loaded_in_order_with_their_model_class()
        UseNewDB()
        Using host As New Form
            Dim ucd = NewDesign(host)
            ucd.btnAdd.PerformClick()
            ucd.btnAdd.PerformClick()
            Dim tiles = ucd.flpMain.Controls.Cast(Of UCGen).ToList
            EditTile(tiles(0), "Set A", EnumModType.HGM8140)
            EditTile(tiles(1), "Set B", EnumModType.HGM6510)
            Assert.True(ParaIFEdit)
            Assert.Equal("Set A", tiles(0).lblGenName.Text)

            ' PDAndSaveUCGen returns 1 when the tiles pass its check and are saved, and 0 when
            ' saving is refused, as the COM-port test shows.
            Assert.Equal(1, ucd.PDAndSaveUCGen())

            Assert.Equal(2, GenList.Count)
            Assert.IsType(Of HGM8140)(GenList(0))
            Assert.Equal("Set A", GenList(0).GenInfo.Name)
            Assert.IsType(Of HGM6510)(GenList(1))
            Assert.Equal("Set B", GenList(1).GenInfo.Name)
            ' The tile holds the very object loaded into GenList, not a copy.
            Assert.Same(GenList(1), tiles(1).Gen)

            ucd.btnAdd.PerformClick()
            Assert.Equal(1, ucd.PDAndSaveUCGen())
            ' Ordering by id reads rows in insertion order; the tile added after the first save
            ' must get index 3, continuing after the saved ones.
            Dim indexes = SQLiteHelper.ExecuteQuery("select ""index"" from tgensets order by id").Rows.Cast(Of Data.DataRow).Select(Function(r) CLng(r(0)))
            Assert.Equal({1L, 2L, 3L}, indexes)
        End Using
    End Sub

    <Fact>
    Public Sub Save_is_refused_when_two_sets_share_a_COM_port_with_another_baud_rate()
        UseNewDB()
        Using host As New Form
            Dim ucd = NewDesign(host)
            ucd.btnAdd.PerformClick()
            ucd.btnAdd.PerformClick()
            ' Both tiles share COM9, and only the second gets baud 19200, so the shared port's
            ' settings disagree.
            For Each tile As UCGen In ucd.flpMain.Controls
                tile.EditGenInfo.ComType = EnumComType.COM
                tile.EditGenInfo.ComPort = "COM9"
            Next
            CType(ucd.flpMain.Controls(1), UCGen).EditGenInfo.Band = 19200

            ' Starting from -1 lets the assertion prove that PDAndSaveUCGen ran and returned 0.
            Dim result As Integer = -1
            Dim shown = AnswerDialogs(DialogResult.OK, Sub() result = ucd.PDAndSaveUCGen())

            Assert.Equal(0, result)
            Assert.Single(shown)
            Assert.StartsWith(GetLangStr(ModPara.LangStr.相同的COM口波特率和停止位必须一致), shown(0))
            Assert.Empty(GenList)
            Assert.Equal(0, SQLiteHelper.ExecuteQuery("select * from tgensets").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Deleting_a_saved_tile_removes_its_row()
        UseNewDB()
        Using host As New Form
            Dim ucd = NewDesign(host)
            ucd.btnAdd.PerformClick()
            ucd.btnAdd.PerformClick()
            ' Saving first gives both tiles database ids, so the delete has a row to remove and
            ' the kept id can be compared.
            Assert.Equal(1, ucd.PDAndSaveUCGen())
            Dim tile = CType(ucd.flpMain.Controls(0), UCGen)
            Dim keptId = CType(ucd.flpMain.Controls(1), UCGen).EditGenInfo.Id

            ' Two dialogs are answered OK in turn: the delete confirmation, then the success
            ' notice.
            Dim shown = AnswerDialogs(DialogResult.OK, Sub() ClickOn(tile.picDel))

            Assert.Equal({GetLangStr(ModPara.LangStr.确定删除), GetLangStr(ModPara.LangStr.删除成功)}, shown)
            Assert.Equal(1, ucd.flpMain.Controls.Count)
            Dim rows = SQLiteHelper.ExecuteQuery("select id from tgensets").Rows
            Assert.Equal(1, rows.Count)
            Assert.Equal(CLng(keptId), CLng(rows(0)("id")))
            Assert.Single(GenList)
        End Using
    End Sub
End Class
