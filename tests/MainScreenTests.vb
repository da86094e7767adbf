Imports System.IO
Imports System.Reflection

''' <summary>
''' The main screen's own jobs, run on the program's FrmMain behind the key check.
''' </summary>
Public Class MainScreenTests

    ''' <summary>
    ''' The power-line combo must hold exactly 4 items, and the line combo must hold three line
    ''' names with a private per-line Boolean in _lineState, read by reflection.
    ''' </summary>
    <Fact>
    Public Sub Load_fills_both_combos_and_marks_lines_that_cannot_be_calculated()
        Dim frm As FrmMain = NewMain()
        OnUi(Sub()
                 Dim power = Find(Of ComboBox)(frm, "cmbDenryokusen")
                 Assert.Equal(4, power.Items.Count)
                 ' The item at index 1 is labelled [2], so the number shown in brackets is one
                 ' more than the index.
                 Assert.Equal("[2]：ACSR 160[mm²]", power.GetItemText(power.Items(1)))
                 Dim lines = Find(Of ComboBox)(frm, "cmbLineName")
                 Assert.Equal({"山田線", "川口支線", "北野線"}, lines.Items.Cast(Of Object).Select(Function(o) o.ToString()))
                 ' _lineState runs in the same order as the line combo. Index 2 (北野線) is False: it
                 ' is the line that Renzoku_refuses_a_line_that_starts_with_a_suspension_tower
                 ' picks and sees refused.
                 Dim state = CType(GetType(FrmMain).GetField("_lineState", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), Boolean())
                 Assert.Equal({True, True, False}, state)
             End Sub)
    End Sub

    <Fact>
    Public Sub A_missing_database_is_restored_from_backup()
        ' The folder is prepared here rather than inside NewMain because PowerLine.mdb has to be
        ' deleted before the form loads.
        Environment.CurrentDirectory = NewWorkDir()
        Dim db As String = Path.Combine(WorkDir, "C:", "PLCData", "PowerLine.mdb")
        File.Delete(db)
        ' Yes answers the message about the missing database. OK answers the one that follows it.
        Answer(DialogResult.Yes, DialogResult.OK)

        ' freshData False keeps this folder. A fresh one would copy the database back and nothing
        ' would need restoring.
        Dim frm As FrmMain = NewMain(False)

        Assert.True(File.Exists(db))
        ' Count - 2 picks the first of the two answered messages, the one that names the missing
        ' file.
        Assert.Contains("C:/PLCData/PowerLine.mdbが見つかりません。", Dialogs(Dialogs.Count - 2))
        ' All 4 items are present, so the combo was filled from the restored copy.
        OnUi(Sub() Assert.Equal(4, Find(Of ComboBox)(frm, "cmbDenryokusen").Items.Count))
    End Sub

    <Fact>
    Public Sub Mode_choice_asks_first_and_reselect_clears_everything()
        Dim frm As FrmMain = NewMain()
        ' Answering No to the mode question must leave no mode chosen and 計算 still disabled.
        Answer(DialogResult.No)
        OnUi(Sub() Find(Of RadioButton)(frm, "rdoTandoku").PerformClick())
        OnUi(Sub()
                 Assert.False(Find(Of RadioButton)(frm, "rdoTandoku").Checked)
                 Assert.False(Find(Of Button)(frm, "btnKeisan").Enabled)
             End Sub)

        ' Once a mode is chosen, the other mode's radio is locked. The span inputs, which are used
        ' only by 単独, are disabled under 連続.
        ChooseMode(frm, "rdoRenzoku")
        OnUi(Sub()
                 Assert.True(Find(Of Button)(frm, "btnKeisan").Enabled)
                 Assert.False(Find(Of RadioButton)(frm, "rdoTandoku").Enabled)
                 Assert.False(Find(Of TextBox)(frm, "txtMinkeikan").Enabled)
                 FillCommon(frm)
                 Find(Of ComboBox)(frm, "cmbLineName").SelectedIndex = 1
             End Sub)

        ' 再選択 asks first. Yes empties every input and the line combo, reopens the mode choice and
        ' disables 計算 again.
        Answer(DialogResult.Yes)
        OnUi(Sub() Find(Of Button)(frm, "btnReSelect").PerformClick())
        OnUi(Sub()
                 Assert.Equal("", Find(Of TextBox)(frm, "txtTmax").Text)
                 Assert.Equal("", Find(Of ComboBox)(frm, "cmbLineName").Text)
                 Assert.True(Find(Of RadioButton)(frm, "rdoTandoku").Enabled)
                 Assert.False(Find(Of RadioButton)(frm, "rdoRenzoku").Checked)
                 Assert.False(Find(Of Button)(frm, "btnKeisan").Enabled)
             End Sub)

        ' After 再選択 the first item of each combo can be picked again.
        ChooseMode(frm, "rdoRenzoku")
        ' The Text checks show that the chosen items actually appear, not only that the index was
        ' set.
        OnUi(Sub()
                 Find(Of ComboBox)(frm, "cmbLineName").SelectedIndex = 0
                 Find(Of ComboBox)(frm, "cmbDenryokusen").SelectedIndex = 0
                 Assert.Equal("山田線", Find(Of ComboBox)(frm, "cmbLineName").Text)
                 Assert.StartsWith("[1]：", Find(Of ComboBox)(frm, "cmbDenryokusen").Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Unit_switch_clears_force_inputs_and_relabels_or_goes_back_on_No()
        Dim frm As FrmMain = NewMain()
        ChooseMode(frm, "rdoTandoku")
        OnUi(Sub() FillCommon(frm))

        ' Two No answers, one for the radio and one for the menu item. Both paths must leave kgf
        ' input, CGS printing and the 2000 in Tmax untouched.
        Answer(DialogResult.No, DialogResult.No)
        OnUi(Sub() Find(Of RadioButton)(frm, "rdoKn").PerformClick())
        OnUi(Sub() frm.tsmTaniTrans.PerformClick())
        OnUi(Sub()
                 Assert.True(Find(Of RadioButton)(frm, "rdoKgf").Checked)
                 Assert.True(Find(Of RadioButton)(frm, "rdoPrintCGS").Checked)
                 Assert.Equal("2000", Find(Of TextBox)(frm, "txtTmax").Text)
             End Sub)

        ' With Yes, the print system follows the input system to SI. Only the force inputs are
        ' emptied, so the 15 ℃ temperature stays.
        Answer(DialogResult.Yes)
        OnUi(Sub() Find(Of RadioButton)(frm, "rdoKn").PerformClick())
        OnUi(Sub()
                 Assert.True(Find(Of RadioButton)(frm, "rdoKn").Checked)
                 Assert.True(Find(Of RadioButton)(frm, "rdoPrintSI").Checked)
                 Assert.Equal("", Find(Of TextBox)(frm, "txtTmax").Text)
                 Assert.Equal("", Find(Of TextBox)(frm, "txtKouonkiFuatsu").Text)
                 Assert.Equal("15", Find(Of TextBox)(frm, "txtKouonkiOndo").Text)
                 Assert.Equal("[kN]", Find(Of Label)(frm, "lblTmax").Text)
                 Assert.Equal("[kN/㎡]", Find(Of Label)(frm, "lblTeionFuuatsu").Text)
                 ' In kN the menu item offers the way back to kgf, and pressing it with Yes
                 ' restores the kgf labels.
                 Assert.Equal("CGS単位系 [ kgf ]に切替", frm.tsmTaniTrans.Text)
             End Sub)

        Answer(DialogResult.Yes)
        OnUi(Sub() frm.tsmTaniTrans.PerformClick())
        OnUi(Sub()
                 Assert.True(Find(Of RadioButton)(frm, "rdoKgf").Checked)
                 Assert.Equal("[kgf]", Find(Of Label)(frm, "lblTmax").Text)
             End Sub)
    End Sub

    ''' <summary>Enter shows the item's help, Leave checks its range and rounds down.</summary>
    <Fact>
    Public Sub Leaving_a_box_checks_its_range_and_rounds_down()
        ' Entering a box shows that item's help in rtxtMessage. Leaving it runs the range check.
        Dim frm As FrmMain = NewMain()
        ChooseMode(frm, "rdoTandoku")
        Dim tmax = Find(Of TextBox)(frm, "txtTmax")
        Dim other = Find(Of TextBox)(frm, "txtKouonkiOndo")
        OnUi(Sub() tmax.Focus())
        OnUi(Sub() Assert.Contains("<<最大使用張力>>", Find(Of RichTextBox)(frm, "rtxtMessage").Text))

        ' 9500 is over the 100～9000 allowed for 最大使用張力. Moving focus to another box triggers the
        ' check, which reports the item and its range and empties the box.
        OnUi(Sub() tmax.Text = "9500")
        Answer(DialogResult.OK)
        OnUi(Sub() other.Focus())
        Assert.Contains("最大使用張力", LastDialog())
        Assert.Contains("100～9000", LastDialog())
        OnUi(Sub() Assert.Equal("", tmax.Text))

        ' 1234.9 becomes 1234, not 1235: the fraction is cut off. Because the value is in range,
        ' no message opens, so this can run in one call.
        OnUi(Sub()
                 tmax.Focus()
                 tmax.Text = "1234.9"
                 other.Focus()
                 Assert.Equal("1234", tmax.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub A_bound_that_depends_on_an_empty_box_is_refused()
        ' The step's range is computed from the minimum and maximum temperatures. With both still
        ' empty, the step cannot be checked, so it is refused and cleared.
        Dim frm As FrmMain = NewMain()
        ChooseMode(frm, "rdoTandoku")
        Dim ondoStep = Find(Of TextBox)(frm, "txtSetOndoStep")
        OnUi(Sub()
                 ondoStep.Focus()
                 ondoStep.Text = "10"
             End Sub)
        Answer(DialogResult.OK)
        OnUi(Sub() Find(Of TextBox)(frm, "txtTmax").Focus())
        Assert.Contains("「最小設定温度」及び、「最大設定温度」", LastDialog())
        OnUi(Sub() Assert.Equal("", ondoStep.Text))

        ' With both bounds the step may run from (max - min) / 10 + 1 to max - min + 1.
        OnUi(Sub()
                 SetText(frm, "txtMinSetOndo", "0")
                 SetText(frm, "txtMaxSetOndo", "100")
                 ondoStep.Focus()
                 ondoStep.Text = "10"
             End Sub)
        ' With 0 and 100, the lower limit is 100 / 10 + 1 = 11. A step of 10 would give 0, 10, …,
        ' 100, which is 11 temperatures and one more than the ten that 計算 accepts.
        Answer(DialogResult.OK)
        OnUi(Sub() Find(Of TextBox)(frm, "txtTmax").Focus())
        Assert.Contains("11～101", LastDialog())
    End Sub

    <Fact>
    Public Sub Clear_all_and_cut_copy_paste_work_on_the_inputs()
        Dim frm As FrmMain = NewMain()
        ChooseMode(frm, "rdoTandoku")
        OnUi(Sub() FillCommon(frm))
        Dim tmax = Find(Of TextBox)(frm, "txtTmax")
        Dim ondo = Find(Of TextBox)(frm, "txtKouonkiOndo")
        ' Cut empties Tmax and leaves 2000 on the clipboard. Pasting over the selected 15 replaces
        ' it with 2000. The clipboard needs the harness's STA UI thread.
        OnUi(Sub()
                 tmax.Focus()
                 tmax.SelectAll()
                 frm.tsmStrCut.PerformClick()
                 Assert.Equal("", tmax.Text)
                 ondo.Focus()
                 ondo.SelectAll()
                 frm.tsmStrPaste.PerformClick()
                 Assert.Equal("2000", ondo.Text)
             End Sub)

        ' 全入力クリア asks first. Yes empties the text boxes and the power-line combo alike.
        Answer(DialogResult.Yes)
        OnUi(Sub() frm.tsmAllInputClear.PerformClick())
        OnUi(Sub()
                 Assert.Equal("", ondo.Text)
                 Assert.Equal("", Find(Of TextBox)(frm, "txtMinSetOndo").Text)
                 Assert.Equal("", Find(Of ComboBox)(frm, "cmbDenryokusen").Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Saved_settings_come_back_at_the_next_start()
        ' User settings are saved outside the work folder and outlive the form. Finally puts kgf
        ' and no auto-save back even when an assert fails, so later tests start from the defaults.
        Try
            SettingsComeBack()
        Finally
            Global.GasenJidoTyouryoku.My.MySettings.Default.tsmTaniTrans = False
            Global.GasenJidoTyouryoku.My.MySettings.Default.AutoSave = False
            Global.GasenJidoTyouryoku.My.MySettings.Default.Save()
        End Try
    End Sub

    ''' <summary>
    ''' The kN choice is saved explicitly and auto-save is switched on. The exit question is then
    ''' answered Yes so the form closes.
    ''' </summary>
    Private Sub SettingsComeBack()
        Dim frm As FrmMain = NewMain()
        ChooseMode(frm, "rdoTandoku")
        Answer(DialogResult.Yes)
        OnUi(Sub() Find(Of RadioButton)(frm, "rdoKn").PerformClick())
        OnUi(Sub()
                 frm.tsmSaveSetting.PerformClick()
                 frm.tsmAutoSaveSetting.Checked = True
             End Sub)
        Answer(DialogResult.Yes)
        OnUi(Sub() frm.Close())

        ' The next main screen must start in kN, with the kN label and auto-save still ticked.
        frm = NewMain()
        OnUi(Sub()
                 Assert.True(Find(Of RadioButton)(frm, "rdoKn").Checked)
                 Assert.Equal("[kN]", Find(Of Label)(frm, "lblTmax").Text)
                 Assert.True(frm.tsmAutoSaveSetting.Checked)
             End Sub)

        ' Auto-save on exit keeps the unit system in force at that moment.
        ChooseMode(frm, "rdoTandoku")
        ' Switching back to kgf is not saved by hand. With auto-save on, closing writes kgf over
        ' the kN saved earlier, and the next start shows kgf.
        Answer(DialogResult.Yes)
        OnUi(Sub() Find(Of RadioButton)(frm, "rdoKgf").PerformClick())
        Answer(DialogResult.Yes)
        OnUi(Sub() frm.Close())
        frm = NewMain()
        OnUi(Sub() Assert.True(Find(Of RadioButton)(frm, "rdoKgf").Checked))
    End Sub

    <Fact>
    Public Sub Exit_asks_first_and_No_keeps_the_program_open()
        ' Both the menu item and the button ask before closing. No must leave the form alive, and
        ' Yes must dispose it.
        Dim frm As FrmMain = NewMain()
        Answer(DialogResult.No)
        OnUi(Sub() frm.tsmExit.PerformClick())
        Assert.Contains("終了", LastDialog())
        OnUi(Sub() Assert.False(frm.IsDisposed))

        Answer(DialogResult.Yes)
        OnUi(Sub() Find(Of Button)(frm, "btnExit").PerformClick())
        OnUi(Sub() Assert.True(frm.IsDisposed))
    End Sub

    <Fact>
    Public Sub Unit_calculator_converts_both_ways_and_refuses_text()
        ' The calculator opens without blocking, because the same call goes on to find it among
        ' the open forms. Its first direction turns 1 into 1000 / 9.80665 = 101.9716 at four
        ' decimals.
        Dim frm As FrmMain = NewMain()
        ChooseMode(frm, "rdoTandoku")
        Dim calc As Form = Nothing
        OnUi(Sub()
                 frm.tsmTaniTransCalc.PerformClick()
                 calc = Application.OpenForms.OfType(Of FrmTaniCalc.FrmCalculator)().Single()
                 SetText(calc, "txtInput", "1")
                 Find(Of Button)(calc, "btnCalc").PerformClick()
                 Assert.Equal("101.9716", Find(Of TextBox)(calc, "txtResult").Text)
                 ' In the other direction, 1000 × 9.80665 / 1000 = 9.80665, which is shown as
                 ' 9.8067.
                 Find(Of RadioButton)(calc, "rdoKgfm2ToKnm2").Checked = True
                 SetText(calc, "txtInput", "1000")
                 Find(Of Button)(calc, "btnCalc").PerformClick()
                 Assert.Equal("9.8067", Find(Of TextBox)(calc, "txtResult").Text)
                 SetText(calc, "txtInput", "abc")
             End Sub)
        ' Non-numeric input gets a message that mentions 数値 and leaves the result empty.
        Answer(DialogResult.OK)
        OnUi(Sub() Find(Of Button)(calc, "btnCalc").PerformClick())
        Assert.Contains("数値", LastDialog())
        OnUi(Sub()
                 Assert.Equal("", Find(Of TextBox)(calc, "txtResult").Text)
                 calc.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub Version_dialog_shows_the_assembly_title_and_version()
        Dim frm As FrmMain = NewMain()
        Dim shown As String = Nothing
        ' The answer reads both labels before it closes the dialog, because afterwards the window
        ' is gone.
        Answer(New Func(Of Form, DialogResult)(Function(f)
                                                   shown = Find(Of Label)(f, "lblTitle").Text & "|" & Find(Of Label)(f, "lblVersion").Text
                                                   Return DialogResult.OK
                                               End Function))
        OnUi(Sub() frm.tsmVersion.PerformClick())
        Assert.Equal("架線弛度張力自動計算|バージョン 1.0.0.0", shown)
    End Sub

    ''' <summary>
    ''' TextBox_Cust refuses text its rule does not allow; 注釈 takes no key press that would take
    ''' it past 60 Shift_JIS bytes (30 full-width characters); Enter moves on to the next box.
    ''' </summary>
    <Fact>
    Public Sub Typing_rules_of_the_input_boxes()
        ' The span step is refused as soon as its text changes, without waiting for Leave. -5
        ' fails the input format, and the box is emptied.
        Dim frm As FrmMain = NewMain()
        ChooseMode(frm, "rdoTandoku")
        Dim spanStep = Find(Of TextBox)(frm, "txtKeikanStep")
        Answer(DialogResult.OK)
        OnUi(Sub() spanStep.Text = "-5")
        Assert.Contains("入力形式が間違っています。", LastDialog())
        OnUi(Sub() Assert.Equal("", spanStep.Text))

        ' OnKeyPress is called by reflection so the box's handler runs without real typing. A
        ' refused key comes back as ChrW(0).
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        OnUi(Sub()
                 Dim note = Find(Of TextBox)(frm, "TxtTyuusyaku")
                 ' 29 full-width characters are 58 bytes, and "a" makes 59, so it is allowed. 30
                 ' are 60, and "a" would make 61, so it is refused. 59 × "a" plus あ (2 bytes) is
                 ' 61, so it is refused.
                 note.Text = New String("あ"c, 29)
                 Dim e As New KeyPressEventArgs("a"c)
                 onKeyPress.Invoke(note, {e})
                 Assert.Equal("a"c, e.KeyChar)
                 note.Text = New String("あ"c, 30)
                 e = New KeyPressEventArgs("a"c)
                 onKeyPress.Invoke(note, {e})
                 Assert.Equal(ChrW(0), e.KeyChar)
                 note.Text = New String("a"c, 59)
                 e = New KeyPressEventArgs("あ"c)
                 onKeyPress.Invoke(note, {e})
                 Assert.Equal(ChrW(0), e.KeyChar)
             End Sub)

        ' Enter is sent to the form's OnKeyDown, not to the box. Focus must move from the minimum
        ' span to the maximum span box.
        OnUi(Sub()
                 Find(Of TextBox)(frm, "txtMinkeikan").Focus()
                 GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {New KeyEventArgs(Keys.Enter)})
                 Assert.Equal("txtMaxKeikan", frm.ActiveControl.Name)
             End Sub)
    End Sub

    ''' <summary>
    ''' MyApplication shows an unhandled error through MessageBoxError and goes on; a missing
    ''' protect-key library (gshsck) gets its own message and ends the program.
    ''' </summary>
    <Fact>
    Public Sub Unhandled_errors_are_shown_and_a_missing_key_library_ends_the_program()
        ' The private handler is found by reflection and called on a new MyApplication. Each case
        ' then checks both the message and the ExitApplication flag.
        Dim handler = GetType(Global.GasenJidoTyouryoku.My.MyApplication).GetMethod("MyApplication_UnhandledException", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim app As Object = Nothing
        Dim divide As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs = Nothing
        Dim missing As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs = Nothing
        Answer(DialogResult.OK)
        OnUi(Sub()
                 app = New Global.GasenJidoTyouryoku.My.MyApplication()
                 ' Division by zero is shown in Japanese, and ExitApplication stays False, so the
                 ' program goes on.
                 divide = New Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs(False, New DivideByZeroException())
                 handler.Invoke(app, {Nothing, divide})
             End Sub)
        Assert.Contains("0での除算が行われました。", LastDialog())
        Assert.False(divide.ExitApplication)

        Answer(DialogResult.OK)
        OnUi(Sub()
                 ' A FileNotFoundException naming gshsck.dll gets the EH001 message and sets
                 ' ExitApplication to True.
                 missing = New Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs(False, New FileNotFoundException("", "gshsck.dll"))
                 handler.Invoke(app, {Nothing, missing})
             End Sub)
        Assert.Contains("(EH001)", LastDialog())
        Assert.True(missing.ExitApplication)
    End Sub

End Class
