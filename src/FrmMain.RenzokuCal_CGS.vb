' Computes the tension, sag and conductor length of an overhead line for each section of
' consecutive spans, over a range of set temperatures, and then opens a report. RenzokuCal_CGS
' rebuilds the table dtCal and fills one row with the inputs and derived load values for the unit
' mode that cnt selects. It reads conductor data from the first row of dtSelectPowerLine and span
' data from S_cgs, TKS and H, and writes its results into T_cgs, D_cgs, L, SR, PSW and RenOndo.
' The stress for each temperature comes from a unit-step search on FNC followed by bisection, and
' the progress dialog passed in is disposed before the report opens.
Option Explicit On

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True once the calculation and report have run, and False when input is missing or
    ''' any step throws.
    ''' </summary>
    Public Function RenzokuCal_CGS(ByVal cnt As Integer, ByVal dlgCalc As dlgCalcNow) As Boolean
        Try
            ' Reset drops both rows and columns, so every call rebuilds the schema; without it,
            ' the input columns added below would raise a duplicate-name exception on a second
            ' call.
            dtCal.Reset()            'F_cgs> 計算用データテーブル 定義（定義）

            dtCal.Columns.Add("DEL1", GetType(Decimal))
            dtCal.Columns.Add("F1", GetType(Decimal))
            dtCal.Columns.Add("W1", GetType(Decimal))
            dtCal.Columns.Add("QH", GetType(Decimal))
            dtCal.Columns.Add("W2", GetType(Decimal))
            dtCal.Columns.Add("W3", GetType(Decimal))
            dtCal.Columns.Add("QL", GetType(Decimal))
            dtCal.Columns.Add("P3", GetType(Decimal))
            dtCal.Columns.Add("W4", GetType(Decimal))
            dtCal.Columns.Add("W5", GetType(Decimal))
            dtCal.Columns.Add("QK", GetType(Decimal))
            dtCal.Columns.Add("Sc", GetType(Decimal))
            dtCal.Columns.Add("TC1", GetType(Decimal))
            dtCal.Columns.Add("TEC1", GetType(Decimal))
            dtCal.Columns.Add("TC2", GetType(Decimal))
            dtCal.Columns.Add("TEC2", GetType(Decimal))
            dtCal.Columns.Add("M3", GetType(Decimal))
            dtCal.Columns.Add("K3", GetType(Decimal))
            dtCal.Columns.Add("Y", GetType(Decimal))
            dtCal.Columns.Add("Y1", GetType(Decimal))
            dtCal.Columns.Add("Y2", GetType(Decimal))
            dtCal.Columns.Add("YO", GetType(Decimal))

            Dim g As Decimal
            Dim strNaiyou_k As String 'K*単位用
            Dim strNaiyou_J_Keisan As String
            Dim renzokuSi As Decimal
            Dim stress() As Decimal
            Dim YO As Decimal

            ' cnt 0 selects CGS and any other value selects SI, where g = 9.80665 (so a Tmax of
            ' 1000 becomes 9806.65). cnt is also the row index, so only 0 or 1 fit the two rows
            ' added below.
            If cnt = 0 Then
                g = 1
                strNaiyou_J_Keisan = "重量"
                strNaiyou_k = "弾性係数_CGS"
                renzokuSi = 1
            Else              'SI単位


                g = 1 * 980665 / 100000
                strNaiyou_J_Keisan = "重量_SI" 'SI単位用               
                strNaiyou_k = "弾性係数_SI" 'SI単位用  
                renzokuSi = 1 * 980665 / 100000

            End If

            If NyuuryokuNullCheck() = True Then

                ' Two rows are added so that row cnt exists; only row cnt receives values.
                dtCal.Rows.Add()
                dtCal.Rows.Add()

                '張力が入力されている場合は列を追加する
                strTyuusyaku = (TxtTyuusyaku.Text)
                dtCal.Columns.Add("Ｔmax", GetType(Decimal))
                dtCal.Rows(cnt)("Ｔmax") = CDec(txtTmax.Text) * g

                dtCal.Columns.Add("高温季(温度)", GetType(Decimal))
                dtCal.Rows(cnt)("高温季(温度)") = CDec(txtKouonkiOndo.Text)
                dtCal.Columns.Add("高温季(風圧)", GetType(Decimal))

                If cnt = 0 Then
                    dtCal.Rows(cnt)("高温季(風圧)") = CDec(txtKouonkiFuatsu.Text)
                    kouFuatu = CDec(txtKouonkiFuatsu.Text)
                Else
                    ' In SI the stored wind pressure is scaled by 9.80665, but kouFuatu is also
                    ' divided by 1000. An input of 100 stores 980.665 in the row and 0.980665 in
                    ' kouFuatu.
                    dtCal.Rows(cnt)("高温季(風圧)") = CDec(txtKouonkiFuatsu.Text) * 1 * 980665 / 100000    'SI単位用
                    kouFuatu = CDec(txtKouonkiFuatsu.Text) * 1 * 980665 / 100000 / 1000       'SI単位用
                End If


                dtCal.Columns.Add("低温季(温度)", GetType(Decimal))
                dtCal.Rows(cnt)("低温季(温度)") = CDec(txtTeionkiOndo.Text)
                dtCal.Columns.Add("低温季(風圧)", GetType(Decimal))

                If cnt = 0 Then
                    dtCal.Rows(cnt)("低温季(風圧)") = CDec((txtTeionkiFuatsu.Text))
                    teiFuatu = CDec(txtTeionkiFuatsu.Text)
                Else
                    dtCal.Rows(cnt)("低温季(風圧)") = CDec(txtTeionkiFuatsu.Text) * 1 * 980665 / 100000    'SI単位用
                    teiFuatu = CDec(txtTeionkiFuatsu.Text) * 1 * 980665 / 100000 / 1000             'SI単位用
                End If

                dtCal.Columns.Add("着氷雪厚さ(設計)", GetType(Decimal))
                dtCal.Rows(cnt)("着氷雪厚さ(設計)") = CDec(txtSekkeiSurito.Text)

                dtCal.Columns.Add("設定温度(MIN)", GetType(Decimal))
                dtCal.Rows(cnt)("設定温度(MIN)") = CDec(txtMinSetOndo.Text)
                dtCal.Columns.Add("設定温度(MAX)", GetType(Decimal))
                dtCal.Rows(cnt)("設定温度(MAX)") = CDec(txtMaxSetOndo.Text)
                dtCal.Columns.Add("設定温度(STEP)", GetType(Decimal))
                dtCal.Rows(cnt)("設定温度(STEP)") = CDec(txtSetOndoStep.Text)

                dtCal.Columns.Add("風速", GetType(Decimal))
                dtCal.Rows(cnt)("風速") = CDec(txtFusoku.Text)

                dtCal.Columns.Add("着氷雪厚さ(計算)", GetType(Decimal))
                dtCal.Rows(cnt)("着氷雪厚さ(計算)") = CDec(txtKeisanSurito.Text)
                ' The second index of these arrays is ondoNo, which starts at 1, so at most ten
                ' set temperatures fit. An eleventh throws, and the Catch reports it as bad input.
                ReDim D_cgs(TK, 10) : ReDim T_cgs(TK, 10)

                ' DEL1 is weight per unit of total cross-section area and F1 is maximum tension
                ' per area, so the stresses solved below are per unit area.
                dtCal.Rows(cnt)("DEL1") = CDec(dtSelectPowerLine.Rows(0)(strNaiyou_J_Keisan)) / CDec(dtSelectPowerLine.Rows(0)("合計断面積"))
                dtCal.Rows(cnt)("F1") = CDec(dtCal.Rows(cnt)("Ｔmax")) / CDec(dtSelectPowerLine.Rows(0)("合計断面積"))
                dtCal.Rows(cnt)("W1") = CDec(dtCal.Rows(cnt)("高温季(風圧)")) * CDec(dtSelectPowerLine.Rows(0)("直径")) * 0.001D
                ' QH is the load factor for the high-temperature season: the resultant of weight
                ' and wind divided by weight, so it is at least 1. Weight 3 with W1 4 gives 5/3,
                ' about 1.667.
                dtCal.Rows(cnt)("QH") = Math.Sqrt((CDec(dtSelectPowerLine.Rows(0)(strNaiyou_J_Keisan)) ^ 2 + CDec(dtCal.Rows(cnt)("W1")) ^ 2)) / CDec(dtSelectPowerLine.Rows(0)(strNaiyou_J_Keisan))
                dtCal.Rows(cnt)("W2") = CDec(dtCal.Rows(cnt)("低温季(風圧)")) * (CDec(dtSelectPowerLine.Rows(0)("直径")) + 2 * CDec(dtCal.Rows(cnt)("着氷雪厚さ(設計)"))) * 0.001D
                ' hijyu weights the ice ring, whose area term is PAI·t·(d+t) for thickness t on
                ' diameter d. In SI the result is also scaled by renzokuSi.
                Dim hijyu As Decimal = 0.9D
                dtCal.Rows(cnt)("W3") = hijyu * PAI * CDec(dtCal.Rows(cnt)("着氷雪厚さ(設計)")) * (CDec(dtSelectPowerLine.Rows(0)("直径")) + CDec(dtCal.Rows(cnt)("着氷雪厚さ(設計)"))) * 0.001D * renzokuSi
                dtCal.Rows(cnt)("QL") = Math.Sqrt((CDec(dtSelectPowerLine.Rows(0)(strNaiyou_J_Keisan)) + CDec(dtCal.Rows(cnt)("W3"))) ^ 2 + CDec(dtCal.Rows(cnt)("W2")) ^ 2) / CDec(dtSelectPowerLine.Rows(0)(strNaiyou_J_Keisan))
                ' Wind pressure is taken as V²/16, so a wind speed of 40 gives 100 before SI
                ' scaling.
                dtCal.Rows(cnt)("P3") = CDec((1 / 16) * (CDec(dtCal.Rows(cnt)("風速")) ^ 2)) * renzokuSi
                dtCal.Rows(cnt)("W4") = CDec(dtCal.Rows(cnt)("P3")) * (CDec(dtSelectPowerLine.Rows(0)("直径")) + 2 * CDec(dtCal.Rows(cnt)("着氷雪厚さ(計算)"))) * 0.001D
                dtCal.Rows(cnt)("W5") = hijyu * PAI * CDec(dtCal.Rows(cnt)("着氷雪厚さ(計算)")) * (CDec(dtSelectPowerLine.Rows(0)("直径")) + CDec(dtCal.Rows(cnt)("着氷雪厚さ(計算)"))) * 0.001D * renzokuSi
                dtCal.Rows(cnt)("QK") = Math.Sqrt((CDec(dtSelectPowerLine.Rows(0)(strNaiyou_J_Keisan)) + CDec(dtCal.Rows(cnt)("W5"))) ^ 2 + (CDec(dtCal.Rows(cnt)("W4"))) ^ 2) / CDec(dtSelectPowerLine.Rows(0)(strNaiyou_J_Keisan))


                If CDec((dtCal.Rows(cnt)("QL"))) < CDec((dtCal.Rows(cnt)("QH"))) Then
                    ' Critical span from the difference between the two seasons' temperatures and
                    ' load factors. It is only computed when QL < QH.
                    dtCal.Rows(cnt)("Sc") = CDec(dtCal.Rows(cnt)("F1")) / CDec(dtCal.Rows(cnt)("DEL1")) * Math.Sqrt(24 * CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (CDec(dtCal.Rows(cnt)("高温季(温度)")) - CDec(dtCal.Rows(cnt)("低温季(温度)"))) / (CDec(dtCal.Rows(cnt)("QH")) ^ 2 - CDec(dtCal.Rows(cnt)("QL")) ^ 2))
                Else
                    dtCal.Rows(cnt)("Sc") = 0
                End If

                ' TC1/TEC1 and TC2/TEC2 are the temperature and tension derived from each season's
                ' load factor.
                dtCal.Rows(cnt)("TC1") = CDec(dtCal.Rows(cnt)("高温季(温度)")) + ((CDec(dtCal.Rows(cnt)("F1")) * (1 - 1 / CDec(dtCal.Rows(cnt)("QH")))) / CDec(dtSelectPowerLine.Rows(0)("線膨張係数"))) / CDec(dtSelectPowerLine.Rows(0)(strNaiyou_k))
                dtCal.Rows(cnt)("TEC1") = CDec(dtCal.Rows(cnt)("Ｔmax")) / CDec(dtCal.Rows(cnt)("QH"))

                dtCal.Rows(cnt)("TC2") = CDec(dtCal.Rows(cnt)("低温季(温度)")) + ((CDec(dtCal.Rows(cnt)("F1")) * (1 - 1 / CDec(dtCal.Rows(cnt)("QL")))) / CDec(dtSelectPowerLine.Rows(0)("線膨張係数"))) / CDec(dtSelectPowerLine.Rows(0)(strNaiyou_k))

                dtCal.Rows(cnt)("TEC2") = CDec(dtCal.Rows(cnt)("Ｔmax")) / CDec(dtCal.Rows(cnt)("QL"))

                ReDim SR(TK) : ReDim PSW(TK) : ReDim L(TK, 10)

                ' k is the first span and i the last span of the section being processed.
                Dim k As Integer = 1

                Dim i As Integer = 1

                ' A nonzero TKS(i+1) marks the support that ends a section. For example, with TK=5
                ' and TKS(2..5) = 0,1,0,0 the sections are spans 1–2 and 3–4, and the loop then
                ' stops because 6 > 5.
                While i + 1 <= TK    'TK:摘要の数

                    Dim s1_CGS As Decimal = 0
                    Dim s2_CGS As Decimal = 0

                    While TKS(i + 1) = 0
                        s1_CGS = s1_CGS + S_cgs(i)
                        s2_CGS = s2_CGS + S_cgs(i) ^ 3
                        If i + 1 = TK Then
                            Exit While
                        Else
                            i = i + 1
                        End If
                    End While

                    ' PSW is set to 1 when the section holds a single span.
                    If i = k Then
                        PSW(i) = 1
                    End If

                    ' A section that runs to a last support with a zero entry already added its
                    ' last span in the loop above.
                    If TKS(i + 1) <> 0 Then
                        s1_CGS = s1_CGS + S_cgs(i)
                        s2_CGS = s2_CGS + S_cgs(i) ^ 3
                    End If

                    For j As Integer = k To i
                        ' Each span in the section gets the same ruling span, √(Σs³/Σs). Spans of
                        ' 100 and 200 give √(9,000,000/300) ≈ 173.2. If the span lengths sum to
                        ' zero the division throws and the Catch handles it.
                        SR(j) = Math.Sqrt(s2_CGS / s1_CGS)
                    Next

                    Dim n As Integer = 1   '最初の支線はとばすため n=1をセット

                    ' stress is indexed from 1, with one entry per temperature. Entries left from
                    ' the previous section are overwritten in the same order.
                    ReDim Preserve stress(n)

                    Dim TS As Integer     '設定温度
                    ' TS is Integer, so the Decimal bounds and step from the row are converted and
                    ' fractional settings are rounded.
                    For TS = dtCal.Rows(cnt)("設定温度(MIN)") To dtCal.Rows(cnt)("設定温度(MAX)") Step dtCal.Rows(cnt)("設定温度(STEP)")

                        ' This chooses the reference season. Sc = 0 or a ruling span at or below
                        ' Sc uses QL and the low-season temperature; a ruling span longer than Sc
                        ' uses QH and the high-season temperature. "k3" and "K3" name the same
                        ' column because DataTable column lookup ignores case here.
                        If CDec(dtCal.Rows(cnt)("Sc")) = 0 Then

                            dtCal.Rows(cnt)("k3") = CDec(dtCal.Rows(cnt)("F1")) - (CDec(dtCal.Rows(cnt)("QL")) * CDec(dtCal.Rows(cnt)("DEL1"))) ^ 2 * SR(i) ^ 2 * CDec(dtSelectPowerLine.Rows(0)(strNaiyou_k)) / (24 * (CDec(dtCal.Rows(cnt)("F1"))) ^ 2)
                            dtCal.Rows(cnt)("k3") = -(CDec(dtCal.Rows(cnt)("k3")) - CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (TS - CDec(dtCal.Rows(cnt)("低温季(温度)"))) * CDec(dtSelectPowerLine.Rows(0)(strNaiyou_k)))

                        ElseIf SR(i) > CDec(dtCal.Rows(cnt)("Sc")) Then

                            dtCal.Rows(cnt)("k3") = CDec(dtCal.Rows(cnt)("F1")) - (CDec(dtCal.Rows(cnt)("QH")) * CDec(dtCal.Rows(cnt)("DEL1"))) ^ 2 * SR(i) ^ 2 * CDec(dtSelectPowerLine.Rows(0)(strNaiyou_k)) / (24 * (CDec(dtCal.Rows(cnt)("F1"))) ^ 2)
                            dtCal.Rows(cnt)("k3") = -(CDec(dtCal.Rows(cnt)("k3")) - CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (TS - CDec(dtCal.Rows(cnt)("高温季(温度)"))) * CDec(dtSelectPowerLine.Rows(0)(strNaiyou_k)))

                        Else

                            dtCal.Rows(cnt)("k3") = CDec(dtCal.Rows(cnt)("F1")) - (CDec(dtCal.Rows(cnt)("QL")) * CDec(dtCal.Rows(cnt)("DEL1"))) ^ 2 * SR(i) ^ 2 * CDec(dtSelectPowerLine.Rows(0)(strNaiyou_k)) / (24 * (CDec(dtCal.Rows(cnt)("F1"))) ^ 2)
                            dtCal.Rows(cnt)("k3") = -(CDec(dtCal.Rows(cnt)("k3")) - CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (TS - CDec(dtCal.Rows(cnt)("低温季(温度)"))) * CDec(dtSelectPowerLine.Rows(0)(strNaiyou_k)))

                        End If

                        ' M3 uses QK, the load under the calculation conditions, together with the
                        ' section's ruling span.
                        dtCal.Rows(cnt)("M3") = ((CDec(dtCal.Rows(cnt)("QK")) * CDec(dtCal.Rows(cnt)("DEL1"))) ^ 2 * SR(i) ^ 2 * CDec(dtSelectPowerLine.Rows(0)(strNaiyou_k))) / 24
                        Dim Y As Decimal = 0
                        ' Y counts up from 0 until FNC turns positive, which leaves a bracket
                        ' [Y−1, Y] where FNC changes sign.
                        dtCal.Rows(cnt)("Y") = FNC(Y, dtCal.Rows(cnt)("K3"), dtCal.Rows(cnt)("M3"))

                        While CDec(dtCal.Rows(cnt)("Y")) <= 0
                            Y = Y + 1
                            dtCal.Rows(cnt)("Y") = FNC(Y, dtCal.Rows(cnt)("K3"), dtCal.Rows(cnt)("M3"))
                        End While

                        Dim YLow As Decimal = Y - 1
                        Dim YHigh As Decimal = Y
                        Dim YPrev As Decimal

                        ' The bracket ends are evaluated here, and YO keeps the last value for the
                        ' stall test below.
                        Do
                            dtCal.Rows(cnt)("Y1") = FNC(YLow, dtCal.Rows(cnt)("K3"), dtCal.Rows(cnt)("M3"))
                            dtCal.Rows(cnt)("Y2") = FNC(YHigh, dtCal.Rows(cnt)("K3"), dtCal.Rows(cnt)("M3"))
                            YPrev = YLow
                            dtCal.Rows(cnt)("YO") = dtCal.Rows(cnt)("Y1")
                        Loop While (YLow >= YHigh) OrElse (Math.Sign(CDec(dtCal.Rows(cnt)("Y1"))) = Math.Sign(CDec(dtCal.Rows(cnt)("Y2"))))

                        ' This is bisection. For the bracket [3,4], if FNC(3.5) has the sign of
                        ' FNC(3), YLow moves to 3.5. The loop ends on an exact zero at either end,
                        ' when the midpoint stops changing at Decimal precision, or when FNC
                        ' repeats its previous value.
                        Do

                            If CDec(dtCal.Rows(cnt)("Y1")) = 0 Then Y = YLow : Exit Do
                            If CDec(dtCal.Rows(cnt)("Y2")) = 0 Then Y = YHigh : Exit Do

                            Y = (YLow + YHigh) / 2
                            dtCal.Rows(cnt)("Y") = FNC(Y, dtCal.Rows(cnt)("K3"), dtCal.Rows(cnt)("M3"))

                            If Y = YPrev Then Exit Do
                            If CDec(dtCal.Rows(cnt)("Y")) = CDec(dtCal.Rows(cnt)("YO")) Then Exit Do

                            If Math.Sign(CDec(dtCal.Rows(cnt)("Y"))) = Math.Sign(CDec(dtCal.Rows(cnt)("Y1"))) Then
                                YLow = Y
                                dtCal.Rows(cnt)("Y1") = dtCal.Rows(cnt)("Y")
                            End If

                            If Math.Sign(CDec(dtCal.Rows(cnt)("Y"))) = Math.Sign(CDec(dtCal.Rows(cnt)("Y2"))) Then
                                YHigh = Y
                                dtCal.Rows(cnt)("Y2") = dtCal.Rows(cnt)("Y")
                            End If

                            YPrev = Y : dtCal.Rows(cnt)("YO") = dtCal.Rows(cnt)("Y")

                            ' While both ends have the same sign, both values are evaluated again.
                            Do While Math.Sign(CDec(dtCal.Rows(cnt)("Y1"))) = Math.Sign(CDec(dtCal.Rows(cnt)("Y2")))
                                Do
                                    dtCal.Rows(cnt)("Y1") = FNC(YLow, dtCal.Rows(cnt)("K3"), dtCal.Rows(cnt)("M3"))
                                    dtCal.Rows(cnt)("Y2") = FNC(YHigh, dtCal.Rows(cnt)("K3"), dtCal.Rows(cnt)("M3"))
                                    YPrev = YLow : YO = CDec(dtCal.Rows(cnt)("Y1"))
                                    dtCal.Rows(cnt)("YO") = dtCal.Rows(cnt)("Y1")
                                Loop While YLow >= YHigh
                            Loop
                        Loop

                        ' Index n follows the temperature order, matching ondoNo below.
                        stress(n) = Y
                        ' n advances once per temperature, matching ondoNo in the loop below.
                        n = n + 1             '配列 stressの要素数を加える

                        ReDim Preserve stress(n)

                    Next TS

                    ' stress holds one value per temperature for the whole section, so every span
                    ' k..i reuses it with its own length.
                    For n = k To i

                        ' ondoNo restarts at 1 for each span so it lines up with the stress
                        ' entries.
                        Dim ondoNo As Integer = 1
                        For TS = dtCal.Rows(cnt)("設定温度(MIN)") To dtCal.Rows(cnt)("設定温度(MAX)") Step dtCal.Rows(cnt)("設定温度(STEP)")

                            ' RenOndo is rewritten with the same temperature list for every span.
                            ReDim Preserve RenOndo(ondoNo)
                            RenOndo(ondoNo) = TS

                            ' Tension is stress times total area, rounded to 0.1 away from zero,
                            ' so 1234.56 becomes 1234.6.
                            T_cgs(n, ondoNo) = stress(ondoNo) * CDec(dtSelectPowerLine.Rows(0)("合計断面積"))
                            T_cgs(n, ondoNo) = Math.Round(T_cgs(n, ondoNo) * 10, 0, MidpointRounding.AwayFromZero) / 10  '四捨五入
                            ' Sag is DEL1·QK·S²/(8σ), using the section's stress with this span's
                            ' own length and the unrounded stress. With DEL1·QK 0.01, S 100 and σ
                            ' 5 this gives 2.5.
                            D_cgs(n, ondoNo) = (CDec(dtCal.Rows(cnt)("DEL1")) * CDec(dtCal.Rows(cnt)("QK"))) * (S_cgs(n) ^ 2) / (8 * stress(ondoNo))
                            D_cgs(n, ondoNo) = Math.Round(D_cgs(n, ondoNo) * 100, 0, MidpointRounding.AwayFromZero) / 100  '四捨五入

                            If S_cgs(n) <> 0 Then
                                ' Length is S(1+8(D/S)²/3)+H²/(2S), using H(n+1). S 100, D 2 and H
                                ' 0 give 100.1067, which rounds to 100.11. A zero-length span
                                ' keeps L at the 0 set by the ReDim.
                                L(n, ondoNo) = S_cgs(n) * (1 + 8 * (D_cgs(n, ondoNo) / S_cgs(n)) ^ 2 / 3) + (H((n + 1)) ^ 2 / (2 * S_cgs(n)))
                            End If

                            L(n, ondoNo) = Math.Round(L(n, ondoNo) * 100, 0, MidpointRounding.AwayFromZero) / 100  '四捨五入
                            ondoNo = ondoNo + 1

                        Next TS

                    Next n

                    ' The next section starts at the span after the boundary.
                    k = i + 1
                    i = i + 1

                End While

            Else
                ' Missing input returns False with no message here.
                Exit Function
            End If

        Catch ex As Exception
            ' Any exception raised above lands here, including unparseable text, a zero divisor or
            ' an index past the array bounds.
            Gslsn08.Win.Forms.MessageBoxCust.Show("入力項目の値が正しくありません、再度入力して下さい。", "入力項目の値確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return (False)
        Finally
            ' This runs on every path out of the Try, including the early Exit Function and Return
            ' False.
            dlgCalc.Dispose()
        End Try


        ' The report is reached only after the calculation block completes.
        Dim frmReport As New FrmActiveReport

        ' Exceptions from the report are ignored, and the method still returns True.
        Try
            frmReport.ServeRepName("弛度張力計算検討結果(連続径間)")
            frmReport.ShowInTaskbar = False
            frmReport.ShowDialog()

        Catch exRef As Exception
        Finally
            ' The form is disposed after its modal dialog closes.
            frmReport.Dispose()
        End Try

        Return (True)

    End Function
End Class
