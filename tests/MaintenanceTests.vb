''' <summary>
''' The two data maintenance screens, opened from the main screen's Tools menu as a user would.
''' </summary>
Public Class MaintenanceTests

    ''' <summary>
    ''' Adds a sixth-type conductor row through the conductor maintenance screen, then checks that
    ''' it appears in the main screen's conductor list and goes through a single-span calculation.
    ''' </summary>
    <Fact>
    Public Sub A_conductor_added_there_can_be_chosen_and_calculated()
        Dim frm As FrmMain = NewMain()
        ' The function is given the maintenance form that the menu click below opens, works it as
        ' a user would, and returns the form's result.
        Answer(New Func(Of Form, DialogResult)(Function(f)
                                                   Dim dt = Grid(f, "dgvPowerLine")
                                                   Dim r = dt.NewRow
                                                   r("種別") = "TACSR" : r("サイズ") = "160" : r("弾性係数_SI") = "78450"
                                                   r("弾性係数_CGS") = "8000" : r("線膨張係数") = "0.0000189" : r("合計断面積") = "196.5"
                                                   r("直径") = "18.2" : r("重量") = "0.735" : r("張力_SI") = "61.1" : r("張力_CGS") = "6230"
                                                   dt.Rows.Add(r)
                                                   Save(f)
                                                   Return f.DialogResult
                                               End Function))
        OnUi(Sub() frm.tsmDenryokusenMente.PerformClick())
        ' The new row is the fifth item (index 4, shown as "[5]"), after the four conductors
        ' already stored.
        OnUi(Sub() Assert.Equal("[5]：TACSR 160[mm²]", Find(Of ComboBox)(frm, "cmbDenryokusen").GetItemText(Find(Of ComboBox)(frm, "cmbDenryokusen").Items(4))))

        ChooseMode(frm, "rdoTandoku")
        OnUi(Sub()
                 FillCommon(frm)
                 Find(Of ComboBox)(frm, "cmbDenryokusen").SelectedIndex = 4
                 ' A minimum of 100, a maximum of 300 and a step of 100 give spans 100, 200 and
                 ' 300 m, so a block for S = 200 is printed.
                 SetText(frm, "txtMinkeikan", "100")
                 SetText(frm, "txtMaxKeikan", "300")
                 SetText(frm, "txtKeikanStep", "100")
             End Sub)
        Dim items = Calculate(frm)
        Assert.Equal("TACSR", Printed(items, "DenryokuSyubetsu"))
        ' The same figures as ACSR 160, so the same tension at S = 200 m and 10 ℃.
        Assert.Equal("910.1", After(items, "S = 200", "ty3"))
    End Sub

    <Fact>
    Public Sub A_conductor_value_that_is_not_a_number_is_refused_and_nothing_is_written()
        Dim frm As FrmMain = NewMain()
        Answer(New Func(Of Form, DialogResult)(Function(f)
                                                   ' The first grid row appears as "1行目" in the
                                                   ' message, so row index 0 is counted from 1.
                                                   Grid(f, "dgvPowerLine").Rows(0)("直径") = "abc"
                                                   ' Deleting a row means a save that went through
                                                   ' would leave 3 conductors, so the count of 4
                                                   ' asserted below shows that nothing was written.
                                                   Grid(f, "dgvPowerLine").Rows(1).Delete()
                                                   ' Queued before Save so that the refusal message box
                                                   ' is answered with OK.
                                                   Answer(DialogResult.OK)
                                                   Save(f)
                                                   ' Closed by its button here, since the refused save
                                                   ' leaves the form open.
                                                   Find(Of Button)(f, "btnClose").PerformClick()
                                                   Return f.DialogResult
                                               End Function))
        OnUi(Sub() frm.tsmDenryokusenMente.PerformClick())

        Assert.Contains("1行目の「直径」が数値ではありません。", LastDialog())
        Assert.Equal(4, ClsDB.GetPowerLineDt().Rows.Count)
    End Sub

    ''' <summary>
    ''' 川口支線 No.1～No.3, spans 250 and 280 m: the second span changed to 350 m shows on the
    ''' continuous sheet.
    ''' </summary>
    <Fact>
    Public Sub A_tower_span_changed_there_changes_the_continuous_sheet()
        Dim frm As FrmMain = NewMain()
        Answer(New Func(Of Form, DialogResult)(Function(f)
                                                   Dim lines = Find(Of DataGridView)(f, "dgvLine")
                                                   ' Making the second line (川口支線) current makes the
                                                   ' tower grid show its towers.
                                                   lines.CurrentCell = lines.Rows(1).Cells(0)
                                                   ' Tower row index 2 holds the span from No.2 to
                                                   ' No.3, the 280 m span.
                                                   Grid(f, "dgvTower").Rows(2)("S(ｍ)") = "350"
                                                   Save(f)
                                                   Return f.DialogResult
                                               End Function))
        OnUi(Sub() frm.tsmKinsenMente.PerformClick())

        ChooseMode(frm, "rdoRenzoku")
        OnUi(Sub()
                 FillCommon(frm)
                 ' Index 1 chooses 川口支線, the same line that was changed in maintenance.
                 Find(Of ComboBox)(frm, "cmbLineName").SelectedIndex = 1
             End Sub)
        Dim items = Calculate(frm)
        Assert.Equal("川口支線", Printed(items, "LineName"))
        Assert.Equal("S = 350.0 [m]", After(items, "No.2～No.3", "Keikan_S"))
    End Sub

    ''' <summary>
    ''' An empty line name, a span that is not a number and the empty span of an inserted tower
    ''' are each refused with a message naming the row; nothing is written.
    ''' </summary>
    <Fact>
    Public Sub An_empty_line_name_or_a_bad_span_is_refused_and_nothing_is_written()
        Dim frm As FrmMain = NewMain()
        ' The dialog count is taken first, so the assertions below only look at messages raised
        ' after this point.
        Dim n As Integer = Dialogs.Count
        Answer(New Func(Of Form, DialogResult)(Function(f)
                                                   Dim lines = Find(Of DataGridView)(f, "dgvLine")
                                                   Dim towers = Find(Of DataGridView)(f, "dgvTower")
                                                   ' Three OKs are queued, one for each of the three
                                                   ' refused saves that follow.
                                                   Answer(DialogResult.OK, DialogResult.OK, DialogResult.OK)
                                                   Grid(f, "dgvLine").Rows(0)("LineName") = ""
                                                   Save(f)
                                                   ' The name is put back so that the next save is
                                                   ' refused only because of the span.
                                                   Grid(f, "dgvLine").Rows(0)("LineName") = "山田線"
                                                   lines.CurrentCell = lines.Rows(1).Cells(0)
                                                   Grid(f, "dgvTower").Rows(2)("S(ｍ)") = "abc"
                                                   Save(f)
                                                   ' The span is restored, so the third refusal comes
                                                   ' only from the inserted tower.
                                                   Grid(f, "dgvTower").Rows(2)("S(ｍ)") = "280"
                                                   ' Inserting at row index 2 puts a tower with an
                                                   ' empty span into the third row, as the message
                                                   ' below reports.
                                                   towers.CurrentCell = towers.Rows(2).Cells(1)
                                                   Find(Of Button)(f, "btnTowerInsert").PerformClick()
                                                   Save(f)
                                                   Find(Of Button)(f, "btnClose").PerformClick()
                                                   Return f.DialogResult
                                               End Function))
        OnUi(Sub() frm.tsmKinsenMente.PerformClick())

        Assert.Contains("1行目の線路名が入力されていません。", Dialogs(n + 1))
        Assert.Contains("川口支線の3行目の「S(ｍ)」が数値ではありません。", Dialogs(n + 2))
        Assert.Contains("川口支線の3行目の「S(ｍ)」が入力されていません。", Dialogs(n + 3))
        ' The first line still has its old name, so the emptied name was not written.
        Assert.Equal("山田線", ClsDB.GetKinsenMasterDt().Rows(0)("LineName"))
        ' Line "002" still has its three towers, No.1 to No.3, because the inserted tower was not
        ' saved.
        Assert.Equal(3, ClsDB.GetKinsenDt("002").Rows.Count)
    End Sub

    ''' <summary>
    ''' 川口支線, the middle one of three lines, deleted: the tower grid shows the towers of the
    ''' line now current, and 保存 leaves two lines.
    ''' </summary>
    <Fact>
    Public Sub A_middle_line_deleted_goes_and_the_towers_follow_the_current_line()
        Dim frm As FrmMain = NewMain()
        ' The values are captured inside the dialog function and asserted only after the form has
        ' closed.
        Dim code As String = Nothing, shown As Integer, err As Exception = Nothing
        Answer(New Func(Of Form, DialogResult)(Function(f)
                                                   Dim lines = Find(Of DataGridView)(f, "dgvLine")
                                                   lines.CurrentCell = lines.Rows(1).Cells(0)
                                                   ' Caught, so that an error fails the test instead of leaving the window open.
                                                   Try
                                                       Find(Of Button)(f, "btnLineDelete").PerformClick()
                                                   Catch ex As Exception
                                                       err = ex
                                                       Return DialogResult.Cancel
                                                   End Try
                                                   ' After the delete, this reads the control code of
                                                   ' whichever line the grid made current.
                                                   code = CType(lines.CurrentRow.DataBoundItem, DataRowView)("ControlCode").ToString
                                                   shown = Grid(f, "dgvTower").Rows.Count
                                                   Save(f)
                                                   Return f.DialogResult
                                               End Function))
        OnUi(Sub() frm.tsmKinsenMente.PerformClick())

        Assert.Null(err)
        ' The current line must not be the deleted one, which has code "002".
        Assert.NotEqual("002", code)
        ' The tower grid must show exactly the stored towers of the new current line, not those of
        ' the deleted line.
        Assert.Equal(ClsDB.GetKinsenDt(code).Rows.Count, shown)
        ' Three lines minus the deleted one leaves two once 保存 has written the change.
        Assert.Equal(2, ClsDB.GetKinsenMasterDt().Rows.Count)
    End Sub

End Class
