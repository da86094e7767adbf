' Computes single-span sag and tension tables for an overhead conductor over a grid of span
' lengths and temperatures, in CGS units when cnt is 0 and SI units otherwise, then shows a
' report. Form inputs and the conductor row in dtSelectPowerLine fill row cnt of the shared table
' dtCal with unit load, stress, load factors and a switchover span Sc. For each span and
' temperature, K3 and M3 are built and a root of FNC is found by integer stepping followed by
' bisection. That root times the total cross-section gives tension, and it also yields the sag.
' Results are left in the shared arrays S_cgs, Ondo and T_cgs/D_cgs or T_si/D_si before the report
' form opens modally.
Option Strict On

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " 単独径間用COMMON "

    ''' <summary>
    ''' Only cnt 0 and 1 work: dtCal has two rows, so a higher cnt throws and reaches the catch, and
    ''' the SI sag reads Rows(1). Returns True once the report step is reached, and False on a
    ''' failed input check or any calculation error.
    ''' </summary>
    Public Function TandokuCal_CGS(ByVal cnt As Integer) As Boolean
        Dim frmReport As FrmActiveReport

        Dim J As Integer
        Dim K_cgs As Decimal
        Dim KI_cgs As Decimal
        Dim keisu As Decimal
        Dim A_cgs As Decimal()
        Dim intCnt As Integer
        Dim weightCol As String
        Dim eiColName As String
        Dim intNum As Integer
        Dim hijyu As Decimal
        Dim AI As Decimal
        Dim XI As Decimal
        Dim X_v As Decimal
        Dim Z As Decimal
        Dim prevJ As Decimal

        ' Reset also clears the columns, so the Columns.Add calls that follow do not collide with
        ' names from an earlier call.
        Try
            ' Both rows are added so that Rows(cnt) exists; only row cnt is filled.
            dtCal.Reset()

            intCnt = 0
            '設計データテーブル定義
            dtCal.Columns.Add("Ｔmax", GetType(Decimal))
            dtCal.Columns.Add("高温季(温度)", GetType(Decimal))
            dtCal.Columns.Add("高温季(風圧)", GetType(Decimal))
            dtCal.Columns.Add("低温季(温度)", GetType(Decimal))
            dtCal.Columns.Add("低温季(風圧)", GetType(Decimal))
            dtCal.Columns.Add("設定温度(MIN)", GetType(Decimal))
            dtCal.Columns.Add("設定温度(MAX)", GetType(Decimal))
            dtCal.Columns.Add("設定温度(STEP)", GetType(Decimal))
            dtCal.Columns.Add("設定径間長(MIN)", GetType(Decimal))
            dtCal.Columns.Add("設定径間長(MAX)", GetType(Decimal))
            dtCal.Columns.Add("設定径間長(STEP)", GetType(Decimal))
            dtCal.Columns.Add("風速", GetType(Decimal))
            dtCal.Columns.Add("着氷雪厚さ(計算)", GetType(Decimal))
            dtCal.Columns.Add("着氷雪厚さ(設計)", GetType(Decimal))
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

            dtCal.Rows.Add()
            dtCal.Rows.Add()

            intCnt = 0
            K_cgs = 0
            intNum = 0
            KI_cgs = 0
            AI = 0
            XI = 0
            Z = 0
            A_cgs = Nothing
            prevJ = 0

            ' In SI mode, keisu is standard gravity (9.80665). It scales Tmax, the ice weights and
            ' P3, and the two wind pressures are scaled separately below.
            If cnt = 0 Then
                keisu = 1
                weightCol = "重量"
                eiColName = "弾性係数_CGS"
            Else
                keisu = 9.80665D
                weightCol = "重量_SI"
                eiColName = "弾性係数_SI"
            End If

            ' A failed check leaves the function through Exit Function, which returns the Boolean
            ' default False without opening the report.
            If NyuuryokuNullCheck() = False Then
                Exit Function
            End If

            strTyuusyaku = Me.TxtTyuusyaku.Text

            ' CDec on empty or non-numeric text throws, and the catch turns that into the input
            ' warning.
            dtCal.Rows(cnt)("Ｔmax") = CDec(Me.txtTmax.Text) * keisu

            dtCal.Rows(cnt)("高温季(温度)") = CDec(Me.txtKouonkiOndo.Text)
            If cnt = 0 Then
                dtCal.Rows(cnt)("高温季(風圧)") = CDec(Me.txtKouonkiFuatsu.Text)
                kouFuatu = CDec(Me.txtKouonkiFuatsu.Text)
            Else
                dtCal.Rows(cnt)("高温季(風圧)") = CDec(Me.txtKouonkiFuatsu.Text) * 9.80665D
                ' The shared kouFuatu (and teiFuatu below) gets the SI pressure divided by 1000.
                ' An input of 100 stores 980.665 in the table and 0.980665 in the field.
                kouFuatu = CDec(Me.txtKouonkiFuatsu.Text) * 9.80665D / 1000
            End If
            dtCal.Rows(cnt)("低温季(温度)") = CDec(Me.txtTeionkiOndo.Text)
            If cnt = 0 Then
                dtCal.Rows(cnt)("低温季(風圧)") = CDec(Me.txtTeionkiFuatsu.Text)
                teiFuatu = CDec(Me.txtTeionkiFuatsu.Text)
            Else
                dtCal.Rows(cnt)("低温季(風圧)") = CDec(Me.txtTeionkiFuatsu.Text) * 9.80665D
                teiFuatu = CDec(Me.txtTeionkiFuatsu.Text) * 9.80665D / 1000
            End If
            dtCal.Rows(cnt)("着氷雪厚さ(設計)") = CDec(Me.txtSekkeiSurito.Text)
            dtCal.Rows(cnt)("設定温度(MIN)") = CDec(Me.txtMinSetOndo.Text)
            dtCal.Rows(cnt)("設定温度(MAX)") = CDec(Me.txtMaxSetOndo.Text)
            dtCal.Rows(cnt)("設定温度(STEP)") = CDec(Me.txtSetOndoStep.Text)
            dtCal.Rows(cnt)("設定径間長(MIN)") = CDec(Me.txtMinkeikan.Text)
            dtCal.Rows(cnt)("設定径間長(MAX)") = CDec(Me.txtMaxKeikan.Text)
            dtCal.Rows(cnt)("設定径間長(STEP)") = CDec(Me.txtKeikanStep.Text)
            dtCal.Rows(cnt)("風速") = CDec(Me.txtFusoku.Text)
            dtCal.Rows(cnt)("着氷雪厚さ(計算)") = CDec(Me.txtKeisanSurito.Text)

            '2009/03/19 DEL1の計算に係る変更 MIN⇒始まり
            dtCal.Rows(cnt)("DEL1") = CDec(dtSelectPowerLine.Rows(0)(weightCol)) / CDec(dtSelectPowerLine.Rows(0)("合計断面積"))
            '2009/03/19 DEL1の計算に係る変更 MIN⇒終わり


            dtCal.Rows(cnt)("F1") = CDec(dtCal.Rows(cnt)("Ｔmax")) / CDec(dtSelectPowerLine.Rows(0)("合計断面積"))
            ' Wind load per unit length is pressure times diameter, with 0.001 converting the
            ' diameter from millimetres.
            dtCal.Rows(cnt)("W1") = CDec(dtCal.Rows(cnt)("高温季(風圧)")) * CDec(dtSelectPowerLine.Rows(0)("直径")) * 0.001D
            ' QH is the resultant of weight and wind load divided by the weight. Weight 3 and W1 4
            ' give 5/3. A zero weight throws and reaches the catch.
            dtCal.Rows(cnt)("QH") = (System.Math.Sqrt((CDec(dtSelectPowerLine.Rows(0)(weightCol)) ^ 2 + CDec(dtCal.Rows(cnt)("W1")) ^ 2))) / CDec(dtSelectPowerLine.Rows(0)(weightCol))

            ' The iced outside diameter, d plus twice the ice thickness, carries the low-season
            ' wind.
            dtCal.Rows(cnt)("W2") = CDec(dtCal.Rows(cnt)("低温季(風圧)")) * (CDec(dtSelectPowerLine.Rows(0)("直径")) + 2 * CDec(dtCal.Rows(cnt)("着氷雪厚さ(設計)"))) * 0.001D
            hijyu = 0.9D
            ' π·t·(d+t) is the area of a ring of thickness t around diameter d; d 20 and t 6 give
            ' 490.09, and times hijyu and 0.001 give 0.441.
            dtCal.Rows(cnt)("W3") = hijyu * PAI * CDec(dtCal.Rows(cnt)("着氷雪厚さ(設計)")) * (CDec(dtSelectPowerLine.Rows(0)("直径")) + CDec(dtCal.Rows(cnt)("着氷雪厚さ(設計)"))) * 0.001D * keisu
            ' Ice weight W3 is added to the bare weight before combining with wind W2, so QL grows
            ' with both ice and wind.
            dtCal.Rows(cnt)("QL") = (Math.Sqrt((CDec(dtSelectPowerLine.Rows(0)(weightCol)) + CDec(dtCal.Rows(cnt)("W3"))) ^ 2 + CDec(dtCal.Rows(cnt)("W2")) ^ 2)) / CDec(dtSelectPowerLine.Rows(0)(weightCol))

            '2009/03/19 風圧荷重の計算に係る変更 MIN⇒始まり
            dtCal.Rows(cnt)("P3") = CDec(0.0625 * CDec(dtCal.Rows(cnt)("風速")) ^ 2) * keisu
            '2009/03/19 風圧荷重の計算に係る変更 MIN⇒終わり

            dtCal.Rows(cnt)("W4") = CDec(dtCal.Rows(cnt)("P3")) * (CDec(dtSelectPowerLine.Rows(0)("直径")) + 2 * CDec(dtCal.Rows(cnt)("着氷雪厚さ(計算)"))) * 0.001D
            ' P3 above is 0.0625·v². Wind speed 40 gives 100, or 980.665 in SI. W4 and W5 repeat
            ' the W2/W3 formulas with the calculation ice thickness and P3, and they feed QK.
            dtCal.Rows(cnt)("W5") = hijyu * PAI * CDec(dtCal.Rows(cnt)("着氷雪厚さ(計算)")) * (CDec(dtSelectPowerLine.Rows(0)("直径")) + CDec(dtCal.Rows(cnt)("着氷雪厚さ(計算)"))) * 0.001D * keisu
            dtCal.Rows(cnt)("QK") = (Math.Sqrt((CDec(dtSelectPowerLine.Rows(0)(weightCol)) + CDec(dtCal.Rows(cnt)("W5"))) ^ 2 + CDec(dtCal.Rows(cnt)("W4")) ^ 2)) / CDec(dtSelectPowerLine.Rows(0)(weightCol))

            ' QL equal to QH takes the Else branch, since the low season then governs every span.
            ' A high-season temperature below the low-season one puts a negative value under the
            ' root; the resulting non-finite Double cannot be stored in the Decimal column and ends
            ' in the catch.
            If CDec(dtCal.Rows(cnt)("QL")) < CDec(dtCal.Rows(cnt)("QH")) Then
                dtCal.Rows(cnt)("Sc") = (CDec(dtCal.Rows(cnt)("F1")) / CDec(dtCal.Rows(cnt)("DEL1"))) * (Math.Sqrt((24 * CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (CDec(dtCal.Rows(cnt)("高温季(温度)")) - CDec(dtCal.Rows(cnt)("低温季(温度)")))) / (CDec(dtCal.Rows(cnt)("QH")) ^ 2 - CDec(dtCal.Rows(cnt)("QL")) ^ 2)))
            Else
                dtCal.Rows(cnt)("Sc") = 0D
            End If


            ' TC1 is the high-season temperature plus F1·(1−1/QH)/(α·E), and TC2 is the same with
            ' QL and the low-season temperature. TEC1 and TEC2 are Tmax divided by each factor.
            dtCal.Rows(cnt)("TC1") = CDec(dtCal.Rows(cnt)("高温季(温度)")) + ((CDec(dtCal.Rows(cnt)("F1")) * (1 - 1 / CDec(dtCal.Rows(cnt)("QH")))) / CDec(dtSelectPowerLine.Rows(0)("線膨張係数"))) / CDec(dtSelectPowerLine.Rows(0)(eiColName))
            dtCal.Rows(cnt)("TEC1") = CDec(dtCal.Rows(cnt)("Ｔmax")) / CDec(dtCal.Rows(cnt)("QH"))
            dtCal.Rows(cnt)("TC2") = CDec(dtCal.Rows(cnt)("低温季(温度)")) + ((CDec(dtCal.Rows(cnt)("F1")) * (1 - 1 / CDec(dtCal.Rows(cnt)("QL")))) / CDec(dtSelectPowerLine.Rows(0)("線膨張係数"))) / CDec(dtSelectPowerLine.Rows(0)(eiColName))
            dtCal.Rows(cnt)("TEC2") = CDec(dtCal.Rows(cnt)("Ｔmax")) / CDec(dtCal.Rows(cnt)("QL"))

            If J = 0 Then
                ' J is the last span index. MIN 100, MAX 500 and STEP 50 give 8, so 9 spans sit at
                ' indices 0 to 8. A STEP of 0 throws into the catch. J is a local starting at 0,
                ' so this block runs on every call.
                J = CInt(Math.Truncate((CDec(dtCal.Rows(cnt)("設定径間長(MAX)")) - CDec(dtCal.Rows(cnt)("設定径間長(MIN)"))) / CDec(dtCal.Rows(cnt)("設定径間長(STEP)"))))

                ' The 2-D arrays are made anew: ReDim Preserve may change only their last
                ' dimension, and the slots the sheet reads are written again below.
                ReDim Preserve S_cgs(J)
                ReDim T_cgs(J, 10)
                ReDim D_cgs(J, 10)
                ReDim T_si(J, 10)
                ReDim D_si(J, 10)

            End If

            ' J is recomputed from the same row values, so the resize under the comparison only
            ' matters if those values differ.
            prevJ = CDec(J)

            J = CInt(Math.Truncate((CDec(dtCal.Rows(cnt)("設定径間長(MAX)")) - CDec(dtCal.Rows(cnt)("設定径間長(MIN)"))) / CDec(dtCal.Rows(cnt)("設定径間長(STEP)"))))

            If CDec(J) <> prevJ Then
                ReDim Preserve S_cgs(J)
                ReDim Preserve T_cgs(J, 10)
                ReDim Preserve D_cgs(J, 10)
                ReDim Preserve T_si(J, 10)
                ReDim Preserve D_si(J, 10)
            End If


            ' Each pass handles one span length. intCnt counts passes from 0 and indexes S_cgs and
            ' the first dimension of T/D; the pass count equals J+1, which fits the arrays sized
            ' above.
            For K_cgs = CDec(dtCal.Rows(cnt)("設定径間長(MIN)")) To CDec(dtCal.Rows(cnt)("設定径間長(MAX)")) Step CDec(dtCal.Rows(cnt)("設定径間長(STEP)"))

                '配列に径間を保存
                intNum = 1
                ' A_cgs holds one root per temperature from index 1 upward. intNum restarts at 1
                ' for each span, so slots are overwritten and index 0 stays unused.
                ReDim Preserve A_cgs(intNum)
                For KI_cgs = CDec(dtCal.Rows(cnt)("設定温度(MIN)")) To CDec(dtCal.Rows(cnt)("設定温度(MAX)")) Step CDec(dtCal.Rows(cnt)("設定温度(STEP)"))

                    ' Written before K3 and M3 read it; the value is the same on every temperature
                    ' pass of a span.
                    S_cgs(intCnt) = K_cgs


                    ' Chooses the reference state. When Sc is 0 or the span is at most Sc, the
                    ' low-season factor QL and low-season temperature are used. Longer spans use
                    ' QH and the high-season temperature. K3 is −(F1 − (Q·DEL1)²·S²·E/(24·F1²) −
                    ' α·(t − tref)·E).
                    If CDec(dtCal.Rows(cnt)("Sc")) = 0 Then
                        dtCal.Rows(cnt)("K3") = CDbl(CDec(dtCal.Rows(cnt)("F1"))) - Math.Pow(CDec(dtCal.Rows(cnt)("QL")) * CDec(dtCal.Rows(cnt)("DEL1")), 2) * Math.Pow(S_cgs(intCnt), 2) * CDbl(CDec(dtSelectPowerLine.Rows(0)(eiColName))) / (24 * Math.Pow(CDec(dtCal.Rows(cnt)("F1")), 2))
                        dtCal.Rows(cnt)("K3") = -(CDec(dtCal.Rows(cnt)("K3")) - CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (KI_cgs - CDec(dtCal.Rows(cnt)("低温季(温度)"))) * CDec(dtSelectPowerLine.Rows(0)(eiColName)))
                    ElseIf S_cgs(intCnt) > CDec(dtCal.Rows(cnt)("Sc")) Then
                        dtCal.Rows(cnt)("K3") = CDbl(CDec(dtCal.Rows(cnt)("F1"))) - Math.Pow(CDec(dtCal.Rows(cnt)("QH")) * CDec(dtCal.Rows(cnt)("DEL1")), 2) * Math.Pow(S_cgs(intCnt), 2) * CDbl(CDec(dtSelectPowerLine.Rows(0)(eiColName))) / (24 * Math.Pow(CDec(dtCal.Rows(cnt)("F1")), 2))
                        dtCal.Rows(cnt)("K3") = -(CDec(dtCal.Rows(cnt)("K3")) - CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (KI_cgs - CDec(dtCal.Rows(cnt)("高温季(温度)"))) * CDec(dtSelectPowerLine.Rows(0)(eiColName)))
                    Else
                        dtCal.Rows(cnt)("K3") = CDbl(CDec(dtCal.Rows(cnt)("F1"))) - Math.Pow(CDec(dtCal.Rows(cnt)("QL")) * CDec(dtCal.Rows(cnt)("DEL1")), 2) * Math.Pow(S_cgs(intCnt), 2) * CDbl(CDec(dtSelectPowerLine.Rows(0)(eiColName))) / (24 * Math.Pow(CDec(dtCal.Rows(cnt)("F1")), 2))
                        dtCal.Rows(cnt)("K3") = -(CDec(dtCal.Rows(cnt)("K3")) - CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (KI_cgs - CDec(dtCal.Rows(cnt)("低温季(温度)"))) * CDec(dtSelectPowerLine.Rows(0)(eiColName)))
                    End If

                    ' M3 is (QK·DEL1)²·S²·E/24 and carries the calculation-condition load factor
                    ' into the state being solved.
                    dtCal.Rows(cnt)("M3") = Math.Pow(CDec(dtCal.Rows(cnt)("QK")) * CDec(dtCal.Rows(cnt)("DEL1")), 2) * Math.Pow(S_cgs(intCnt), 2) * CDbl(CDec(dtSelectPowerLine.Rows(0)(eiColName))) / 24

                    ' X_v climbs from 0 in whole units until FNC turns positive. When FNC at X_v−1
                    ' is not positive, this brackets a sign change inside one unit.
                    X_v = 0

                    dtCal.Rows(cnt)("Y") = FNC(X_v, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                    Do Until CDec(dtCal.Rows(cnt)("Y")) > 0
                        X_v = X_v + 1
                        dtCal.Rows(cnt)("Y") = FNC(X_v, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                    Loop

                    ' If FNC is already positive at 0, the bracket becomes −1 to 0.
                    AI = X_v - 1
                    XI = X_v

                    ' Loads the end values Y1 and Y2 and seeds Z and YO, the previous point and
                    ' value, with the AI end for the stop tests of the bisection.
                    Do
                        dtCal.Rows(cnt)("Y1") = FNC(AI, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                        dtCal.Rows(cnt)("Y2") = FNC(XI, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                        Z = AI
                        dtCal.Rows(cnt)("YO") = dtCal.Rows(cnt)("Y1")

                    Loop While AI >= XI OrElse Math.Sign(CDec(dtCal.Rows(cnt)("Y1"))) = Math.Sign(CDec(dtCal.Rows(cnt)("Y2")))

                    ' Bisection. An exact zero at either end is returned at once.
                    Do
                        If CDec(dtCal.Rows(cnt)("Y1")) = 0 Then
                            X_v = AI
                            Exit Do
                        ElseIf CDec(dtCal.Rows(cnt)("Y2")) = 0 Then
                            X_v = XI
                            Exit Do
                        End If
                        X_v = (AI + XI) / 2
                        dtCal.Rows(cnt)("Y") = FNC(X_v, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                        ' Stops when the midpoint no longer moves, because Decimal precision is
                        ' exhausted, or when FNC repeats its previous value.
                        If X_v = Z Then
                            Exit Do
                        ElseIf CDec(dtCal.Rows(cnt)("Y")) = CDec(dtCal.Rows(cnt)("YO")) Then
                            Exit Do
                        End If
                        ' The end whose value has the same sign as the midpoint moves to it. A
                        ' midpoint value of exactly 0 has sign 0 and moves neither end, so the
                        ' next midpoint equals Z and the loop exits with that root.
                        If Math.Sign(CDec(dtCal.Rows(cnt)("Y"))) = Math.Sign(CDec(dtCal.Rows(cnt)("Y1"))) Then
                            AI = X_v
                            dtCal.Rows(cnt)("Y1") = dtCal.Rows(cnt)("Y")
                        End If
                        If Math.Sign(CDec(dtCal.Rows(cnt)("Y"))) = Math.Sign(CDec(dtCal.Rows(cnt)("Y2"))) Then
                            XI = X_v
                            dtCal.Rows(cnt)("Y2") = dtCal.Rows(cnt)("Y")
                        End If
                        Z = X_v
                        dtCal.Rows(cnt)("YO") = dtCal.Rows(cnt)("Y")

                        ' If both ends end up with the same sign, they are re-evaluated before
                        ' bisecting again.
                        If Math.Sign(CDec(dtCal.Rows(cnt)("Y1"))) = Math.Sign(CDec(dtCal.Rows(cnt)("Y2"))) Then
                            Do
                                dtCal.Rows(cnt)("Y1") = FNC(AI, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                                dtCal.Rows(cnt)("Y2") = FNC(XI, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                                Z = AI
                                dtCal.Rows(cnt)("YO") = dtCal.Rows(cnt)("Y1")
                            Loop While AI >= XI OrElse Math.Sign(CDec(dtCal.Rows(cnt)("Y1"))) = Math.Sign(CDec(dtCal.Rows(cnt)("Y2")))
                        End If
                    Loop

                    ' The root for this temperature is kept by position, and A_cgs grows by one
                    ' slot for the next temperature.
                    A_cgs(intNum) = X_v
                    '径間保存の配列を追加
                    intNum = intNum + 1
                    ReDim Preserve A_cgs(intNum)
                Next

                ' The second pass walks the same temperatures in the same order, so intNum from 1
                ' matches each temperature to its root in A_cgs.
                intNum = 1

                For KI_cgs = CDec(dtCal.Rows(cnt)("設定温度(MIN)")) To CDec(dtCal.Rows(cnt)("設定温度(MAX)")) Step CDec(dtCal.Rows(cnt)("設定温度(STEP)"))

                    ' Ondo is rewritten with the same temperatures for every span and ends
                    ' 1-based, like A_cgs.
                    ReDim Preserve Ondo(intNum)
                    Ondo(intNum) = KI_cgs

                    ' 2011/05/31 再作成開始====================================================

                    ' 2012/06/07 張力の小数点表示 ＭＩＮ =================================
                    If cnt = 0 Then
                        ' Tension is the root times the total cross-section, rounded to 0.1 away
                        ' from zero; 123.45 becomes 123.5.
                        T_cgs(intCnt, intNum) = A_cgs(intNum) * CDec(dtSelectPowerLine.Rows(0)("合計断面積"))
                        T_cgs(intCnt, intNum) = Math.Round(T_cgs(intCnt, intNum) * 10, 0, MidpointRounding.AwayFromZero) / 10

                        ' Sag is DEL1·QK·S²/(8·root). DEL1·QK of 0.01, span 200 and root 5 give
                        ' 400/40 = 10. A root of 0 yields an infinite Double that CDec rejects,
                        ' which ends in the catch. Rounding to 0.01 turns 4.565 into 4.57.
                        D_cgs(intCnt, intNum) = CDec(CDbl(CDec(dtCal.Rows(0)("DEL1")) * CDec(dtCal.Rows(0)("QK"))) * (S_cgs(intCnt) ^ 2) / CDbl((8 * A_cgs(intNum))))

                        D_cgs(intCnt, intNum) = Math.Round(D_cgs(intCnt, intNum) * 100, 0, MidpointRounding.AwayFromZero) / 100

                    Else

                        '' 2008/05/31 再作成終了 ==================================================

                        T_si(intCnt, intNum) = A_cgs(intNum) * CDec(dtSelectPowerLine.Rows(0)("合計断面積"))
                        T_si(intCnt, intNum) = Math.Round(T_si(intCnt, intNum) * 10, 0, MidpointRounding.AwayFromZero) / 10

                        ' The SI sag reads dtCal.Rows(1), so it uses this call's values only when
                        ' cnt is 1.
                        D_si(intCnt, intNum) = CDec(CDbl(CDec(dtCal.Rows(1)("DEL1")) * CDec(dtCal.Rows(1)("QK"))) * (S_cgs(intCnt) ^ 2) / CDbl((8 * A_cgs(intNum))))
                        D_si(intCnt, intNum) = Math.Round(D_si(intCnt, intNum) * 100, 0, MidpointRounding.AwayFromZero) / 100

                    End If

                    ' 2012/06/07 張力の小数点表示 ＭＩＮ =================================


                    intNum = intNum + 1

                Next

                intCnt = intCnt + 1

            Next

        Catch ex As Exception
            ' Any error in the calculation shows this warning and returns False without opening
            ' the report. The shared arrays may then be only partly filled.
            Gslsn08.Win.Forms.MessageBoxCust.Show("入力項目の値が正しくありません、再度入力して下さい。", "入力項目の値確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False

        End Try

        ' Errors while loading or showing the report are swallowed. Finally disposes the form
        ' after ShowDialog returns or fails.
        frmReport = New FrmActiveReport
        Try
            frmReport.ServeRepName("弛度張力計算検討結果(単独径間)")

            frmReport.ShowInTaskbar = False

            ' ShowDialog blocks until the user closes the report.
            frmReport.ShowDialog()
        Catch ex As Exception

        Finally
            frmReport.Dispose()

        End Try
        ' True is returned even when the report step failed, because its catch is empty.
        Return True

    End Function

#End Region

End Class
