''' <summary>
''' Starts the program's main form on a new database file and checks the first screen, button
''' navigation and a repeated schema set-up. It then checks that leaving design mode with unsaved
''' changes can be cancelled. The first test uses the default FrmMain instance, shows it and closes
''' it at the end. The second builds its own FrmMain and resets the shared ParaIFEdit flag in
''' Finally, so later tests start without unsaved changes.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartCreatesDatabaseShowsHomeAndSecondStartReusesIt()
        ' A unique file name per run means the start must create the database, which the next
        ' assertion checks.
        Dim db As String = IO.Path.Combine(IO.Path.GetTempPath(), "gme6-start-" & Guid.NewGuid.ToString("N") & ".db")
        SQLiteHelper.SetDBName(db)
        Dim main As FrmMain = GME6.My.MyProject.Forms.FrmMain
        main.Show()
        Application.DoEvents()
        Assert.True(IO.File.Exists(db))
        Assert.IsType(Of UCHome)(main.pnlMain.Controls(0))
        Assert.Equal(0, GenList.Count)
        Assert.True(main.btnHome.FSelected)
        Assert.True(main.tsmLogin.Enabled)
        Assert.False(main.tsmExit.Enabled)
        ' The first administrator comes with the schema.
        Assert.Equal(1, SQLiteHelper.QueryParams("select * from tuser where name=? and role=0", "admin").Rows.Count)

        ' Navigation swaps the screen.
        main.btnHistory.FSelected = False
        Assert.True(main.SetBtnSelected(main.btnHistory))
        main.AddUCtoPanel(New UCHistory)
        Assert.Equal(1, main.pnlMain.Controls.Count)
        Assert.IsType(Of UCHistory)(main.pnlMain.Controls(0))
        Assert.False(main.btnHome.FSelected)

        ' A second start finds the database and keeps what it holds.
        SQLiteHelper.ExecuteParams("insert into tuser (name, password, role) values (?, ?, ?)", "second", "x", 2)
        ' InitDB on an existing file keeps its rows: the admin plus the inserted user make two.
        SQLiteHelper.InitDB()
        Assert.Equal(2, SQLiteHelper.QueryParams("select * from tuser").Rows.Count)
        main.Close()
    End Sub

    <Fact>
    Public Sub LeavingDesignModeWithUnsavedChangesCanBeCancelled()
        UseNewDatabase()
        Dim main As New FrmMain
        ParaIFEdit = True
        Try
            Dim result As Boolean = True
            ' Cancelling the changed-parameters prompt makes SetBtnSelected return False and
            ' leaves ParaIFEdit set.
            Dim shown = AnswerDialogs(DialogResult.Cancel, Sub() result = main.SetBtnSelected(Nothing))
            Assert.False(result)
            Assert.Equal({GetLangStr(ModPara.LangStr.参数已修改)}, shown)
            Assert.True(ParaIFEdit)
        Finally
            ParaIFEdit = False
        End Try
    End Sub
End Class
