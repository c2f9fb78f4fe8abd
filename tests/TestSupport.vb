<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test support: a fresh database from the program's own schema, and answers to the program's
''' message dialogs (FrmTip) so that a modal dialog does not stop a test.
''' </summary>
Public Module TestSupport
    Public Sub UseNewDatabase()
        SQLiteHelper.SetDBName(IO.Path.Combine(IO.Path.GetTempPath(), "gme6-test-" & Guid.NewGuid.ToString("N") & ".db"))
        SQLiteHelper.InitDB()
    End Sub

    ''' <summary>
    ''' Raises the control's Click as a mouse click would, for handlers the screens keep private.
    ''' </summary>
    Public Sub ClickOn(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs action while every FrmTip or FrmTip1 that opens is closed with result; returns the texts they showed.
    ''' </summary>
    Public Function AnswerDialogs(ByVal result As DialogResult, ByVal action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each tip As Form In Application.OpenForms.Cast(Of Form).ToArray
                                       If (TypeOf tip Is FrmTip OrElse TypeOf tip Is FrmTip1) AndAlso tip.Visible AndAlso tip.DialogResult = DialogResult.None Then
                                           shown.Add(If(TypeOf tip Is FrmTip, CType(tip, FrmTip).lblTip.Text, CType(tip, FrmTip1).lblTip.Text))
                                           tip.DialogResult = result
                                       End If
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return shown
    End Function
End Module
