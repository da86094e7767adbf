' Fills a working table with load factors derived from the form's text boxes and from row 0 of
' dtSelectPowerLine. It then sweeps every span length and set temperature, finds a value for each
' where FNC changes sign, and turns that value into a tension and a sag. Results go into the
' shared arrays S_cgs and Ondo and into either T_cgs/D_cgs or T_si/D_si, chosen by cnt, so the CGS
' and SI runs share the span and temperature axes. NyuuryokuNullCheck must pass before any text
' box is parsed. The report form is shown modally only after the whole sweep succeeds.
Option Strict Off
Option Explicit On
Imports System.Math
Imports Gslsn08.Win.Forms

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "単独径間弛度計算 SI・CGS"

    ''' <summary>
    ''' 単独径間弛度計算 SI・CGS
    ''' </summary>
    ''' <param name="cnt">  SI、CGSの切り分け </param>
    Public Function TandokuCal_SI(ByVal cnt As Integer) As Boolean
        ' cnt picks both the unit system and the dtCal row. 0 is CGS and uses row 0. SI must pass
        ' 1, since only two rows exist and the SI sag reads row 1.
        Dim lastSpan As Integer
        ' Span index, counted from 0 across the whole sweep; it is the slot in S_cgs and the first
        ' index of the tension and sag arrays.
        Dim Cnt0_n As Integer
        ' Temperature index, restarted at 1 for each span, so slot 0 of TABLE_FO, of Ondo and of
        ' the second array dimension is never written.
        Dim Cnt0_m As Integer

        Dim weightCol As String
        Dim eiColName As String
        ' gako divides the entered Tmax and keisu scales the ice weights and P3; one of them is
        ' 9.80665 and the other 1, depending on cnt.
        Dim gako As Decimal
        Dim keisu As Decimal
        ' Factor applied to both ice weights: W3 for the design thickness and W5 for the
        ' calculation thickness.
        Dim hijyu As Decimal

        ' Parsing, table access and arithmetic all sit in this Try, so a bad entry, a missing
        ' column or a zero divisor ends in the single Catch message and False.
        Try
            '単独弛度計算テーブルの初期化
            dtCal.Reset()
            Cnt0_n = 0

            ' dtCal.Reset has dropped all columns and rows, so the schema is rebuilt on every
            ' call; every column is Decimal, which the CDec reads below rely on.
            dtCal.Columns.Add("Ｔmax", GetType(System.Decimal))
            dtCal.Columns.Add("高温季(温度)", GetType(System.Decimal))
            dtCal.Columns.Add("高温季(風圧)", GetType(System.Decimal))
            dtCal.Columns.Add("低温季(温度)", GetType(System.Decimal))
            dtCal.Columns.Add("低温季(風圧)", GetType(System.Decimal))
            dtCal.Columns.Add("設定温度(MIN)", GetType(System.Decimal))     '計算に使用(for hierarchy)  
            dtCal.Columns.Add("設定温度(MAX)", GetType(System.Decimal))     '計算に使用(for hierarchy)
            dtCal.Columns.Add("設定温度(STEP)", GetType(System.Decimal))    '計算に使用(for hierarchy)
            dtCal.Columns.Add("設定径間長(MIN)", GetType(System.Decimal))   '計算に使用(for hierarchy)
            dtCal.Columns.Add("設定径間長(MAX)", GetType(System.Decimal))   '計算に使用(for hierarchy)
            dtCal.Columns.Add("設定径間長(STEP)", GetType(System.Decimal))  '計算に使用(for hierarchy)
            dtCal.Columns.Add("風速", GetType(System.Decimal))
            dtCal.Columns.Add("着氷雪厚さ(計算)", GetType(System.Decimal))
            dtCal.Columns.Add("着氷雪厚さ(設計)", GetType(System.Decimal))
            dtCal.Columns.Add("DEL1", GetType(System.Decimal))
            dtCal.Columns.Add("F1", GetType(System.Decimal))
            dtCal.Columns.Add("W1", GetType(System.Decimal))
            dtCal.Columns.Add("QH", GetType(System.Decimal))
            dtCal.Columns.Add("W2", GetType(System.Decimal))
            dtCal.Columns.Add("W3", GetType(System.Decimal))
            dtCal.Columns.Add("QL", GetType(System.Decimal))
            dtCal.Columns.Add("P3", GetType(System.Decimal))
            dtCal.Columns.Add("W4", GetType(System.Decimal))
            dtCal.Columns.Add("W5", GetType(System.Decimal))
            dtCal.Columns.Add("QK", GetType(System.Decimal))
            dtCal.Columns.Add("Sc", GetType(System.Decimal))
            dtCal.Columns.Add("TC1", GetType(System.Decimal))
            dtCal.Columns.Add("TEC1", GetType(System.Decimal))
            dtCal.Columns.Add("TC2", GetType(System.Decimal))
            dtCal.Columns.Add("TEC2", GetType(System.Decimal))
            dtCal.Columns.Add("M3", GetType(System.Decimal))
            dtCal.Columns.Add("K3", GetType(System.Decimal))
            dtCal.Columns.Add("Y", GetType(System.Decimal))
            dtCal.Columns.Add("Y1", GetType(System.Decimal))
            dtCal.Columns.Add("Y2", GetType(System.Decimal))
            dtCal.Columns.Add("YO", GetType(System.Decimal))

            ' Row 0 holds the CGS run and row 1 the SI run; only row cnt is filled, and the other
            ' keeps DBNull in every column.
            dtCal.Rows.Add()
            dtCal.Rows.Add()

            Dim i As Decimal
            Dim k As Decimal
            Dim prevLastSpan As Decimal
            Dim TABLE_FO() As Decimal
            Dim lowX As Decimal
            Dim highX As Decimal
            Dim prevX As Decimal

            Cnt0_n = 0
            i = 0
            Cnt0_m = 0
            k = 0
            lowX = 0
            highX = 0
            prevX = 0
            TABLE_FO = Nothing
            prevLastSpan = 0
            'CGSの場合
            If cnt = 0 Then
                ' Example: a CGS Tmax of 19.6133 is stored as 19.6133 / 9.80665 * 1000 = 2000,
                ' while an SI Tmax of 2 is stored as 2 * 1000 = 2000.
                gako = 9.80665D
                weightCol = "重量"
                eiColName = "弾性係数_CGS"
                keisu = 1
            Else
                gako = 1
                weightCol = "重量_SI"
                eiColName = "弾性係数_SI"
                keisu = 9.80665D
            End If

            ' Exit Function returns the Boolean default False without a message from here, leaving
            ' dtCal reset with its two empty rows.
            If NyuuryokuNullCheck() = False Then    '入力項目NULLチェック
                Exit Function
            End If

            strTyuusyaku = TxtTyuusyaku.Text
            dtCal.Rows(cnt)("Ｔmax") = (CDec(txtTmax.Text) / gako) * 1000   '単位系CGSの場合SI単位系に変換 
            dtCal.Rows(cnt)("高温季(温度)") = CDec(txtKouonkiOndo.Text)     '温度の値は単位系に変換しない
            '-----------------------------------------------------------------------------------
            'CGSの場合風圧をSIに変換
            If cnt = 0 Then
                dtCal.Rows(cnt)("高温季(風圧)") = ((CDec(txtKouonkiFuatsu.Text) / 9.80665D) * 1000)
                kouFuatu = ((CDec(txtKouonkiFuatsu.Text) / 9.80665D) * 1000)
            Else
                dtCal.Rows(cnt)("高温季(風圧)") = CDec(txtKouonkiFuatsu.Text) * 1000
                ' In SI the shared kouFuatu keeps the entered value without the factor of 1000
                ' that the row gets, while in CGS both hold the same converted value; teiFuatu
                ' follows the same pattern below.
                kouFuatu = CDec(txtKouonkiFuatsu.Text)
            End If
            dtCal.Rows(cnt)("低温季(温度)") = CDec(txtTeionkiOndo.Text)                       '温度の値は単位系に変換しない
            '-----------------------------------------------------------------------------------
            'CGSの場合風圧をSIに変換
            If cnt = 0 Then
                dtCal.Rows(cnt)("低温季(風圧)") = ((CDec(txtTeionkiFuatsu.Text) / 9.80665D) * 1000)
                teiFuatu = ((CDec(txtTeionkiFuatsu.Text) / 9.80665D) * 1000)
            Else
                dtCal.Rows(cnt)("低温季(風圧)") = CDec(txtTeionkiFuatsu.Text) * 1000
                teiFuatu = CDec(txtTeionkiFuatsu.Text)
            End If
            ' The design ice thickness feeds W2, W3 and QL, which only pick the reference state;
            ' the calculation thickness set below feeds W4, W5 and QK, the load used by the root
            ' search and the sag.
            dtCal.Rows(cnt)("着氷雪厚さ(設計)") = CDec(txtSekkeiSurito.Text)
            '-----------------------------------------------------------------------------------
            dtCal.Rows(cnt)("設定温度(MIN)") = CDec(txtMinSetOndo.Text)       '温度の値は単位系に変換しない
            dtCal.Rows(cnt)("設定温度(MAX)") = CDec(txtMaxSetOndo.Text)       '温度の値は単位系に変換しない
            dtCal.Rows(cnt)("設定温度(STEP)") = CDec(txtSetOndoStep.Text)     '温度の値は単位系に変換しない
            '-----------------------------------------------------------------------------------
            dtCal.Rows(cnt)("設定径間長(MIN)") = CDec(txtMinkeikan.Text)
            dtCal.Rows(cnt)("設定径間長(MAX)") = CDec(txtMaxKeikan.Text)
            dtCal.Rows(cnt)("設定径間長(STEP)") = CDec(txtKeikanStep.Text)
            '-----------------------------------------------------------------------------------
            dtCal.Rows(cnt)("風速") = CDec(txtFusoku.Text)
            dtCal.Rows(cnt)("着氷雪厚さ(計算)") = CDec(txtKeisanSurito.Text)
            ' DEL1 is weight per cross-section area and F1 is Tmax per area; both share that
            ' divisor, so an area of 0 throws DivideByZeroException here.
            dtCal.Rows(cnt)("DEL1") = CDec(dtSelectPowerLine.Rows(0)(weightCol)) / CDec(dtSelectPowerLine.Rows(0)("合計断面積"))
            dtCal.Rows(cnt)("F1") = CDec(dtCal.Rows(cnt)("Ｔmax")) / CDec(dtSelectPowerLine.Rows(0)("合計断面積"))
            dtCal.Rows(cnt)("W1") = CDec(dtCal.Rows(cnt)("高温季(風圧)")) * CDec(dtSelectPowerLine.Rows(0)("直径")) * 0.001D
            ' ^ and Sqrt work in Double, so these factors carry Double precision before they are
            ' stored as Decimal. Example: weight 1 and W1 0.75 give Sqrt(1 + 0.5625) / 1 = 1.25.
            dtCal.Rows(cnt)("QH") = Sqrt((CDec(dtSelectPowerLine.Rows(0)(weightCol)) ^ 2 + CDec(dtCal.Rows(cnt)("W1")) ^ 2)) / CDec(dtSelectPowerLine.Rows(0)(weightCol))

            ' Wind acts on the iced width: with diameter 20 and design thickness 6 the width is 20
            ' + 2 * 6 = 32, which is multiplied by the low-season pressure and by 0.001.
            dtCal.Rows(cnt)("W2") = CDec(dtCal.Rows(cnt)("低温季(風圧)")) * (CDec(dtSelectPowerLine.Rows(0)("直径")) + 2 * CDec(dtCal.Rows(cnt)("着氷雪厚さ(設計)"))) * 0.001D

            hijyu = 0.9D
            ' Thickness times (diameter plus thickness) is the area of the ring of ice around the
            ' conductor; for example, thickness 6 and diameter 20 give 6 * 26 = 156 before PAI,
            ' hijyu, 0.001 and keisu are applied.
            dtCal.Rows(cnt)("W3") = hijyu * PAI * CDec(dtCal.Rows(cnt)("着氷雪厚さ(設計)")) * ((CDec(dtSelectPowerLine.Rows(0)("直径")) + CDec(dtCal.Rows(cnt)("着氷雪厚さ(設計)")))) * 0.001D * keisu

            dtCal.Rows(cnt)("QL") = Sqrt(((CDec(dtSelectPowerLine.Rows(0)(weightCol)) + CDec(dtCal.Rows(cnt)("W3"))) ^ 2 + CDec(dtCal.Rows(cnt)("W2")) ^ 2)) / CDec(dtSelectPowerLine.Rows(0)(weightCol))
            ' 0.0625 is a Double, so the product is formed in Double and then converted; for
            ' example, wind speed 40 gives 0.0625 * 1600 = 100, which is then multiplied by keisu.
            dtCal.Rows(cnt)("P3") = CDec(0.0625 * (CDec(dtCal.Rows(cnt)("風速")) ^ 2)) * keisu

            dtCal.Rows(cnt)("W4") = CDec(dtCal.Rows(cnt)("P3")) * (CDec(dtSelectPowerLine.Rows(0)("直径")) + 2 * CDec(dtCal.Rows(cnt)("着氷雪厚さ(計算)"))) * 0.001D

            dtCal.Rows(cnt)("W5") = hijyu * PAI * CDec(dtCal.Rows(cnt)("着氷雪厚さ(計算)")) * ((CDec(dtSelectPowerLine.Rows(0)("直径")) + CDec(dtCal.Rows(cnt)("着氷雪厚さ(計算)")))) * 0.001D * keisu

            ' QK is the load factor used by M3 and by the sag, whereas QH and QL only enter K3 and
            ' the Sc switch.
            dtCal.Rows(cnt)("QK") = Sqrt(((CDec(dtSelectPowerLine.Rows(0)(weightCol)) + CDec(dtCal.Rows(cnt)("W5"))) ^ 2 + CDec(dtCal.Rows(cnt)("W4")) ^ 2)) / CDec(dtSelectPowerLine.Rows(0)(weightCol))

            ' Sc is the span length at which the reference state below switches seasons. When QL
            ' equals or exceeds QH, Sc is set to 0, and every span then takes the low-season branch.
            If CDec(dtCal.Rows(cnt)("QL")) < CDec(dtCal.Rows(cnt)("QH")) Then
                ' The root needs the high-season temperature above the low-season one; otherwise
                ' Sqrt returns NaN, converting NaN to Decimal throws, and the run ends in the
                ' Catch. Equal temperatures give Sc = 0, which sends every span to the low-season
                ' branch.
                dtCal.Rows(cnt)("Sc") = ((CDec(dtCal.Rows(cnt)("F1")) / CDec(dtCal.Rows(cnt)("DEL1"))) * Sqrt((24 * CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (CDec(dtCal.Rows(cnt)("高温季(温度)")) - CDec(dtCal.Rows(cnt)("低温季(温度)")))) / (CDec(dtCal.Rows(cnt)("QH")) ^ 2 - CDec(dtCal.Rows(cnt)("QL")) ^ 2)))
            Else
                dtCal.Rows(cnt)("Sc") = 0D
            End If

            ' TC1 and TC2 add to each season's temperature F1 * (1 - 1/Q) divided by the expansion
            ' coefficient and by the modulus from eiColName; TEC1 and TEC2 divide the stored Tmax
            ' by QH and QL.
            dtCal.Rows(cnt)("TC1") = CDec(dtCal.Rows(cnt)("高温季(温度)")) + ((CDec(dtCal.Rows(cnt)("F1")) * (1 - 1 / CDec(dtCal.Rows(cnt)("QH"))) / CDec(dtSelectPowerLine.Rows(0)("線膨張係数"))) / CDec(dtSelectPowerLine.Rows(0)(eiColName)))
            dtCal.Rows(cnt)("TEC1") = CDec(dtCal.Rows(cnt)("Ｔmax")) / CDec(dtCal.Rows(cnt)("QH"))
            dtCal.Rows(cnt)("TC2") = CDec(dtCal.Rows(cnt)("低温季(温度)")) + ((CDec(dtCal.Rows(cnt)("F1")) * (1 - 1 / CDec(dtCal.Rows(cnt)("QL"))) / CDec(dtSelectPowerLine.Rows(0)("線膨張係数"))) / CDec(dtSelectPowerLine.Rows(0)(eiColName)))
            dtCal.Rows(cnt)("TEC2") = CDec(dtCal.Rows(cnt)("Ｔmax")) / CDec(dtCal.Rows(cnt)("QL"))

            '径間長(MIN)～(MAX)のループ数を求める

            If lastSpan = 0 Then
                ' Example: MIN 50, MAX 320, STEP 50 gives Truncate(270 / 50) = 5, so slots 0 to 5
                ' hold the six spans 50 to 300 that the loop below visits. A STEP of 0 throws
                ' here.
                lastSpan = Truncate((CDec(dtCal.Rows(cnt)("設定径間長(MAX)")) - CDec(dtCal.Rows(cnt)("設定径間長(MIN)"))) / CDec(dtCal.Rows(cnt)("設定径間長(STEP)")))
                ReDim Preserve S_cgs(lastSpan)
                ' The second bound of 10 allows at most ten temperature steps, because column 0 is
                ' never used. For example, -10 to 40 step 5 gives eleven steps and lands in the
                ' Catch. These arrays are made anew, since ReDim Preserve can resize only the last
                ' dimension and the slots the sheet reads are written again below.
                ReDim T_cgs(lastSpan, 10)
                ReDim D_cgs(lastSpan, 10)
                ReDim T_si(lastSpan, 10)
                ReDim D_si(lastSpan, 10)
            End If

            prevLastSpan = lastSpan

            ' Computed from the same row values as above, so it equals prevLastSpan, and the
            ' Preserve resize runs only when the two differ.
            lastSpan = Truncate((CDec(dtCal.Rows(cnt)("設定径間長(MAX)")) - CDec(dtCal.Rows(cnt)("設定径間長(MIN)"))) / CDec(dtCal.Rows(cnt)("設定径間長(STEP)")))

            If lastSpan <> prevLastSpan Then

                ReDim Preserve S_cgs(lastSpan)
                ReDim Preserve T_cgs(lastSpan, 10)
                ReDim Preserve D_cgs(lastSpan, 10)
                ReDim Preserve T_si(lastSpan, 10)
                ReDim Preserve D_si(lastSpan, 10)
            End If

            ' The Decimal For loop visits MIN, MIN + STEP and so on while not past MAX, which
            ' gives the lastSpan + 1 spans the arrays were sized for.
            For i = CDec(dtCal.Rows(cnt)("設定径間長(MIN)")) To CDec(dtCal.Rows(cnt)("設定径間長(MAX)")) Step CDec(dtCal.Rows(cnt)("設定径間長(STEP)"))
                Cnt0_m = 1
                ' TABLE_FO is resized to two slots at the start of each span; slot 1 receives the
                ' first temperature's result, and the array grows by one per temperature below.
                ReDim Preserve TABLE_FO(Cnt0_m)
                For k = CDec(dtCal.Rows(cnt)("設定温度(MIN)")) To CDec(dtCal.Rows(cnt)("設定温度(MAX)")) Step CDec(dtCal.Rows(cnt)("設定温度(STEP)"))
                    S_cgs(Cnt0_n) = i

                    If CDec(dtCal.Rows(cnt)("Sc")) = 0 Then
                        ' K3 starts as F1 minus (QL * DEL1)^2 * S^2 * E / (24 * F1^2), with E
                        ' taken from eiColName. The next line subtracts the expansion coefficient
                        ' times (k minus the low-season temperature) times E, then negates the
                        ' result.
                        dtCal.Rows(cnt)("K3") = (CDec(dtCal.Rows(cnt)("F1")) - (((CDec(dtCal.Rows(cnt)("QL")) * CDec(dtCal.Rows(cnt)("DEL1")))) ^ 2) * ((S_cgs(Cnt0_n)) ^ 2) * CDec(dtSelectPowerLine.Rows(0)(eiColName)) / (24 * (CDec(dtCal.Rows(cnt)("F1")) ^ 2)))
                        dtCal.Rows(cnt)("K3") = -(CDec(dtCal.Rows(cnt)("K3")) - (CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (k - CDec(dtCal.Rows(cnt)("低温季(温度)")))) * CDec(dtSelectPowerLine.Rows(0)(eiColName)))
                    ElseIf S_cgs(Cnt0_n) > CDec(dtCal.Rows(cnt)("Sc")) Then
                        ' Spans strictly longer than Sc use QH and the high-season temperature as
                        ' the reference; a span equal to Sc falls to the low-season branch.
                        dtCal.Rows(cnt)("K3") = (CDec(dtCal.Rows(cnt)("F1")) - (((CDec(dtCal.Rows(cnt)("QH")) * CDec(dtCal.Rows(cnt)("DEL1")))) ^ 2) * ((S_cgs(Cnt0_n)) ^ 2) * CDec(dtSelectPowerLine.Rows(0)(eiColName)) / (24 * (CDec(dtCal.Rows(cnt)("F1")) ^ 2)))
                        dtCal.Rows(cnt)("K3") = -(CDec(dtCal.Rows(cnt)("K3")) - (CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (k - CDec(dtCal.Rows(cnt)("高温季(温度)")))) * CDec(dtSelectPowerLine.Rows(0)(eiColName)))
                    Else
                        dtCal.Rows(cnt)("K3") = (CDec(dtCal.Rows(cnt)("F1")) - (((CDec(dtCal.Rows(cnt)("QL")) * CDec(dtCal.Rows(cnt)("DEL1")))) ^ 2) * ((S_cgs(Cnt0_n)) ^ 2) * CDec(dtSelectPowerLine.Rows(0)(eiColName)) / (24 * (CDec(dtCal.Rows(cnt)("F1")) ^ 2)))
                        dtCal.Rows(cnt)("K3") = -(CDec(dtCal.Rows(cnt)("K3")) - (CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (k - CDec(dtCal.Rows(cnt)("低温季(温度)")))) * CDec(dtSelectPowerLine.Rows(0)(eiColName)))
                    End If
                    ' M3 depends on QK and the span but not on k, while K3 changes with both.
                    dtCal.Rows(cnt)("M3") = ((((CDec(dtCal.Rows(cnt)("QK")) * CDec(dtCal.Rows(cnt)("DEL1")))) ^ 2 * ((S_cgs(Cnt0_n)) ^ 2) * CDec(dtSelectPowerLine.Rows(0)(eiColName))) / 24)

                    Dim P1 As Decimal = 0
                    ' Scans upward from 0 in whole steps until FNC turns positive, so the sign
                    ' change lies between P1 - 1 and P1; if FNC(0) is already positive, the
                    ' bracket becomes -1 to 0.
                    dtCal.Rows(cnt)("Y") = FNC(P1, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                    Do While CDec(dtCal.Rows(cnt)("Y")) <= 0
                        P1 = P1 + 1
                        dtCal.Rows(cnt)("Y") = FNC(P1, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                    Loop

                    lowX = P1 - 1
                    highX = P1

                    ' Stores both end values and starts prevX and YO at the low end; since lowX is
                    ' below highX here, the body repeats only while the two ends share a sign.
                    Do
                        dtCal.Rows(cnt)("Y1") = FNC(lowX, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                        dtCal.Rows(cnt)("Y2") = FNC(highX, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                        'prevX初期化
                        prevX = lowX
                        dtCal.Rows(cnt)("YO") = dtCal.Rows(cnt)("Y1")
                    Loop While lowX >= highX OrElse Sign(CDec(dtCal.Rows(cnt)("Y1"))) = Sign(CDec(dtCal.Rows(cnt)("Y2")))

                    ' Bisection on Decimal values. An exact zero at either end stops the search at
                    ' once. prevX and YO hold the previous midpoint and its value. The search also
                    ' stops when the midpoint no longer moves at Decimal precision, or when Y
                    ' repeats.
                    Do
                        If CDec(dtCal.Rows(cnt)("Y1")) = 0 Then
                            P1 = lowX
                            Exit Do
                        ElseIf CDec(dtCal.Rows(cnt)("Y2")) = 0 Then
                            P1 = highX
                            Exit Do
                        End If
                        ' Example: a bracket of 4 to 5 gives P1 = 4.5; if FNC(4.5) has the sign of
                        ' FNC(4), lowX becomes 4.5 and the next midpoint is 4.75.
                        P1 = (lowX + highX) / 2
                        dtCal.Rows(cnt)("Y") = FNC(P1, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))

                        If P1 = prevX Then ' 前回の中点と同じなら抜ける
                            Exit Do
                        End If

                        If CDec(dtCal.Rows(cnt)("Y")) = CDec(dtCal.Rows(cnt)("YO")) Then
                            Exit Do
                        End If

                        ' Whichever end has the same sign as Y moves to P1. If Y is exactly 0,
                        ' neither end moves, so the next midpoint equals prevX and the loop ends
                        ' with that root.
                        If Sign(CDec(dtCal.Rows(cnt)("Y"))) = Sign(CDec(dtCal.Rows(cnt)("Y1"))) Then
                            lowX = P1
                            dtCal.Rows(cnt)("Y1") = dtCal.Rows(cnt)("Y")
                        End If

                        If Sign(CDec(dtCal.Rows(cnt)("Y"))) = Sign(CDec(dtCal.Rows(cnt)("Y2"))) Then
                            highX = P1
                            dtCal.Rows(cnt)("Y2") = dtCal.Rows(cnt)("Y")
                        End If

                        prevX = P1
                        dtCal.Rows(cnt)("YO") = dtCal.Rows(cnt)("Y")

                        ' Reads FNC again at both ends whenever they share a sign, so the next
                        ' pass starts from the current end values.
                        Do While Sign(CDec(dtCal.Rows(cnt)("Y1"))) = Sign(CDec(dtCal.Rows(cnt)("Y2")))
                            Do
                                dtCal.Rows(cnt)("Y1") = FNC(lowX, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                                dtCal.Rows(cnt)("Y2") = FNC(highX, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))

                                'prevX初期化
                                prevX = lowX
                                dtCal.Rows(cnt)("YO") = dtCal.Rows(cnt)("Y1")
                            Loop While lowX >= highX
                        Loop
                    Loop
                    ' The found P1 is multiplied by the area for the tension and divides the sag
                    ' term below; TABLE_FO ends one slot longer than the last index written.
                    TABLE_FO(Cnt0_m) = P1
                    Cnt0_m = Cnt0_m + 1
                    ReDim Preserve TABLE_FO(Cnt0_m)
                Next k
                Cnt0_m = 1

                ' Second pass over the same temperatures, restarting Cnt0_m at 1 so that each k
                ' lines up with the TABLE_FO slot filled above.
                For k = CDec(dtCal.Rows(cnt)("設定温度(MIN)")) To CDec(dtCal.Rows(cnt)("設定温度(MAX)")) Step CDec(dtCal.Rows(cnt)("設定温度(STEP)"))

                    ' Ondo receives the same temperature values again for each span.
                    ReDim Preserve Ondo(Cnt0_m)
                    Ondo(Cnt0_m) = k

                    If cnt = 0 Then
                        'CGSの場合
                        T_cgs(Cnt0_n, Cnt0_m) = TABLE_FO(Cnt0_m) * CDec(dtSelectPowerLine.Rows(0)("合計断面積"))
                        ' Rounds to one decimal, away from zero: 1234.55 becomes 12345.5, then
                        ' 12346, then 1234.6.
                        T_cgs(Cnt0_n, Cnt0_m) = (Math.Round(T_cgs(Cnt0_n, Cnt0_m) * 10, 0, MidpointRounding.AwayFromZero)) / 10
                        ' Sag = DEL1 * QK * S^2 / (8 * P1); for example, DEL1 * QK = 0.01, S = 100
                        ' and P1 = 5 give 100 / 40 = 2.5, which is then rounded to two decimals
                        ' away from zero.
                        D_cgs(Cnt0_n, Cnt0_m) = ((CDec(dtCal.Rows(0)("DEL1")) * CDec(dtCal.Rows(0)("QK"))) * (S_cgs(Cnt0_n) ^ 2)) / (8 * TABLE_FO(Cnt0_m))
                        D_cgs(Cnt0_n, Cnt0_m) = (Math.Round(D_cgs(Cnt0_n, Cnt0_m) * 100, 0, MidpointRounding.AwayFromZero)) / 100
                    Else
                        'SIの場合

                        T_si(Cnt0_n, Cnt0_m) = TABLE_FO(Cnt0_m) * CDec(dtSelectPowerLine.Rows(0)("合計断面積"))
                        T_si(Cnt0_n, Cnt0_m) = (Math.Round(T_si(Cnt0_n, Cnt0_m) * 10, 0, MidpointRounding.AwayFromZero)) / 10
                        ' Both branches take the span from S_cgs; only the target arrays and the
                        ' dtCal row differ.
                        D_si(Cnt0_n, Cnt0_m) = ((CDec(dtCal.Rows(1)("DEL1")) * CDec(dtCal.Rows(1)("QK"))) * (S_cgs(Cnt0_n) ^ 2)) / (8 * TABLE_FO(Cnt0_m))
                        D_si(Cnt0_n, Cnt0_m) = (Math.Round(D_si(Cnt0_n, Cnt0_m) * 100, 0, MidpointRounding.AwayFromZero)) / 100
                    End If
                    Cnt0_m = Cnt0_m + 1
                Next k
                ' Cnt0_n keeps counting across spans and is not reset inside the sweep.
                Cnt0_n = Cnt0_n + 1
            Next i
        Catch ex As Exception
            ' The arrays may still hold results for the spans finished before the exception.
            MessageBoxCust.Show("入力値が正しくありません、再度入力して下さい。", "入力項目の値確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try

        ' The report opens only after a full sweep; ServeRepName is given the report title before
        ' ShowDialog blocks until the form closes.
        Dim frm As New FrmActiveReport

        Try
            frm.ServeRepName("弛度張力計算検討結果(単独径間)")
            frm.ShowInTaskbar = False
            frm.ShowDialog()
        Catch ex As Exception
        Finally
            ' Errors from the report are swallowed and the form is disposed in every case, so the
            ' function still returns True.
            frm.Dispose()
        End Try

        Return True
    End Function

#End Region

End Class
