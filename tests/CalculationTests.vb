Imports System.IO

''' <summary>
''' The two calculations from the main screen to their sheets. The expected tensions and sags
''' were worked out apart from the program, from the state equation it implements:
''' x³ + K3·x² = M3 with K3 = -(F1 - (Q·δ)²·S²·E / (24·F1²) - α·(t - θ)·E) and
''' M3 = (QK·δ)²·S²·E / 24, δ = weight / area, F1 = Tmax / area; Q and θ are the low season's
''' (QL, -5 ℃) for spans up to the critical span Sc and the high season's (QH, 15 ℃) beyond it;
''' tension T = x·area, sag D = δ·QK·S² / (8·x). For ACSR 160 (196.5 mm², 18.2 mm, 0.735 kg/m,
''' E 8000 kgf/mm², α 18.9e-6) with Tmax 2000 kgf, 100 / 50 kgf/㎡ wind and 6 mm ice this gives
''' QH 2.6705, QL 2.5787, Sc 373.4 m, and at S = 200 m from -10 to 40 ℃:
''' T 1058.59, 978.06, 910.11, 852.37, 802.87, 760.06 kgf and D 3.4716, 3.7575, 4.0380, 4.3115,
''' 4.5773, 4.8351 m. In SI (weight x g, E 78450 N/mm², Tmax and wind x g) the same span gives
''' T 10381.37, 9591.56, 8925.25, 8358.97, 7873.56, 7453.75 N.
''' </summary>
Public Class CalculationTests

    Private Shared Function Tandoku() As FrmMain
        Dim frm As FrmMain = NewMain()
        ChooseMode(frm, "rdoTandoku")
        OnUi(Sub()
                 FillCommon(frm)
                 SetText(frm, "txtMinkeikan", "100")
                 SetText(frm, "txtMaxKeikan", "300")
                 SetText(frm, "txtKeikanStep", "100")
             End Sub)
        Return frm
    End Function

    <Fact>
    Public Sub Tandoku_CGS_sheet_shows_the_state_equation_results()
        Dim frm As FrmMain = Tandoku()
        Dim items = Calculate(frm)

        Assert.NotNull(items)
        Assert.Equal("ACSR", Printed(items, "DenryokuSyubetsu"))
        Assert.Equal("160", Printed(items, "DenryokuSize"))
        Assert.Equal("2000", Printed(items, "Tmax"))
        Assert.Equal("2.6705", Printed(items, "KouonkiQh"))
        Assert.Equal("2.5787", Printed(items, "TeionkiQl"))
        Assert.Equal("373.4", Printed(items, "RinkaiSC"))
        Assert.Equal("試験計算", Printed(items, "Tyuusyaku"))
        Dim temps = {"-10", "0", "+10", "+20", "+30", "+40"}
        Dim tension = {"1058.6", "978.1", "910.1", "852.4", "802.9", "760.1"}
        Dim sag = {"3.47", "3.76", "4.04", "4.31", "4.58", "4.84"}
        For n As Integer = 1 To 6
            Assert.Equal(temps(n - 1), After(items, "S = 200", "t" & n))
            Assert.Equal(tension(n - 1), After(items, "S = 200", "ty" & n))
            Assert.Equal(sag(n - 1), After(items, "S = 200", "d" & n))
        Next
        Assert.Equal("", After(items, "S = 200", "ty7"))

        ' Equal wind pressures and no ice give QL = QH: the low season governs every span.
        OnUi(Sub()
                 SetText(frm, "txtTeionkiFuatsu", "100")
                 SetText(frm, "txtSekkeiSurito", "0")
             End Sub)
        items = Calculate(frm)
        Assert.NotNull(items)
        Assert.Equal("0.0", Printed(items, "RinkaiSC"))
    End Sub

    <Fact>
    Public Sub Tandoku_SI_print_converts_to_kN()
        Dim frm As FrmMain = Tandoku()
        OnUi(Sub() Find(Of RadioButton)(frm, "rdoPrintSI").Checked = True)

        Dim items = Calculate(frm)

        Assert.NotNull(items)
        Dim tension = {"10.381", "9.592", "8.925", "8.359", "7.874", "7.454"}
        For n As Integer = 1 To 6
            Assert.Equal(tension(n - 1), After(items, "S = 200", "ty" & n))
        Next
        Assert.Equal("4.04", After(items, "S = 200", "d3"))
        Assert.Equal("19.61", Printed(items, "Tmax"))

        ' Input in kN, with equal wind pressures and no ice (QL = QH).
        Answer(DialogResult.Yes)
        OnUi(Sub() Find(Of RadioButton)(frm, "rdoKn").PerformClick())
        OnUi(Sub()
                 SetText(frm, "txtTmax", "19.61")
                 SetText(frm, "txtKouonkiFuatsu", "0.98")
                 SetText(frm, "txtTeionkiFuatsu", "0.98")
                 SetText(frm, "txtSekkeiSurito", "0")
             End Sub)
        items = Calculate(frm)
        Assert.NotNull(items)
        Assert.Equal("0.0", Printed(items, "RinkaiSC"))
    End Sub

    <Fact>
    Public Sub Tandoku_refuses_empty_fields_and_more_than_ten_temperatures()
        Dim frm As FrmMain = Tandoku()
        OnUi(Sub() SetText(frm, "txtTmax", ""))
        Assert.Null(Calculate(frm, DialogResult.OK))
        Assert.Contains("【最大使用張力】が未入力です。", LastDialog())

        OnUi(Sub()
                 SetText(frm, "txtTmax", "2000")
                 SetText(frm, "txtMinSetOndo", "-10")
                 SetText(frm, "txtMaxSetOndo", "40")
                 SetText(frm, "txtSetOndoStep", "5")
             End Sub)
        ' -10 to 40 by 5: 11 temperatures.
        Assert.Null(Calculate(frm, DialogResult.OK))
        Assert.Contains("計算温度が10段階を超えています。", LastDialog())

        ' A step of 0 not yet checked by leaving its box.
        OnUi(Sub() SetText(frm, "txtSetOndoStep", "0"))
        Assert.Null(Calculate(frm, DialogResult.OK))
        Assert.Contains("入力項目の値が正しくありません", LastDialog())
    End Sub

    <Fact>
    Public Sub Inputs_are_saved_after_a_calculation_and_read_back()
        Dim frm As FrmMain = Tandoku()
        Dim saved As String = Path.Combine(Application.StartupPath, "tandoku.dat")
        File.Delete(saved)
        Assert.NotNull(Calculate(frm))
        Assert.True(File.Exists(saved))

        frm = NewMain()
        ChooseMode(frm, "rdoTandoku")
        Answer(DialogResult.Yes)
        OnUi(Sub() Find(Of Button)(frm, "btnPreDataImport").PerformClick())
        OnUi(Sub()
                 Assert.Equal("300", Find(Of TextBox)(frm, "txtMaxKeikan").Text)
                 Assert.Equal("10", Find(Of TextBox)(frm, "txtSetOndoStep").Text)
                 Assert.Equal("2000", Find(Of TextBox)(frm, "txtTmax").Text)
                 Assert.Equal("試験計算", Find(Of TextBox)(frm, "TxtTyuusyaku").Text)
             End Sub)

        File.Delete(saved)
        Answer(DialogResult.Yes, DialogResult.OK)
        OnUi(Sub() Find(Of Button)(frm, "btnPreDataImport").PerformClick())
        Assert.Contains("保存ファイルが存在しません。", LastDialog())
    End Sub

    ''' <summary>
    ''' 山田線: strain towers No.1, No.6 and No.12, so two tension sections with ruling spans
    ''' sqrt(Σs³/Σs) = 304.8 m (spans 320, 285, 300, 340, 260) and 302.3 m (310, 295, 330, 275,
    ''' 305, 290). At 10 ℃ the first section's stress gives T 832.52 kgf, and span No.1～No.2
    ''' (320 m, H 5.0 m) D 11.30 m and length 320·(1 + 8/3·(D/S)²) + H²/(2·S) = 321.10 m; the
    ''' second section gives T 833.47 kgf, and span No.7～No.8 (295 m, H -2.0 m) D 9.59 m, L 295.84 m.
    ''' No.12 made a suspension tower leaves the second section and its ruling span as they are,
    ''' with input in kgf and in kN.
    ''' </summary>
    <Fact>
    Public Sub Renzoku_sheet_shows_towers_and_each_span()
        Dim frm As FrmMain = NewMain()
        ChooseMode(frm, "rdoRenzoku")
        OnUi(Sub()
                 FillCommon(frm)
                 Find(Of ComboBox)(frm, "cmbLineName").SelectedIndex = 0
             End Sub)

        Dim items = Calculate(frm)

        Assert.NotNull(items)
        Assert.Equal("山田線", Printed(items, "LineName"))
        Assert.Equal("No.11", items.Where(Function(it) it.Name = "NO1").ElementAt(1).Text)
        Assert.Equal("耐張", items.Where(Function(it) it.Name = "TKS2").ElementAt(1).Text)
        Assert.Equal("+10", After(items, "No.1～No.2", "t3"))
        Assert.Equal("832.5", After(items, "No.1～No.2", "ty3"))
        Assert.Equal("11.30", After(items, "No.1～No.2", "d3"))
        Assert.Equal("321.10", After(items, "No.1～No.2", "l3"))
        Assert.Equal("833.5", After(items, "No.7～No.8", "ty3"))
        Assert.Equal("9.59", After(items, "No.7～No.8", "d3"))
        Assert.Equal("295.84", After(items, "No.7～No.8", "l3"))

        Answer(New Func(Of Form, DialogResult)(Function(f)
                                                   Grid(f, "dgvTower").Rows(11)("碍子0K_1T") = "0"
                                                   Save(f)
                                                   Return f.DialogResult
                                               End Function))
        OnUi(Sub() frm.tsmKinsenMente.PerformClick())
        OnUi(Sub() Find(Of ComboBox)(frm, "cmbLineName").SelectedIndex = 0)
        items = Calculate(frm)
        Assert.Equal("懸垂", items.Where(Function(it) it.Name = "TKS2").ElementAt(1).Text)
        Assert.Equal("SR = 302.3 [m]  *  *", After(items, "No.7～No.8", "Keikan_SR"))
        Assert.Equal("833.5", After(items, "No.7～No.8", "ty3"))

        Answer(DialogResult.Yes)
        OnUi(Sub() Find(Of RadioButton)(frm, "rdoKn").PerformClick())
        OnUi(Sub()
                 SetText(frm, "txtTmax", "19.61")
                 SetText(frm, "txtKouonkiFuatsu", "0.98")
                 SetText(frm, "txtTeionkiFuatsu", "0.49")
             End Sub)
        items = Calculate(frm)
        Assert.Equal("SR = 302.3 [m]  *  *", After(items, "No.7～No.8", "Keikan_SR"))
    End Sub

    <Fact>
    Public Sub Renzoku_refuses_a_line_that_starts_with_a_suspension_tower()
        Dim frm As FrmMain = NewMain()
        ChooseMode(frm, "rdoRenzoku")
        OnUi(Sub()
                 FillCommon(frm)
                 Find(Of ComboBox)(frm, "cmbLineName").SelectedIndex = 2
             End Sub)

        Assert.Null(Calculate(frm, DialogResult.OK))
        Assert.Contains("「先頭鉄塔」が", LastDialog())
    End Sub

    <Fact>
    Public Sub Sheet_is_saved_as_PDF_from_the_viewer()
        Dim frm As FrmMain = Tandoku()
        Dim pdf As String = Path.Combine(WorkDir, "sheet.pdf")
        Dim pages As Integer = 0
        Dim saveDialog = New Func(Of Form, DialogResult)(Function(f)
                                                             Dim fileNameBox = f.Controls.OfType(Of ComboBox)().First(Function(c) c.Text.StartsWith("弛度張力計算結果("))
                                                             fileNameBox.Text = pdf
                                                             f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                                             Return DialogResult.OK
                                                         End Function)
        Answer(New Func(Of Form, DialogResult)(Function(f)
                                                   Dim viewer = CType(f, FrmActiveReport).Viewer1
                                                   pages = viewer.Document.Pages.Count
                                                   Answer(saveDialog, DialogResult.OK)
                                                   viewer.Controls.OfType(Of ToolStrip)().Single().Items.Cast(Of ToolStripItem)().First(Function(b) b.Text = "PDFの保存").PerformClick()
                                                   Return DialogResult.Cancel
                                               End Function))
        OnUi(Sub() Find(Of Button)(frm, "btnKeisan").PerformClick())

        Assert.Contains("sheet.pdf" & vbCrLf & "に保存しました。", LastDialog())
        Dim text As String = System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(pdf))
        Assert.StartsWith("%PDF", text)
        Assert.True(pages > 0)
        Assert.Equal(pages, System.Text.RegularExpressions.Regex.Matches(text, "/Type\s*/Page[^s]").Count)
    End Sub

End Class
