' Event handlers for an ActiveReports report that lists a line's towers in batches of ten. The
' group header fills conductor and calculation fields in either CGS or SI units. FetchData turns
' the shared arrays NO, TKS_NAME, S_cgs and H into one detail record per ten towers, using the
' counter cnt against the total TK. The page events drive the wait dialog m_waitDlg through
' m_nowPage and PAGE_NUM. ReportEnd then releases the arrays and closes the dialog.
Imports Gslsn08.Sys


Partial Public Class rptRenzoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

    ''' <summary>
    ''' Reads row 0 of dtSelectPowerLine in both branches. Reads dtCal row 0 when
    ''' FrmMain.rdoPrintCGS is checked and row 1 otherwise. The SI branch therefore needs at least
    ''' two rows in dtCal.
    ''' </summary>
    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format

        If FrmMain.rdoPrintCGS.Checked Then

            Tyuusyaku.Text = strTyuusyaku
            DenryokuSyubetsu.Text = dtSelectPowerLine.Rows(0).Item("種別").ToString
            DenryokuSize.Text = dtSelectPowerLine.Rows(0).Item("サイズ").ToString

            ' The ^ operator yields a Double, so the value is converted to Double before scaling
            ' by 10^-3. For example, 7000 becomes 7 and prints "7.00".
            DenryokuDansei.Text = Format(Convert.ToDouble(CDec(dtSelectPowerLine.Rows(0).Item("弾性係数_CGS"))) * 10 ^ -3, "#0.00")
            ' The expansion coefficient is multiplied by 10^6 so a tiny value is readable. For
            ' example, 0.0000189 prints "18.90".
            DenryokuBoucyou.Text = Format(Convert.ToDouble(CDec(dtSelectPowerLine.Rows(0).Item("線膨張係数"))) * 10 ^ +6, "##0.00")
            DenryokuDanmenseki.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("合計断面積")), "###0.000")
            DenryokuCyokkei.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("直径")), "##0.00")
            DenryokuJuuryou.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("重量")), "#0.00000")
            ' The format "#######" has no zero placeholder, so a tension of 0 prints as an empty
            ' string. Any fraction is rounded to a whole number.
            DenryokuCyouryoku.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("張力_CGS")), "#######")

            T_Size.Text = "[mm  ]"
            T_Dansei.Text = "[kgf/mm  ]"
            T_Boucyo.Text = "[1/℃]"
            T_GoukeiDanmen.Text = "[mm  ]"
            T_tyokkei.Text = "[mm]"
            T_Jyuuryou.Text = "[kg/m]"
            T_Tyouryoku.Text = "[kgf]"

            ' The raw cell is passed straight to Format without CDec and is rounded to a whole
            ' number.
            Tmax.Text = Format(dtCal.Rows(0).Item("Ｔmax"), "####0")

            ' Only positive temperatures get an explicit "+". Zero and negative values print as
            ' stored: 40 gives "+40", 0 gives "0" and -10 gives "-10".
            If CDec(dtCal.Rows(0).Item("高温季(温度)")) > 0 Then
                KouonkiOndo.Text = "+" + dtCal.Rows(0).Item("高温季(温度)").ToString
            Else
                KouonkiOndo.Text = dtCal.Rows(0).Item("高温季(温度)").ToString
            End If

            ' In CGS the wind pressure prints as an integer. The SI branch uses two decimals for
            ' the same field.
            KouonkiFuuatsu.Text = Format(kouFuatu, "##0")

            If CDec(dtCal.Rows(0).Item("低温季(温度)")) > 0 Then
                TeionkiOndo.Text = "+" + dtCal.Rows(0).Item("低温季(温度)").ToString
            Else
                TeionkiOndo.Text = dtCal.Rows(0).Item("低温季(温度)").ToString
            End If

            TeionkiFuatsu.Text = Format(teiFuatu, "##0")
            CyakuhyouFukasa.Text = dtCal.Rows(0).Item("着氷雪厚さ(設計)").ToString
            T_Tmax.Text = "[kgf]"
            T_KouonkiOndo.Text = "[℃]"
            T_KouonkiFuatsu.Text = "[kgf/m  ]"
            T_TeionkiOndo.Text = "[℃]"
            T_TeionkiFuatsu.Text = "[kgf/m  ]"
            T_TyakuhyoFukasa.Text = "[mm]"

            If CDec(dtCal.Rows(0).Item("設定温度(MIN)")) > 0 Then
                OndoMin.Text = "+" + dtCal.Rows(0).Item("設定温度(MIN)").ToString
            Else
                OndoMin.Text = dtCal.Rows(0).Item("設定温度(MIN)").ToString
            End If

            If CDec(dtCal.Rows(0).Item("設定温度(MAX)")) > 0 Then
                OndoMax.Text = "+" + dtCal.Rows(0).Item("設定温度(MAX)").ToString
            Else
                OndoMax.Text = dtCal.Rows(0).Item("設定温度(MAX)").ToString
            End If

            OndoStep.Text = dtCal.Rows(0).Item("設定温度(STEP)").ToString
            Fusoku.Text = dtCal.Rows(0).Item("風速").ToString
            KeisanTyakuhyou.Text = dtCal.Rows(0).Item("着氷雪厚さ(計算)").ToString
            T_OndoMin.Text = "[℃]"
            T_OndoMax.Text = "[℃]"
            T_OndoStep.Text = "[℃]"
            T_Fusoku.Text = "[m/sec]"
            T_KeisanTyakuhyou.Text = "[mm]"
            TaniJyuryo.Text = Format(CDec(dtCal.Rows(0).Item("DEL1")), "#0.000")
            TaniTyouryoku.Text = Format(CDec(dtCal.Rows(0).Item("F1")), "#0.0000")
            T_Tanijyuryo.Text = "[kg/m・mm  ]"
            T_TaniTyouryoku.Text = "[kgf/mm  ]"
            KouonkiQh.Text = Format(CDec(dtCal.Rows(0).Item("QH")), "#0.0000")
            TeionkiQl.Text = Format(CDec(dtCal.Rows(0).Item("QL")), "#0.0000")
            FukaQk.Text = Format(CDec(dtCal.Rows(0).Item("QK")), "#0.0000")
            RinkaiSC.Text = Format(CDec(dtCal.Rows(0).Item("Sc")), "###0.0")
            ' Unlike the temperatures above, these two values are formatted to one decimal first.
            ' The resulting text is then passed through MathSn.StringSignPlus instead of the
            ' inline "+" check.
            KouonkiOndo1.Text = MathSn.StringSignPlus(Format(CDec(dtCal.Rows(0).Item("TC1")), "#0.0"))
            TeionkiOndo2.Text = MathSn.StringSignPlus(Format(CDec(dtCal.Rows(0).Item("TC2")), "#0.0"))
            KouonkiTyou1.Text = Format(CDec(dtCal.Rows(0).Item("TEC1")), "######0")
            TeionkiTyou2.Text = Format(CDec(dtCal.Rows(0).Item("TEC2")), "######0")
            T_RinkaiSC.Text = "[ m ]"
            T_KouonkiOndo1.Text = "[ ℃]"
            T_TeionkiOndo2.Text = "[ ℃]"
            T_KouonkiTyou1.Text = "[kgf]"
            T_TeionkiTyou2.Text = "[kgf]"
            lbl_Tyou.Text = "T ：張力[kgf]"
        Else
            Tyuusyaku.Text = strTyuusyaku
            DenryokuSyubetsu.Text = dtSelectPowerLine.Rows(0).Item("種別").ToString
            DenryokuSize.Text = dtSelectPowerLine.Rows(0).Item("サイズ").ToString

            DenryokuDansei.Text = Format(Convert.ToDouble(CDec(dtSelectPowerLine.Rows(0).Item("弾性係数_SI"))) * 10 ^ -3, "#0.00")
            DenryokuBoucyou.Text = Format(Convert.ToDouble(CDec(dtSelectPowerLine.Rows(0).Item("線膨張係数"))) * 10 ^ +6, "##0.00")
            DenryokuDanmenseki.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("合計断面積")), "###0.000")
            DenryokuCyokkei.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("直径")), "##0.00")
            DenryokuJuuryou.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("重量")), "#0.00000")
            DenryokuCyouryoku.Text = Format(CDec(dtSelectPowerLine.Rows(0).Item("張力_SI")), "####0.000")

            T_Size.Text = "[mm  ]"
            T_Dansei.Text = "[kN/mm  ]"
            ' These two labels are blanked only in SI mode. The CGS branch leaves whatever text
            ' they hold.
            DanseiJyu.Text = ""
            DanseiSanjyo.Text = ""
            T_Boucyo.Text = "[1/℃]"
            T_GoukeiDanmen.Text = "[mm  ]"
            T_tyokkei.Text = "[mm]"
            T_Jyuuryou.Text = "[kg/m]"
            T_Tyouryoku.Text = "[kN]"

            Tmax.Text = Format(CDec(dtCal.Rows(1).Item("Ｔmax")) / 1000, "###0.00")

            If CDec(dtCal.Rows(1).Item("高温季(温度)")) > 0 Then
                KouonkiOndo.Text = "+" + dtCal.Rows(1).Item("高温季(温度)").ToString
            Else
                KouonkiOndo.Text = dtCal.Rows(1).Item("高温季(温度)").ToString
            End If

            KouonkiFuuatsu.Text = Format(kouFuatu, "#0.00")

            If CDec(dtCal.Rows(1).Item("低温季(温度)")) > 0 Then
                TeionkiOndo.Text = "+" + dtCal.Rows(1).Item("低温季(温度)").ToString
            Else
                TeionkiOndo.Text = dtCal.Rows(1).Item("低温季(温度)").ToString
            End If

            TeionkiFuatsu.Text = Format(teiFuatu, "#0.00")
            CyakuhyouFukasa.Text = dtCal.Rows(1).Item("着氷雪厚さ(設計)").ToString
            T_Tmax.Text = "[kN]"
            T_KouonkiOndo.Text = "[℃]"
            T_KouonkiFuatsu.Text = "[kN/m  ]"
            T_TeionkiOndo.Text = "[℃]"
            T_TeionkiFuatsu.Text = "[kN/m  ]"
            T_TyakuhyoFukasa.Text = "[mm]"

            If CDec(dtCal.Rows(1).Item("設定温度(MIN)")) > 0 Then
                OndoMin.Text = "+" + dtCal.Rows(1).Item("設定温度(MIN)").ToString
            Else
                OndoMin.Text = dtCal.Rows(1).Item("設定温度(MIN)").ToString
            End If

            If CDec(dtCal.Rows(1).Item("設定温度(MAX)")) > 0 Then
                OndoMax.Text = "+" + dtCal.Rows(1).Item("設定温度(MAX)").ToString
            Else
                OndoMax.Text = dtCal.Rows(1).Item("設定温度(MAX)").ToString
            End If

            OndoStep.Text = dtCal.Rows(1).Item("設定温度(STEP)").ToString
            Fusoku.Text = dtCal.Rows(1).Item("風速").ToString
            KeisanTyakuhyou.Text = dtCal.Rows(1).Item("着氷雪厚さ(計算)").ToString
            T_OndoMin.Text = "[℃]"
            T_OndoMax.Text = "[℃]"
            T_OndoStep.Text = "[℃]"
            T_Fusoku.Text = "[m/sec]"
            T_KeisanTyakuhyou.Text = "[mm]"
            ' DEL1 is divided by 9.80665, the standard gravity, to give the kg/m·mm figure named
            ' in the label. For example, 0.0196133 gives 0.002 and prints "0.002".
            TaniJyuryo.Text = Format(CDec(dtCal.Rows(1).Item("DEL1")) / 9.80665D, "#0.000") '単位長.重量[kg/m・mm]
            ' F1 is divided by 1000 and needs six decimals because the result is small. For
            ' example, 12.5 prints "0.012500".
            TaniTyouryoku.Text = Format(CDec(dtCal.Rows(1).Item("F1")) / 1000, "##0.000000")
            T_Tanijyuryo.Text = "[kg/m・mm  ]"
            T_TaniTyouryoku.Text = "[kN/mm  ]"
            KouonkiQh.Text = Format(CDec(dtCal.Rows(1).Item("QH")), "#0.0000")
            TeionkiQl.Text = Format(CDec(dtCal.Rows(1).Item("QL")), "#0.0000")
            FukaQk.Text = Format(CDec(dtCal.Rows(1).Item("QK")), "#0.0000")
            RinkaiSC.Text = Format(CDec(dtCal.Rows(1).Item("Sc")), "###0.0")
            KouonkiOndo1.Text = MathSn.StringSignPlus(Format(CDec(dtCal.Rows(1).Item("TC1")), "#0.0"))
            TeionkiOndo2.Text = MathSn.StringSignPlus(Format(CDec(dtCal.Rows(1).Item("TC2")), "#0.0"))
            ' The critical tensions are scaled by 1000 like Tmax. For example, 15300 prints
            ' "15.30".
            KouonkiTyou1.Text = Format(CDec(dtCal.Rows(1).Item("TEC1")) / 1000, "###0.00")
            TeionkiTyou2.Text = Format(CDec(dtCal.Rows(1).Item("TEC2")) / 1000, "###0.00")
            T_RinkaiSC.Text = "[ m ]"
            T_KouonkiOndo1.Text = "[ ℃]"
            T_TeionkiOndo2.Text = "[ ℃]"
            T_KouonkiTyou1.Text = "[ kN]"
            T_TeionkiTyou2.Text = "[ kN]"

            lbl_Tyou.Text = "T ：張力[kN]"
        End If

        ' The line name is set after either branch, from dtKinsencmd at position intLineindex.
        LineName.Text = dtKinsencmd.Rows(intLineindex).Item("LineName").ToString
    End Sub

    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format

        ' A new rptSubRenzoku instance is attached every time the footer is formatted, so no
        ' subreport state carries over between groups.
        SubReport1.Report = New rptSubRenzoku

    End Sub

    ''' <summary>
    ''' Each call builds one detail record holding towers cnt*10+1 through cnt*10+10, as 1-based
    ''' indices into the arrays. For example, with TK = 23 the calls at cnt 0, 1 and 2 produce
    ''' records. The call at cnt 3 tests 30 &lt; 23, which fails, so it sets EOF and returns.
    ''' </summary>
    Private Sub rptRenzoku_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport3.FetchEventArgs) Handles MyBase.FetchData

        ' Data stops once the first tower of the next batch would exceed TK. Returning immediately
        ' leaves the controls untouched and does not advance cnt.
        If (cnt * 10) < TK Then
            eArgs.EOF = False
        Else
            eArgs.EOF = True
            Return
        End If

        ' These are the fixed captions for the four rows of each record: tower number, insulator
        ' type, span and height difference.
        RenNO.Text = " 鉄塔番号 ："                     '鉄塔番号
        SUSorSTR.Text = " 碍 子 型 ："                  '碍子型
        RenS.Text = "   S[m]   ："                      '径間
        RenH.Text = "   H[m]   ："                      '高差

        ' Each slot i fills only when i <= TK. On the last record the remaining slots are blanked
        ' so text from the previous record does not show through.
        If ((cnt * 10) + 1) <= TK Then
            NO1.Text = NO(cnt * 10 + 1)
            ' Type codes are swapped for Japanese labels, and codes containing neither substring
            ' pass through unchanged.
            TKS1.Text = TKS_NAME(cnt * 10 + 1).Replace("SUS", "懸垂").Replace("STR", "耐張")
            ' On the first record, slot 1 is tower 1 and has no preceding span, so both S and H
            ' show "-".
            If cnt = 0 Then
                S1.Text = "-"
            Else
                ' The span is read at index i-1 while the height difference uses i. On later
                ' records slot 1 shows S_cgs(cnt*10), for example S_cgs(10) when cnt is 1.
                S1.Text = Format(S_cgs(cnt * 10 + 1 - 1), "####0.0")
            End If
            If cnt = 0 Then
                H1.Text = "-"
            Else
                ' The height difference follows the same sign rule as the temperatures: a "+" only
                ' when the value is positive.
                If H(cnt * 10 + 1) > 0 Then
                    H1.Text = "+" + H(cnt * 10 + 1).ToString '高差
                Else
                    H1.Text = H(cnt * 10 + 1).ToString '高差
                End If
            End If
        Else
            NO1.Text = ""
            TKS1.Text = ""
            S1.Text = ""
            H1.Text = ""
        End If

        If ((cnt * 10) + 2) <= TK Then
            NO2.Text = NO(cnt * 10 + 2)
            TKS2.Text = TKS_NAME(cnt * 10 + 2).Replace("SUS", "懸垂").Replace("STR", "耐張")
            ' From slot 2 onward the span index i-1 is at least 1 on every record, so no "-" case
            ' is needed.
            S2.Text = Format(S_cgs(cnt * 10 + 2 - 1), "####0.0")
            If H(cnt * 10 + 2) > 0 Then
                H2.Text = "+" + H(cnt * 10 + 2).ToString '高差
            Else
                H2.Text = H(cnt * 10 + 2).ToString '高差
            End If
        Else
            NO2.Text = ""
            TKS2.Text = ""
            S2.Text = ""
            H2.Text = ""
        End If

        If ((cnt * 10) + 3) <= TK Then
            NO3.Text = NO(cnt * 10 + 3)
            TKS3.Text = TKS_NAME(cnt * 10 + 3).Replace("SUS", "懸垂").Replace("STR", "耐張")
            S3.Text = Format(S_cgs(cnt * 10 + 3 - 1), "####0.0")
            If H(cnt * 10 + 3) > 0 Then
                H3.Text = "+" + H(cnt * 10 + 3).ToString '高差
            Else
                H3.Text = H(cnt * 10 + 3).ToString '高差
            End If
        Else
            NO3.Text = ""
            TKS3.Text = ""
            S3.Text = ""
            H3.Text = ""
        End If

        If ((cnt * 10) + 4) <= TK Then
            NO4.Text = NO(cnt * 10 + 4)
            TKS4.Text = TKS_NAME(cnt * 10 + 4).Replace("SUS", "懸垂").Replace("STR", "耐張")
            S4.Text = Format(S_cgs(cnt * 10 + 4 - 1), "####0.0")
            If H(cnt * 10 + 4) > 0 Then
                H4.Text = "+" + H(cnt * 10 + 4).ToString '高差
            Else
                H4.Text = H(cnt * 10 + 4).ToString '高差
            End If
        Else
            NO4.Text = ""
            TKS4.Text = ""
            S4.Text = ""
            H4.Text = ""
        End If

        If ((cnt * 10) + 5) <= TK Then
            NO5.Text = NO(cnt * 10 + 5)
            TKS5.Text = TKS_NAME(cnt * 10 + 5).Replace("SUS", "懸垂").Replace("STR", "耐張")
            S5.Text = Format(S_cgs(cnt * 10 + 5 - 1), "####0.0")
            If H(cnt * 10 + 5) > 0 Then
                H5.Text = "+" + H(cnt * 10 + 5).ToString '高差
            Else
                H5.Text = H(cnt * 10 + 5).ToString '高差
            End If
        Else
            NO5.Text = ""
            TKS5.Text = ""
            S5.Text = ""
            H5.Text = ""
        End If

        If ((cnt * 10) + 6) <= TK Then
            NO6.Text = NO(cnt * 10 + 6)
            TKS6.Text = TKS_NAME(cnt * 10 + 6).Replace("SUS", "懸垂").Replace("STR", "耐張")
            S6.Text = Format(S_cgs(cnt * 10 + 6 - 1), "####0.0")
            If H(cnt * 10 + 6) > 0 Then
                H6.Text = "+" + H(cnt * 10 + 6).ToString '高差
            Else
                H6.Text = H(cnt * 10 + 6).ToString '高差
            End If
        Else
            NO6.Text = ""
            TKS6.Text = ""
            S6.Text = ""
            H6.Text = ""
        End If

        If ((cnt * 10) + 7) <= TK Then
            NO7.Text = NO(cnt * 10 + 7)
            TKS7.Text = TKS_NAME(cnt * 10 + 7).Replace("SUS", "懸垂").Replace("STR", "耐張")
            S7.Text = Format(S_cgs(cnt * 10 + 7 - 1), "####0.0")
            If H(cnt * 10 + 7) > 0 Then
                H7.Text = "+" + H(cnt * 10 + 7).ToString '高差
            Else
                H7.Text = H(cnt * 10 + 7).ToString '高差
            End If
        Else
            NO7.Text = ""
            TKS7.Text = ""
            S7.Text = ""
            H7.Text = ""
        End If

        If ((cnt * 10) + 8) <= TK Then
            NO8.Text = NO(cnt * 10 + 8)
            TKS8.Text = TKS_NAME(cnt * 10 + 8).Replace("SUS", "懸垂").Replace("STR", "耐張")
            S8.Text = Format(S_cgs(cnt * 10 + 8 - 1), "####0.0")
            If H(cnt * 10 + 8) > 0 Then
                H8.Text = "+" + H(cnt * 10 + 8).ToString '高差
            Else
                H8.Text = H(cnt * 10 + 8).ToString '高差
            End If
        Else
            NO8.Text = ""
            TKS8.Text = ""
            S8.Text = ""
            H8.Text = ""
        End If

        If ((cnt * 10) + 9) <= TK Then
            NO9.Text = NO(cnt * 10 + 9)
            TKS9.Text = TKS_NAME(cnt * 10 + 9).Replace("SUS", "懸垂").Replace("STR", "耐張")
            S9.Text = Format(S_cgs(cnt * 10 + 9 - 1), "####0.0")
            If H(cnt * 10 + 9) > 0 Then
                H9.Text = "+" + H(cnt * 10 + 9).ToString '高差
            Else
                H9.Text = H(cnt * 10 + 9).ToString '高差
            End If
        Else
            NO9.Text = ""
            TKS9.Text = ""
            S9.Text = ""
            H9.Text = ""
        End If

        If ((cnt * 10) + 10) <= TK Then
            NO10.Text = NO(cnt * 10 + 10)
            TKS10.Text = TKS_NAME(cnt * 10 + 10).Replace("SUS", "懸垂").Replace("STR", "耐張")
            S10.Text = Format(S_cgs(cnt * 10 + 10 - 1), "####0.0")
            If H(cnt * 10 + 10) > 0 Then
                H10.Text = "+" + H(cnt * 10 + 10).ToString '高差
            Else
                H10.Text = H(cnt * 10 + 10).ToString '高差
            End If
        Else
            NO10.Text = ""
            TKS10.Text = ""
            S10.Text = ""
            H10.Text = ""
        End If

        ' Advancing cnt here makes the next FetchData call start ten towers further on. This is
        ' the only place the counter changes.
        cnt = cnt + 1

    End Sub

    ''' <summary>
    ''' The shared arrays are set to Nothing here. Running the report again requires them to be
    ''' filled anew.
    ''' </summary>
    Private Sub rptRenzoku_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd
        TKS = Nothing
        TKS_NAME = Nothing
        H = Nothing
        S_cgs = Nothing
        NO = Nothing
        NOtoNO = Nothing
        SR = Nothing
        PSW = Nothing
        L = Nothing
        T_cgs = Nothing
        D_cgs = Nothing
        RenOndo = Nothing

        ' The dialog is shown the final page count before closing, whether or not PageEnd has
        ' already called CloseDlg.
        m_waitDlg.NowCount(CStr(PAGE_NUM))
        m_waitDlg.Close()

    End Sub

    '------------------------------
    ' ページ開始
    '------------------------------
    Private Sub rptRenzoku_PageStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PageStart
        ' The dialog is created only when m_nowPage is 1. Later pages reuse the same instance, so
        ' the counter must be 1 when the first page starts.
        If m_nowPage = 1 Then
            m_waitDlg = New dlgWait(PAGE_NUM)
            ' The report name shown in the dialog comes from RPT_NAME.
            m_waitDlg.FreeText = RPT_NAME   '帳票名称をセット(共通モジュールにて)
            m_waitDlg.Show()
        End If

        ' The progress display advances on every page start, including the first.
        m_waitDlg.NowCount(m_nowPage.ToString())
    End Sub

    '------------------------------
    ' ページ終了
    '------------------------------
    Private Sub rptRenzoku_PageEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PageEnd
        ' The dialog is asked to close at the last page. ReportEnd still calls Close on it
        ' afterwards.
        If m_nowPage = PAGE_NUM Then
            m_waitDlg.CloseDlg()
        End If

        ' The page counter is incremented after the last-page check, so the check sees the number
        ' of the page just finished.
        m_nowPage = m_nowPage + 1
    End Sub


    ''' <summary>
    ''' Returns the current date in the Japanese era calendar. The format gives the era name, the
    ''' year within the era as two digits, and the month and day without padding.
    ''' </summary>
    Public Function DateTimeJpn() As String

        Dim cultureInfo As New System.Globalization.CultureInfo("ja-JP", True)
        ' The calendar must be replaced, because the default ja-JP culture formats with the
        ' Gregorian calendar. Without it, "gg" and "yy" would not give era values.
        cultureInfo.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()

        ' 日本の元号を使用した和暦を書式化する
        Return DateTime.Now.ToString("ggyy年M月d日", cultureInfo)

    End Function

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        ' The header date is recomputed on each page header format, so a print that runs past
        ' midnight can show different dates on different pages.
        rptDateTime.Text = DateTimeJpn()

    End Sub
End Class
