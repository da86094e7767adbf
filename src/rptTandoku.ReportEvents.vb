' Fills a report's group header from shared data, and drives a page-count wait dialog and a date
' line while the report runs. FrmMain.rdoPrintCGS picks the unit system: CGS reads row 0 of dtCal,
' SI reads row 1, and dtSelectPowerLine is always read at row 0, with each branch writing its own
' unit labels. The page handlers share m_nowPage and m_waitDlg. PageStart creates the dialog on
' page 1 and updates the count, PageEnd advances the counter and calls CloseDlg at PAGE_NUM, and
' ReportEnd clears shared references and closes the dialog. Each page header prints the current
' date in the Japanese era calendar.
Imports Gslsn08.Sys

Partial Public Class rptTandoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

    ''' <summary>
    ''' dtSelectPowerLine needs at least one row, and dtCal needs one row for CGS and two for SI, or
    ''' the row access throws. A DBNull cell passed to CDec throws InvalidCastException. Both
    ''' branches write the same value fields and unit labels, so a field added to one branch needs
    ''' its counterpart in the other.
    ''' </summary>
    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As EventArgs) Handles GroupHeader1.Format
        If FrmMain.rdoPrintCGS.Checked = True Then

            Tyuusyaku.Text = strTyuusyaku

            DenryokuSyubetsu.Text = dtSelectPowerLine.Rows(0).Item("種別").ToString
            DenryokuSize.Text = dtSelectPowerLine.Rows(0).Item("サイズ").ToString
            DenryokuDansei.Text = Format(Convert.ToDouble(CDec(dtSelectPowerLine.Rows(0).Item("弾性係数_CGS"))) * 0.001, "#0.00")    ' Add @6　※[　箇所 @MOD 6-4] kgf/cm2→kgf/mm2 変換
            ' The coefficient is multiplied by 1,000,000 before printing, e.g. 0.0000189 becomes
            ' "18.90".
            DenryokuBoucyou.Text = Format(Convert.ToDouble(CDec(dtSelectPowerLine.Rows(0).Item("線膨張係数"))) * 1000000, "##0.00")
            DenryokuDanmenseki.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("合計断面積")), "###0.000")
            DenryokuCyokkei.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("直径")), "##0.00")
            DenryokuJuuryou.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("重量")), "#0.00000")
            ' Rounded to a whole number in CGS, whereas the SI branch prints 張力_SI to three
            ' decimals.
            DenryokuCyouryoku.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("張力_CGS")), "#######")

            T_Size.Text = "[mm  ]"
            T_Dansei.Text = "[kgf/mm  ]"
            T_Boucyo.Text = "[1/℃]"
            T_GoukeiDanmen.Text = "[mm  ]"
            T_tyokkei.Text = "[mm]"
            T_Jyuuryou.Text = "[kg/m]"
            T_Tyouryoku.Text = "[kgf]"

            ' Formatted from the raw cell without CDec, whereas the SI branch converts the value
            ' and divides it by 1000.
            Tmax.Text = Format(dtCal.Rows(0).Item("Ｔmax"), "####0")
            ' Positive temperatures get an explicit "+", while zero and negatives print as stored:
            ' 40 becomes "+40", 0 stays "0" and -10 stays "-10". The same rule is repeated for
            ' every temperature below.
            If CDec(dtCal.Rows(0).Item("高温季(温度)")) > 0 Then
                KouonkiOndo.Text = "+" & dtCal.Rows(0).Item("高温季(温度)").ToString
            Else
                KouonkiOndo.Text = dtCal.Rows(0).Item("高温季(温度)").ToString
            End If
            KouonkiFuuatsu.Text = Format(dtCal.Rows(0).Item("高温季(風圧)"), "##0")
            If CDec(dtCal.Rows(0).Item("低温季(温度)")) > 0 Then
                TeionkiOndo.Text = "+" & dtCal.Rows(0).Item("低温季(温度)").ToString
            Else
                TeionkiOndo.Text = dtCal.Rows(0).Item("低温季(温度)").ToString
            End If
            TeionkiFuatsu.Text = Format(dtCal.Rows(0).Item("低温季(風圧)"), "##0")
            CyakuhyouFukasa.Text = dtCal.Rows(0).Item("着氷雪厚さ(設計)").ToString

            T_Tmax.Text = "[kgf]"
            T_KouonkiOndo.Text = "[℃]"
            T_KouonkiFuatsu.Text = "[kgf/m  ]"
            T_TeionkiOndo.Text = "[℃]"
            T_TeionkiFuatsu.Text = "[kgf/m  ]"
            T_TyakuhyoFukasa.Text = "[mm]"

            If CDec(dtCal.Rows(0).Item("設定温度(MIN)")) > 0 Then
                OndoMin.Text = "+" & dtCal.Rows(0).Item("設定温度(MIN)").ToString
            Else
                OndoMin.Text = dtCal.Rows(0).Item("設定温度(MIN)").ToString
            End If

            If CDec(dtCal.Rows(0).Item("設定温度(MAX)")) > 0 Then
                OndoMax.Text = "+" & dtCal.Rows(0).Item("設定温度(MAX)").ToString
            Else
                OndoMax.Text = dtCal.Rows(0).Item("設定温度(MAX)").ToString
            End If

            OndoStep.Text = dtCal.Rows(0).Item("設定温度(STEP)").ToString

            KeikanMin.Text = dtCal.Rows(0).Item("設定径間長(MIN)").ToString
            KeikanMax.Text = dtCal.Rows(0).Item("設定径間長(MAX)").ToString
            KeikanStep.Text = dtCal.Rows(0).Item("設定径間長(STEP)").ToString

            Fusoku.Text = dtCal.Rows(0).Item("風速").ToString
            KeisanTyakuhyou.Text = dtCal.Rows(0).Item("着氷雪厚さ(計算)").ToString

            T_OndoMin.Text = "[℃]"
            T_OndoMax.Text = "[℃]"
            T_OndoStep.Text = "[℃]"
            T_KeikanMin.Text = "[m]"
            T_KeikanMax.Text = "[m]"
            T_KeikanStep.Text = "[m]"
            T_Fusoku.Text = "[m/sec]"
            T_KeisanTyakuhyou.Text = "[mm]"

            ' In CGS, DEL1 and F1 print unscaled; the SI branch divides both.
            TaniJyuryo.Text = Format(CDec(dtCal.Rows(0).Item("DEL1")), "#0.000")
            TaniTyouryoku.Text = Format(CDec(dtCal.Rows(0).Item("F1")), "#0.0000")

            T_Tanijyuryo.Text = "[kg/m・mm  ]"
            T_TaniTyouryoku.Text = "[kgf/mm  ]"

            KouonkiQh.Text = Format(CDec(dtCal.Rows(0).Item("QH")), "#0.0000")
            TeionkiQl.Text = Format(CDec(dtCal.Rows(0).Item("QL")), "#0.0000")
            FukaQk.Text = Format(CDec(dtCal.Rows(0).Item("QK")), "#0.0000")
            RinkaiSC.Text = Format(CDec(dtCal.Rows(0).Item("Sc")), "###0.0")
            ' TC1 and TC2 are rounded to one decimal first, and the resulting string is then
            ' passed to MathSn.StringSignPlus.
            KouonkiOndo1.Text = MathSn.StringSignPlus(Format(CDec(dtCal.Rows(0).Item("TC1")), "#0.0"))
            TeionkiOndo2.Text = MathSn.StringSignPlus(Format(CDec(dtCal.Rows(0).Item("TC2")), "#0.0"))
            KouonkiTyou1.Text = Format(CDec(dtCal.Rows(0).Item("TEC1")), "######0")
            TeionkiTyou2.Text = Format(CDec(dtCal.Rows(0).Item("TEC2")), "######0")

            T_RinkaiSC.Text = "[ m ]"
            T_KouonkiOndo1.Text = "[ ℃]"
            T_TeionkiOndo2.Text = "[ ℃]"
            T_KouonkiTyou1.Text = "[kgf]"
            T_TeionkiTyou2.Text = "[kgf]"

            lblTyou.Text = "T : 張力 [kgf]"

        Else
            ' SI branch: the same fields, taken from dtCal.Rows(1), with Tmax, F1, TEC1 and TEC2
            ' divided by 1000 and the labels switched to kN.
            Tyuusyaku.Text = strTyuusyaku

            DenryokuSyubetsu.Text = dtSelectPowerLine.Rows(0).Item("種別").ToString
            DenryokuSize.Text = dtSelectPowerLine.Rows(0).Item("サイズ").ToString
            ' Uses 弾性係数_SI with the same 0.001 factor as the CGS branch.
            DenryokuDansei.Text = Format(Convert.ToDouble(CDec(dtSelectPowerLine.Rows(0).Item("弾性係数_SI"))) * 0.001, "##0.00")
            DenryokuBoucyou.Text = Format(Convert.ToDouble(CDec(dtSelectPowerLine.Rows(0).Item("線膨張係数"))) * 1000000, "##0.00")
            DenryokuDanmenseki.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("合計断面積")), "###0.000")
            DenryokuCyokkei.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("直径")), "##0.00")
            DenryokuJuuryou.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("重量")), "#0.00000")
            DenryokuCyouryoku.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("張力_SI")), "###0.000")

            T_Size.Text = "[mm  ]"
            T_Dansei.Text = "[kN/mm  ]"
            ' These two fields are blanked only here. The CGS branch never writes them, so in CGS
            ' they keep whatever text they already hold.
            DanseiJyu.Text = ""
            DanseiSanjo.Text = ""
            T_Boucyo.Text = "[1/℃]"
            T_GoukeiDanmen.Text = "[mm  ]"
            T_tyokkei.Text = "[mm]"
            T_Jyuuryou.Text = "[kg/m]"
            T_Tyouryoku.Text = "[kN]"

            ' Divided by 1000 and shown to two decimals, e.g. 15000 becomes "15.00".
            Tmax.Text = Format(CDec(dtCal.Rows(1).Item("Ｔmax")) / 1000, "##0.00")

            If CDec(dtCal.Rows(1).Item("高温季(温度)")) > 0 Then
                KouonkiOndo.Text = "+" & dtCal.Rows(1).Item("高温季(温度)").ToString
            Else
                KouonkiOndo.Text = dtCal.Rows(1).Item("高温季(温度)").ToString
            End If
            ' The wind pressures come from kouFuatu and teiFuatu rather than from dtCal, unlike in
            ' the CGS branch.
            KouonkiFuuatsu.Text = Format(kouFuatu, "##0.00")
            If CDec(dtCal.Rows(1).Item("低温季(温度)")) > 0 Then
                TeionkiOndo.Text = "+" & dtCal.Rows(1).Item("低温季(温度)").ToString
            Else
                TeionkiOndo.Text = dtCal.Rows(1).Item("低温季(温度)").ToString
            End If
            TeionkiFuatsu.Text = Format(teiFuatu, "##0.00")
            CyakuhyouFukasa.Text = dtCal.Rows(1).Item("着氷雪厚さ(設計)").ToString

            T_Tmax.Text = "[kN]"
            T_KouonkiOndo.Text = "[℃]"
            T_KouonkiFuatsu.Text = "[kN/m  ]"
            T_TeionkiOndo.Text = "[℃]"
            T_TeionkiFuatsu.Text = "[kN/m  ]"
            T_TyakuhyoFukasa.Text = "[mm]"

            If CDec(dtCal.Rows(1).Item("設定温度(MIN)")) > 0 Then
                OndoMin.Text = "+" & dtCal.Rows(1).Item("設定温度(MIN)").ToString
            Else
                OndoMin.Text = dtCal.Rows(1).Item("設定温度(MIN)").ToString
            End If

            If CDec(dtCal.Rows(1).Item("設定温度(MAX)")) > 0 Then
                OndoMax.Text = "+" & dtCal.Rows(1).Item("設定温度(MAX)").ToString
            Else
                OndoMax.Text = dtCal.Rows(1).Item("設定温度(MAX)").ToString
            End If

            OndoStep.Text = dtCal.Rows(1).Item("設定温度(STEP)").ToString

            KeikanMin.Text = dtCal.Rows(1).Item("設定径間長(MIN)").ToString
            KeikanMax.Text = dtCal.Rows(1).Item("設定径間長(MAX)").ToString
            KeikanStep.Text = dtCal.Rows(1).Item("設定径間長(STEP)").ToString

            Fusoku.Text = dtCal.Rows(1).Item("風速").ToString
            KeisanTyakuhyou.Text = dtCal.Rows(1).Item("着氷雪厚さ(計算)").ToString

            T_OndoMin.Text = "[℃]"
            T_OndoMax.Text = "[℃]"
            T_OndoStep.Text = "[℃]"
            T_KeikanMin.Text = "[m]"
            T_KeikanMax.Text = "[m]"
            T_KeikanStep.Text = "[m]"
            T_Fusoku.Text = "[m/sec]"
            T_KeisanTyakuhyou.Text = "[mm]"

            '※[　箇所 @MOD 6-5]---------------------------------------------START
            TaniJyuryo.Text = Format(CDec(dtCal.Rows(1).Item("DEL1")) / 9.80665D, "#0.000")
            ' DEL1 on the line above is divided by 9.80665, standard gravity, so a value of
            ' 9.80665 prints as "1.000". F1 is divided by 1000 and shown to six decimals.
            TaniTyouryoku.Text = Format(CDec(dtCal.Rows(1).Item("F1")) / 1000, "##0.000000")
            '単位重量[kgf/mm]→[kN/mm・m]
            '　(kgf/mm)　　(kg/mm)　　(N/mm)　　　(kN/mm)　　 (kN/m・mm)
            '----------- × ------ × --------- × ----------- = -----------
            '(1)　　　　　(kgf)　(1000kg/t)  (kgf)   (1000N/kN)  １＠Tani
            '単位重量[kgf/mm / kg/m]→[kN / kg/m・mm]
            '　(kgf/mm)　　(kg/mm)　　(N/mm)　　(kN/mm)  (kN/kg/m・mm)
            '----------- / ------ × --------- × --------- = -----------
            '    (1)　　　　　(kgf)  (1000kg/t)　 (kgf)   (1000N/kN)
            '---------------------------------------------------------------END

            T_Tanijyuryo.Text = "[kg/m・mm  ]"
            T_TaniTyouryoku.Text = "[kN/mm  ]"

            KouonkiQh.Text = Format(CDec(dtCal.Rows(1).Item("QH")), "#0.0000")
            TeionkiQl.Text = Format(CDec(dtCal.Rows(1).Item("QL")), "#0.0000")
            FukaQk.Text = Format(CDec(dtCal.Rows(1).Item("QK")), "#0.0000")
            RinkaiSC.Text = Format(CDec(dtCal.Rows(1).Item("Sc")), "###0.0")
            KouonkiOndo1.Text = MathSn.StringSignPlus(Format(CDec(dtCal.Rows(1).Item("TC1")), "#0.0"))
            TeionkiOndo2.Text = MathSn.StringSignPlus(Format(CDec(dtCal.Rows(1).Item("TC2")), "#0.0"))
            ' Divided by 1000 as for Tmax, e.g. 12340 becomes "12.34".
            KouonkiTyou1.Text = Format(CDec(dtCal.Rows(1).Item("TEC1")) / 1000, "####0.00")
            TeionkiTyou2.Text = Format(CDec(dtCal.Rows(1).Item("TEC2")) / 1000, "####0.00")

            T_RinkaiSC.Text = "[ m ]"
            T_KouonkiOndo1.Text = "[ ℃]"
            T_TeionkiOndo2.Text = "[ ℃]"
            T_KouonkiTyou1.Text = "[ kN]"
            T_TeionkiTyou2.Text = "[ kN]"

            lblTyou.Text = "T : 張力 [kN]"

        End If

    End Sub


    ''' <summary>
    ''' Runs once after the last page. It sets the shared S_cgs, T_cgs, D_cgs, Ondo, S_si, T_si and
    ''' D_si references to Nothing, then shows the final count and closes the wait dialog that
    ''' PageStart creates.
    ''' </summary>
    Private Sub rptTandoku_ReportEnd(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportEnd

        S_cgs = Nothing
        T_cgs = Nothing
        D_cgs = Nothing
        Ondo = Nothing
        S_si = Nothing
        T_si = Nothing
        D_si = Nothing

        m_waitDlg.NowCount(PAGE_NUM)
        m_waitDlg.Close()
    End Sub

    'レポート開始時に実行
    Private Sub rptTandoku_PageStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.PageStart
        ' Only page 1 creates and shows the dialog, giving it PAGE_NUM as the total. These
        ' handlers never reset m_nowPage, so a new dialog appears only when m_nowPage is 1 as a
        ' page starts.
        If m_nowPage = 1 Then
            'ダイアログをロードして表示
            m_waitDlg = New dlgWait(PAGE_NUM)
            m_waitDlg.FreeText = RPT_NAME
            m_waitDlg.Show()
        End If

        'ダイアログサンプルの更新
        m_waitDlg.NowCount(m_nowPage.ToString)
    End Sub

    'レポート1ページ毎に実行
    Private Sub rptTandoku_PageEnd(ByVal sender As Object, ByVal e As EventArgs) Handles Me.PageEnd
        ' CloseDlg runs when the counter reaches PAGE_NUM. If more pages print than PAGE_NUM, the
        ' counter passes it and only the Close in ReportEnd remains.
        If m_nowPage = PAGE_NUM Then '終了
            m_waitDlg.CloseDlg()
        End If

        ' Incremented after the check, so the comparison uses the page just finished.
        m_nowPage += 1
    End Sub


    '★ 元号と年月日をStringで返すメソッド
    Public Function DateTimeJpn() As String

        '和暦を表す CultureInfo オブジェクトを生成
        Dim _cultureJpn As New System.Globalization.CultureInfo( _
            "ja-JP", True)

        ' ja-JP lists JapaneseCalendar among its optional calendars, so this assignment is
        ' accepted and "gg" then yields the era name. "yy" pads the era year to two digits, while
        ' M and d print without leading zeros.
        _cultureJpn.DateTimeFormat.Calendar = _
            New System.Globalization.JapaneseCalendar()

        '和暦　元号(漢字) + 年(数字).月(数字).日(数字)
        Return System.DateTime.Now.ToString("ggyy年M月d日", _cultureJpn)

    End Function

    '帳票の○年○月○日
    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader1.Format
        ' Runs on every page header format, so each page takes the current time afresh; a run
        ' crossing midnight can print different dates on different pages.
        rptDateTime.Text = DateTimeJpn()
    End Sub

End Class
