' Fills one detail row of the printed table per FetchData call, one row per span index j. Each
' call recomputes how many temperature points (ONDOKAI) and span rows (KAZ) there are from the
' step settings in dtCal, writes the span label, and fills up to ten temperature, tension and
' deflection text boxes. It then advances j. The report ends when j passes KAZ. j, the result
' arrays and Ondo are shared state read here, so j must be set to its starting index before the
' report runs.
Partial Public Class rptTandoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

    Private Sub rptTandoku_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport3.FetchEventArgs) Handles Me.FetchData
        ' Diagnostic trace of how many times the engine has asked for a row; _fetchCount only
        ' grows here.
        Trace.WriteLine(Me._fetchCount.ToString)
        Me._fetchCount += 1
        '音弦表データセット
        If FrmMain.rdoKgf.Checked = True Then
            If FrmMain.rdoPrintCGS.Checked = True Then
                ' Counts the whole steps between MIN and MAX, with the fraction truncated. For
                ' example, MAX 40, MIN -5, STEP 10 gives 4.5, which becomes 4. A STEP of zero
                ' makes the Decimal division throw.
                ONDOKAI = Math.Truncate((CDec(dtCal.Rows(0)("設定温度(MAX)")) - CDec(dtCal.Rows(0)("設定温度(MIN)"))) / CDec(dtCal.Rows(0)("設定温度(STEP)")))
                ' KAZ is the last span index that still gets a row, because the EOF test below
                ' uses j > KAZ.
                KAZ = Math.Truncate((CDec(dtCal.Rows(0)("設定径間長(MAX)")) - CDec(dtCal.Rows(0)("設定径間長(MIN)"))) / CDec(dtCal.Rows(0)("設定径間長(STEP)")))
            Else
                ONDOKAI = Math.Truncate((CDec(dtCal.Rows(1)("設定温度(MAX)")) - CDec(dtCal.Rows(1)("設定温度(MIN)"))) / CDec(dtCal.Rows(1)("設定温度(STEP)")))
                KAZ = Math.Truncate((CDec(dtCal.Rows(1)("設定径間長(MAX)")) - CDec(dtCal.Rows(1)("設定径間長(MIN)"))) / CDec(dtCal.Rows(1)("設定径間長(STEP)")))
            End If
        Else
            If FrmMain.rdoPrintCGS.Checked = True Then
                ONDOKAI = Math.Truncate((CDec(dtCal.Rows(0)("設定温度(MAX)")) - CDec(dtCal.Rows(0)("設定温度(MIN)"))) / CDec(dtCal.Rows(0)("設定温度(STEP)")))
                KAZ = Math.Truncate((CDec(dtCal.Rows(0)("設定径間長(MAX)")) - CDec(dtCal.Rows(0)("設定径間長(MIN)"))) / CDec(dtCal.Rows(0)("設定径間長(STEP)")))
            Else
                ONDOKAI = Math.Truncate((CDec(dtCal.Rows(1)("設定温度(MAX)")) - CDec(dtCal.Rows(1)("設定温度(MIN)"))) / CDec(dtCal.Rows(1)("設定温度(STEP)")))
                KAZ = Math.Truncate((CDec(dtCal.Rows(1)("設定径間長(MAX)")) - CDec(dtCal.Rows(1)("設定径間長(MIN)"))) / CDec(dtCal.Rows(1)("設定径間長(STEP)")))
            End If
        End If

        ' Turns the number of intervals into the number of points. In the example above, 4 becomes
        ' 5 temperature columns.
        ONDOKAI = ONDOKAI + 1
        ' cnt1 is 1-based and serves both as the Ondo index and as the second index of the T_ and
        ' D_ arrays.
        cnt1 = 1    '温度とフォントのカウンタ 

        ' EOF must be cleared on every call, because the engine only stops when a call sets it.
        eArgs.EOF = False
        ' Returning here skips both the text box updates and the j increment, so the last real row
        ' is j = KAZ.
        If j > KAZ Then eArgs.EOF = True : Exit Sub
        ' The span label always comes from S_cgs, whichever unit system is selected.
        Keikan_S.Text = "*  *  S = " & S_cgs(j).ToString & " [m] *  *"
        '(1)
        If ONDOKAI >= cnt1 Then
            ' Positive temperatures get an explicit plus sign: 15 prints as "+15", 0 as "0", and
            ' -5 as "-5".
            If Ondo(cnt1) > 0 Then
                t1.Text = "+" & Ondo(cnt1).ToString
            Else
                t1.Text = Ondo(cnt1).ToString
            End If
            ' CGS prints tension with one decimal place, for example 1234.56 becomes "1234.6".
            If FrmMain.rdoPrintCGS.Checked = True Then
                ty1.Text = Format(T_cgs(j, cnt1), "####0.0")
                d1.Text = Format(D_cgs(j, cnt1), "##0.00")
            Else
                ' The SI tension is divided by 1000 before printing, so 12345 prints as "12.345".
                ty1.Text = Format(T_si(j, cnt1) / 1000, "###0.000")
                d1.Text = Format(D_si(j, cnt1), "##0.00")
            End If
        End If

        '(2)
        cnt1 = cnt1 + 1
        ' Each numbered block repeats the same steps for the next column. If cnt1 exceeds ONDOKAI,
        ' that column's boxes are not assigned and keep whatever text they already held.
        If ONDOKAI >= cnt1 Then
            If Ondo(cnt1) > 0 Then
                t2.Text = "+" & Ondo(cnt1).ToString
            Else
                t2.Text = Ondo(cnt1).ToString
            End If
            If FrmMain.rdoPrintCGS.Checked = True Then
                ty2.Text = Format(T_cgs(j, cnt1), "####0.0")
                d2.Text = Format(D_cgs(j, cnt1), "##0.00")
            Else
                ty2.Text = Format(T_si(j, cnt1) / 1000, "###0.000")
                d2.Text = Format(D_si(j, cnt1), "##0.00")
            End If
        End If

        '(3)
        cnt1 = cnt1 + 1
        ' Third column, cnt1 = 3, same sign rule and unit formatting as the first.
        If ONDOKAI >= cnt1 Then
            If Ondo(cnt1) > 0 Then
                t3.Text = "+" & Ondo(cnt1).ToString
            Else
                t3.Text = Ondo(cnt1).ToString
            End If
            If FrmMain.rdoPrintCGS.Checked = True Then
                ty3.Text = Format(T_cgs(j, cnt1), "####0.0")
                d3.Text = Format(D_cgs(j, cnt1), "##0.00")
            Else
                ty3.Text = Format(T_si(j, cnt1) / 1000, "###0.000")
                d3.Text = Format(D_si(j, cnt1), "##0.00")
            End If
        End If

        '(4)
        cnt1 = cnt1 + 1
        If ONDOKAI >= cnt1 Then
            If Ondo(cnt1) > 0 Then
                t4.Text = "+" & Ondo(cnt1).ToString
            Else
                t4.Text = Ondo(cnt1).ToString
            End If
            If FrmMain.rdoPrintCGS.Checked = True Then
                ty4.Text = Format(T_cgs(j, cnt1), "####0.0")
                d4.Text = Format(D_cgs(j, cnt1), "##0.00")
            Else
                ty4.Text = Format(T_si(j, cnt1) / 1000, "###0.000")
                d4.Text = Format(D_si(j, cnt1), "##0.00")
            End If
        End If

        '(5)
        cnt1 = cnt1 + 1
        ' Fifth column. With 5 temperature points, this is the last block that writes anything.
        If ONDOKAI >= cnt1 Then
            If Ondo(cnt1) > 0 Then
                t5.Text = "+" & Ondo(cnt1).ToString
            Else
                t5.Text = Ondo(cnt1).ToString
            End If
            If FrmMain.rdoPrintCGS.Checked = True Then
                ty5.Text = Format(T_cgs(j, cnt1), "####0.0")
                d5.Text = Format(D_cgs(j, cnt1), "##0.00")
            Else
                ty5.Text = Format(T_si(j, cnt1) / 1000, "###0.000")
                d5.Text = Format(D_si(j, cnt1), "##0.00")
            End If
        End If

        '(6)
        cnt1 = cnt1 + 1
        If ONDOKAI >= cnt1 Then
            If Ondo(cnt1) > 0 Then
                t6.Text = "+" & Ondo(cnt1).ToString
            Else
                t6.Text = Ondo(cnt1).ToString
            End If
            If FrmMain.rdoPrintCGS.Checked = True Then
                ty6.Text = Format(T_cgs(j, cnt1), "####0.0")
                d6.Text = Format(D_cgs(j, cnt1), "##0.00")
            Else
                ty6.Text = Format(T_si(j, cnt1) / 1000, "###0.000")
                d6.Text = Format(D_si(j, cnt1), "##0.00")
            End If
        End If

        '(7)
        cnt1 = cnt1 + 1
        ' Seventh column. It is filled only when ONDOKAI is at least 7.
        If ONDOKAI >= cnt1 Then
            If Ondo(cnt1) > 0 Then
                t7.Text = "+" & Ondo(cnt1).ToString
            Else
                t7.Text = Ondo(cnt1).ToString
            End If
            If FrmMain.rdoPrintCGS.Checked = True Then
                ty7.Text = Format(T_cgs(j, cnt1), "####0.0")
                d7.Text = Format(D_cgs(j, cnt1), "##0.00")
            Else
                ty7.Text = Format(T_si(j, cnt1) / 1000, "###0.000")
                d7.Text = Format(D_si(j, cnt1), "##0.00")
            End If
        End If

        '(8)
        cnt1 = cnt1 + 1
        If ONDOKAI >= cnt1 Then
            If Ondo(cnt1) > 0 Then
                t8.Text = "+" & Ondo(cnt1).ToString
            Else
                t8.Text = Ondo(cnt1).ToString
            End If
            If FrmMain.rdoPrintCGS.Checked = True Then
                ty8.Text = Format(T_cgs(j, cnt1), "####0.0")
                d8.Text = Format(D_cgs(j, cnt1), "##0.00")
            Else
                ty8.Text = Format(T_si(j, cnt1) / 1000, "###0.000")
                d8.Text = Format(D_si(j, cnt1), "##0.00")
            End If
        End If

        '(9)
        cnt1 = cnt1 + 1
        ' Ninth column, cnt1 = 9.
        If ONDOKAI >= cnt1 Then
            If Ondo(cnt1) > 0 Then
                t9.Text = "+" & Ondo(cnt1).ToString
            Else
                t9.Text = Ondo(cnt1).ToString
            End If
            If FrmMain.rdoPrintCGS.Checked = True Then
                ty9.Text = Format(T_cgs(j, cnt1), "####0.0")
                d9.Text = Format(D_cgs(j, cnt1), "##0.00")
            Else
                ty9.Text = Format(T_si(j, cnt1) / 1000, "###0.000")
                d9.Text = Format(D_si(j, cnt1), "##0.00")
            End If
        End If

        '(10)
        cnt1 = cnt1 + 1
        ' The tenth block is the last column this row can show. Points beyond ten are never
        ' written. After this block, j is incremented so the next FetchData call moves to the next
        ' span.
        If ONDOKAI >= cnt1 Then
            If Ondo(cnt1) > 0 Then
                t10.Text = "+" & Ondo(cnt1).ToString
            Else
                t10.Text = Ondo(cnt1).ToString
            End If
            If FrmMain.rdoPrintCGS.Checked = True Then
                ty10.Text = Format(T_cgs(j, cnt1), "####0.0")
                d10.Text = Format(D_cgs(j, cnt1), "##0.00")
            Else
                ty10.Text = Format(T_si(j, cnt1) / 1000, "###0.000")
                d10.Text = Format(D_si(j, cnt1), "##0.00")
            End If
        End If

        '次ページ
        j = j + 1

    End Sub
End Class
