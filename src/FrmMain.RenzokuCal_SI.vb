' Computes tension, sag and conductor length for a run of consecutive spans, then opens a report.
' Text-box inputs and the first row of dtSelectPowerLine feed the dtCal row chosen by cnt, which
' also picks cgs (0) or SI (any other value) units; load ratios and a critical span Sc are derived
' from them. Spans are grouped into tension sections at supports whose TKS entry is non-zero, and
' each section gets a ruling span. For each set temperature, a root of FNC is found by stepping
' and then bisection. The results go into the form-level arrays T_cgs, D_cgs, L, SR, PSW and
' RenOndo before the report form is shown; a False return means no report is opened.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "関数"

    '***************************************************
    '*  概要：連続計算をする関数　　　　　　　　　　　 *
    '*  返送値 True:OK False:NG                        *
    '*  cnt ：　連続でレコードを参照する為のカウント   *
    '*  dlgCalc : 計算中ダイアログ                     *
    '***************************************************
    Function RenzokuCal_SI(cnt As Integer, ByVal dlgCalc As dlgCalcNow) As Boolean

        'フォームオブジェクト
        Dim ofrmActiveReport As FrmActiveReport

        '回数カウンタ
        Dim TTC2 As Integer

        ' Temperature counter for both set-temperature loops; it runs from the MIN to the MAX
        ' setting in STEP increments, each converted with CInt.
        Dim KI As Integer

        ' k is the first span of the tension section being processed and j its last; i and a walk
        ' the spans k to j.
        Dim i As Integer, j As Integer, k As Integer, a As Integer

        ' Running sum of the span lengths in the current section; wkS3 is the sum of their cubes,
        ' and together they give the ruling span.
        Dim wkS As Decimal
        Dim wkS3 As Decimal
        ' Trial value for the root of FNC: first stepped by whole units, then the bisection
        ' midpoint, and finally the value stored in SINO.
        Dim wkH As Decimal

        ' One root per temperature step of the current section, indexed from 1; index 0 is never
        ' written.
        Dim SINO() As Decimal

        ' Lower and upper ends of the bracket that holds the sign change of FNC.
        Dim Y1 As Decimal
        Dim Y2 As Decimal
        ' YA is the previous midpoint and YO the FNC value there; bisection stops when either one
        ' repeats.
        Dim YA As Decimal
        Dim YO As Decimal
        ' Multiplier in the ice weight terms W3 and W5.
        Dim HIJU As Decimal

        '単位重量  0:cgs単位系  1:SI単位系
        Dim TANI As Decimal
        ' 1 for cgs and 9.80665 for SI; scales the ice weight and wind pressure terms to match the
        ' weight column that TANISTR names.
        Dim KEISU As Decimal
        ' Column of dtSelectPowerLine read as the conductor weight; DANSEISTR names the matching
        ' elastic modulus column.
        Dim TANISTR As String
        Dim DANSEISTR As String

        Try
            ' Reset drops the columns and rows left by the previous call; without it, the
            ' Columns.Add calls below would throw on duplicate names.
            dtCal.Reset()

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
            ' cnt is also the row index into dtCal, so only 0 and 1 address an existing row.
            If cnt = 0 Then
                ' In cgs mode, Tmax is divided by standard gravity 9.80665 and then scaled by
                ' 1000; in SI mode TANI is 1, so only the scaling applies.
                TANI = 9.80665D

                TANISTR = "重量"
                DANSEISTR = "弾性係数_CGS"
                KEISU = 1

            Else
                TANI = 1

                TANISTR = "重量_SI"
                DANSEISTR = "弾性係数_SI"
                KEISU = 9.80665D

            End If


            ' Returning here still runs the Finally block, so the dialog is disposed and no report
            ' is shown; columns exist at this point, but no rows.
            If Not NyuuryokuNullCheck() Then
                Return False
            End If

            ' Only the row at index cnt is ever filled; any other cnt throws into the Catch.
            dtCal.Rows.Add()
            dtCal.Rows.Add()
            strTyuusyaku = TxtTyuusyaku.Text

            '規定引張荷重

            dtCal.Columns.Add("Ｔmax", GetType(Decimal))
            ' Example: 9.80665 typed in cgs mode gives 1000, while the same text in SI mode gives
            ' 9806.65.
            dtCal.Rows(cnt)("Ｔmax") = CDec(txtTmax.Text) / TANI * 1000

            '計算用パラメータ
            '高温季(温度)

            dtCal.Columns.Add("高温季(温度)", GetType(Decimal))
            dtCal.Rows(cnt)("高温季(温度)") = CDec(txtKouonkiOndo.Text)

            '高温季(風圧)
            dtCal.Columns.Add("高温季(風圧)", GetType(Decimal))
            ' The stored column value is scaled by 1000 in both modes, while kouFuatu gets the
            ' divided value in cgs mode and the raw text value in SI mode.
            If cnt = 0 Then
                dtCal.Rows(cnt)("高温季(風圧)") = CDec(txtKouonkiFuatsu.Text) / 9.80665D * 1000
                kouFuatu = CDec(txtKouonkiFuatsu.Text) / 9.80665D * 1000
            Else
                dtCal.Rows(cnt)("高温季(風圧)") = CDec(txtKouonkiFuatsu.Text) * 1000
                kouFuatu = CDec(txtKouonkiFuatsu.Text)
            End If

            '低温季(温度)
            dtCal.Columns.Add("低温季(温度)", GetType(Decimal))
            dtCal.Rows(cnt)("低温季(温度)") = CDec(txtTeionkiOndo.Text)

            '低温季(風圧)
            dtCal.Columns.Add("低温季(風圧)", GetType(Decimal))
            ' Same conversion as the high-season pressure, with teiFuatu set the same way as
            ' kouFuatu.
            If cnt = 0 Then
                dtCal.Rows(cnt)("低温季(風圧)") = CDec(txtTeionkiFuatsu.Text) / 9.80665D * 1000
                teiFuatu = CDec(txtTeionkiFuatsu.Text) / 9.80665D * 1000
            Else
                dtCal.Rows(cnt)("低温季(風圧)") = CDec(txtTeionkiFuatsu.Text) * 1000
                teiFuatu = CDec(txtTeionkiFuatsu.Text)
            End If



            '着氷雪部厚さ(設計)
            dtCal.Columns.Add("着氷雪厚さ(設計)", GetType(Decimal))
            dtCal.Rows(cnt)("着氷雪厚さ(設計)") = CDec(txtSekkeiSurito.Text)

            '設定温度
            '設定温度(MIN)
            dtCal.Columns.Add("設定温度(MIN)", GetType(Decimal))
            dtCal.Rows(cnt)("設定温度(MIN)") = CDec(Me.txtMinSetOndo.Text)


            '設定温度(MAX)
            dtCal.Columns.Add("設定温度(MAX)", GetType(Decimal))
            dtCal.Rows(cnt)("設定温度(MAX)") = CDec(Me.txtMaxSetOndo.Text)

            '設定温度(STEP)
            dtCal.Columns.Add("設定温度(STEP)", GetType(Decimal))
            dtCal.Rows(cnt)("設定温度(STEP)") = CDec(Me.txtSetOndoStep.Text)

            '風速

            dtCal.Columns.Add("風速", GetType(Decimal))
            dtCal.Rows(cnt)("風速") = CDec(Me.txtFusoku.Text)

            '着氷雪厚さ(計算)
            dtCal.Columns.Add("着氷雪厚さ(計算)", GetType(Decimal))
            dtCal.Rows(cnt)("着氷雪厚さ(計算)") = CDec(Me.txtKeisanSurito.Text)


            ' Both arrays are reallocated on every call with 11 columns, so the temperature index,
            ' which starts at 1, can fill at most 10 steps before an index error falls into the
            ' Catch.
            D_cgs = New Decimal(TK, 10) {}  '機能拡張　VA変更
            T_cgs = New Decimal(TK, 10) {}  '機能拡張　VA変更


            '基本データ呼出し

            '選択断面の重量÷選択断面の対応する剛性
            dtCal.Rows(cnt)("DEL1") = CDec(dtSelectPowerLine.Rows(0)(TANISTR)) / CDec(dtSelectPowerLine.Rows(0)("合計断面積"))
            ' F1 is the Tmax tension per unit of total cross-section, just as DEL1 is weight per
            ' unit of cross-section; both feed Sc and the state equation below.
            dtCal.Rows(cnt)("F1") = CDec(dtCal.Rows(cnt)("Ｔmax")) / CDec(dtSelectPowerLine.Rows(0)("合計断面積"))
            dtCal.Rows(cnt)("W1") = CDec(dtCal.Rows(cnt)("高温季(風圧)")) * CDec(dtSelectPowerLine.Rows(0)("直径")) * 0.001D

            ' QH is combined weight and wind load over bare weight, so it is at least 1: weight 1
            ' and W1 0.75 give sqrt(1.5625) = 1.25. The ^ operator yields Double, so the root is
            ' taken in Double and stored back as Decimal.
            dtCal.Rows(cnt)("QH") = Math.Sqrt(CDec(dtSelectPowerLine.Rows(0)(TANISTR)) ^ 2 + CDec(dtCal.Rows(cnt)("W1")) ^ 2) / CDec(dtSelectPowerLine.Rows(0)(TANISTR))

            ' W2 uses the diameter grown by the design ice thickness on both sides, d + 2t.
            dtCal.Rows(cnt)("W2") = CDec(dtCal.Rows(cnt)("低温季(風圧)")) * (CDec(dtSelectPowerLine.Rows(0)("直径")) + 2 * CDec(dtCal.Rows(cnt)("着氷雪厚さ(設計)"))) * 0.001D

            HIJU = 0.9D

            ' Ring area of ice t thick around diameter d is pi * t * (d + t). For d = 20 and t = 6
            ' this is 490 mm2, giving 0.441 before KEISU.
            dtCal.Rows(cnt)("W3") = (HIJU * PAI * CDec(dtCal.Rows(cnt)("着氷雪厚さ(設計)")) * (CDec(dtSelectPowerLine.Rows(0)("直径")) + CDec(dtCal.Rows(cnt)("着氷雪厚さ(設計)")))) * 0.001D * KEISU

            ' QL adds the ice weight W3 to the vertical load before combining it with the iced
            ' wind load W2; like QH, it is divided by the bare weight only.
            dtCal.Rows(cnt)("QL") = Math.Sqrt((CDec(dtSelectPowerLine.Rows(0)(TANISTR)) + CDec(dtCal.Rows(cnt)("W3"))) ^ 2 + CDec(dtCal.Rows(cnt)("W2")) ^ 2) / CDec(dtSelectPowerLine.Rows(0)(TANISTR))

            ' 0.0625 is 1/16, so a wind speed of 40 gives 100 before KEISU.
            dtCal.Rows(cnt)("P3") = CDec(0.0625 * CDec(dtCal.Rows(cnt)("風速")) ^ 2) * KEISU

            ' W4 and W5 repeat the W2 and W3 forms, using the calculation ice thickness and the
            ' wind-speed pressure P3; together they give QK, which is used for sag and M3.
            dtCal.Rows(cnt)("W4") = CDec(dtCal.Rows(cnt)("P3")) * (CDec(dtSelectPowerLine.Rows(0)("直径")) + 2 * CDec(dtCal.Rows(cnt)("着氷雪厚さ(計算)"))) * 0.001D

            dtCal.Rows(cnt)("W5") = (HIJU * PAI * CDec(dtCal.Rows(cnt)("着氷雪厚さ(計算)")) * (CDec(dtSelectPowerLine.Rows(0)("直径")) + CDec(dtCal.Rows(cnt)("着氷雪厚さ(計算)")))) * 0.001D * KEISU

            dtCal.Rows(cnt)("QK") = Math.Sqrt((CDec(dtSelectPowerLine.Rows(0)(TANISTR)) + CDec(dtCal.Rows(cnt)("W5"))) ^ 2 + CDec(dtCal.Rows(cnt)("W4")) ^ 2) / CDec(dtSelectPowerLine.Rows(0)(TANISTR))

            'Sc限界径間長の計算
            '他の計算は全てcgs単位系にて行っているが、もしSI単位系でもcgs単位系と同一な結果なるならば単位系にかかわらず
            '計算が出来る事が証明できる

            If CDec(dtCal.Rows(cnt)("QL")) < CDec(dtCal.Rows(cnt)("QH")) Then
                ' Sc is computed only when QL < QH. If QH = QL, the low season governs every span
                ' and Sc is 0 below.
                dtCal.Rows(cnt)("Sc") = (CDec(dtCal.Rows(cnt)("F1")) / CDec(dtCal.Rows(cnt)("DEL1"))) _
                            * Math.Sqrt(24 * CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) _
                            * (CDec(dtCal.Rows(cnt)("高温季(温度)")) - CDec(dtCal.Rows(cnt)("低温季(温度)"))) _
                            / ((CDec(dtCal.Rows(cnt)("QH"))) ^ 2 - CDec(dtCal.Rows(cnt)("QL")) ^ 2))
            Else
                ' QL greater than QH also lands here; the temperature loop tests Sc = 0 before
                ' comparing ruling spans with Sc.
                dtCal.Rows(cnt)("Sc") = 0  '暫定
            End If

            'TC1
            dtCal.Rows(cnt)("TC1") = CDec(dtCal.Rows(cnt)("高温季(温度)")) + ((CDec(dtCal.Rows(cnt)("F1")) * (1 - (1 / CDec(dtCal.Rows(cnt)("QH"))))) / CDec(dtSelectPowerLine.Rows(0)("線膨張係数"))) / CDec(dtSelectPowerLine.Rows(0)(DANSEISTR))
            'TEC1
            dtCal.Rows(cnt)("TEC1") = CDec(dtCal.Rows(cnt)("Ｔmax")) / CDec(dtCal.Rows(cnt)("QH"))
            'TC2
            dtCal.Rows(cnt)("TC2") = CDec(dtCal.Rows(cnt)("低温季(温度)")) + ((CDec(dtCal.Rows(cnt)("F1")) * (1 - (1 / CDec(dtCal.Rows(cnt)("QL"))))) / CDec(dtSelectPowerLine.Rows(0)("線膨張係数"))) / CDec(dtSelectPowerLine.Rows(0)(DANSEISTR))
            'TEC2
            dtCal.Rows(cnt)("TEC2") = CDec(dtCal.Rows(cnt)("Ｔmax")) / CDec(dtCal.Rows(cnt)("QL"))


            ' SR holds the ruling span for each span index, and PSW marks spans that form a
            ' one-span section; both are cleared by this ReDim on every call.
            ReDim SR(TK)
            ReDim PSW(TK)

            ' Decimal elements start at 0, so lengths for zero-length spans stay 0.
            L = New Decimal(TK, 10) {}  '機能拡張　VA変更

            k = 1
            ' j is also advanced inside the While, so one pass of this For covers a whole section,
            ' and the next pass starts after it.
            For j = 1 To (TK - 1) Step 1
                wkS = 0
                wkS3 = 0
                ' A zero TKS entry at the next support means the section continues past it, so
                ' this span is added and j moves on.
                While TKS(j + 1) = 0
                    wkS = wkS + S_cgs(j)

                    wkS3 = wkS3 + S_cgs(j) ^ 3


                    ' Stops at the last span, so TKS is never read past index TK.
                    If j + 1 = TK Then
                        Exit While


                    End If
                    j = j + 1

                End While


                ' j still equals k only when the section has a single span.
                If j = k Then
                    PSW(j) = 1
                End If

                ' A section that runs to a last support with a zero entry already added its last
                ' span in the loop above.
                If TKS(j + 1) <> 0 Then
                    wkS = wkS + S_cgs(j)
                    wkS3 = wkS3 + S_cgs(j) ^ 3
                End If

                For i = k To j
                    ' Every span in the section shares one ruling span, sqrt(sum S^3 / sum S);
                    ' spans of 100 and 200 give sqrt(9000000 / 300) = 173.2.
                    SR(i) = Math.Sqrt(wkS3 / wkS)



                Next

                ' TTC2 counts temperature steps from 1, and SINO grows one slot ahead as each root
                ' is stored.
                TTC2 = 1
                ReDim Preserve SINO(TTC2)
                'MIN ONDO～MAX ONDO
                For KI = CInt(dtCal.Rows(cnt)("設定温度(MIN)")) To CInt(dtCal.Rows(cnt)("設定温度(MAX)")) Step CInt(dtCal.Rows(cnt)("設定温度(STEP)"))

                    'リード線の場合
                    If CDec(dtCal.Rows(cnt)("Sc")) = 0 Then

                        ' Case Sc = 0: the coefficient is built from the low-season load QL, the
                        ' ruling span and the modulus, then shifted by expansion coefficient times
                        ' (KI minus the low-season temperature) times modulus, and negated.
                        dtCal.Rows(cnt)("k3") = CDec(dtCal.Rows(cnt)("F1")) - (((CDec(dtCal.Rows(cnt)("QL")) * CDec(dtCal.Rows(cnt)("DEL1"))) ^ 2) * (SR(j) ^ 2) * (CDec(dtSelectPowerLine.Rows(0)(DANSEISTR))) / (24 * ((CDec(dtCal.Rows(cnt)("F1"))) ^ 2)))
                        dtCal.Rows(cnt)("k3") = -(CDec(dtCal.Rows(cnt)("k3")) - (CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (KI - CDec(dtCal.Rows(cnt)("低温季(温度)"))) * CDec(dtSelectPowerLine.Rows(0)(DANSEISTR))))

                    ElseIf SR(j) > CDec(dtCal.Rows(cnt)("Sc")) Then

                        ' Ruling spans longer than Sc take the high-season load QH and temperature
                        ' as the reference instead.
                        dtCal.Rows(cnt)("k3") = CDec(dtCal.Rows(cnt)("F1")) - (((CDec(dtCal.Rows(cnt)("QH")) * CDec(dtCal.Rows(cnt)("DEL1"))) ^ 2) * (SR(j) ^ 2) * (CDec(dtSelectPowerLine.Rows(0)(DANSEISTR))) / (24 * ((CDec(dtCal.Rows(cnt)("F1"))) ^ 2)))
                        dtCal.Rows(cnt)("k3") = -(CDec(dtCal.Rows(cnt)("k3")) - (CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (KI - CDec(dtCal.Rows(cnt)("高温季(温度)"))) * CDec(dtSelectPowerLine.Rows(0)(DANSEISTR))))
                    Else
                        ' Ruling spans up to Sc use the same low-season form as the Sc = 0 case.
                        dtCal.Rows(cnt)("k3") = CDec(dtCal.Rows(cnt)("F1")) - (((CDec(dtCal.Rows(cnt)("QL")) * CDec(dtCal.Rows(cnt)("DEL1"))) ^ 2) * (SR(j) ^ 2) * (CDec(dtSelectPowerLine.Rows(0)(DANSEISTR))) / (24 * ((CDec(dtCal.Rows(cnt)("F1"))) ^ 2)))
                        dtCal.Rows(cnt)("k3") = -(CDec(dtCal.Rows(cnt)("k3")) - (CDec(dtSelectPowerLine.Rows(0)("線膨張係数")) * (KI - CDec(dtCal.Rows(cnt)("低温季(温度)"))) * CDec(dtSelectPowerLine.Rows(0)(DANSEISTR))))
                    End If

                    '長期許容張力(滑輪)
                    dtCal.Rows(cnt)("M3") = ((CDec(dtCal.Rows(cnt)("QK")) * CDec(dtCal.Rows(cnt)("DEL1"))) ^ 2) * (SR(j) ^ 2) * (CDec(dtSelectPowerLine.Rows(0)(DANSEISTR))) / 24

                    '昇順なので、最小値の場合　y=0　を求める。
                    wkH = 0
                    ' The search starts at 0 and steps up in whole units until FNC turns positive,
                    ' so the sign change lies between wkH - 1 and wkH; if FNC(0) is already
                    ' positive, the bracket is -1 to 0.
                    dtCal.Rows(cnt)("Y") = FNC(wkH, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))

                    'y=0でない　場合 最小値を１つずつずらしていき、yの符号が正になる最小の値を検索。
                    Do Until CDec(dtCal.Rows(cnt)("Y")) > 0
                        wkH = wkH + 1
                        dtCal.Rows(cnt)("Y") = FNC(wkH, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                    Loop

                    '符号が異なる範囲　最小の整数
                    Y1 = wkH - 1
                    ' Y1 is one below Y2, so the first Do below runs once when FNC has opposite
                    ' signs at the two ends.
                    Y2 = wkH

                    '簡易ニュートン法
                    'cal formula Y1のマイナス１する。
                    'ケースアップと同じ構造の為、Goto文で実装
                    Do
                        dtCal.Rows(cnt)("Y1") = FNC(Y1, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                        dtCal.Rows(cnt)("Y2") = FNC(Y2, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                        YA = Y1
                        dtCal.Rows(cnt)("YO") = dtCal.Rows(cnt)("Y1")
                    Loop While Y1 >= Y2 OrElse Math.Sign(CDec(dtCal.Rows(cnt)("Y1"))) = Math.Sign(CDec(dtCal.Rows(cnt)("Y2")))

                    ' Each bisection pass halves the bracket and keeps the end whose FNC has the
                    ' opposite sign.
                    Do

                        ' An exact zero at either end is taken as the root at once.
                        If CDec(dtCal.Rows(cnt)("Y1")) = 0 Then
                            wkH = Y1
                            Exit Do
                        End If

                        If CDec(dtCal.Rows(cnt)("Y2")) = 0 Then
                            wkH = Y2
                            Exit Do
                        End If

                        ' Decimal midpoint; once it can no longer differ from the previous
                        ' midpoint, precision is used up and the test below ends the loop.
                        wkH = (Y1 + Y2) / 2

                        dtCal.Rows(cnt)("Y") = FNC(wkH, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))

                        ' Example: if FNC at a midpoint is exactly 0, its sign matches neither
                        ' end, so neither end moves; the next pass then computes the same midpoint
                        ' and leaves here with that root.
                        If wkH = YA Then
                            Exit Do
                        End If

                        ' Also stops when FNC repeats its previous value, so a flat stretch cannot
                        ' keep the loop running.
                        If CDec(dtCal.Rows(cnt)("Y")) = CDec(dtCal.Rows(cnt)("YO")) Then
                            Exit Do
                        End If

                        If Math.Sign(CDec(dtCal.Rows(cnt)("Y"))) = Math.Sign(CDec(dtCal.Rows(cnt)("Y1"))) Then
                            Y1 = wkH

                            dtCal.Rows(cnt)("Y1") = dtCal.Rows(cnt)("Y")

                        End If

                        If Math.Sign(CDec(dtCal.Rows(cnt)("Y"))) = Math.Sign(CDec(dtCal.Rows(cnt)("Y2"))) Then
                            Y2 = wkH
                            dtCal.Rows(cnt)("Y2") = dtCal.Rows(cnt)("Y")

                        End If
                        YA = wkH
                        dtCal.Rows(cnt)("YO") = dtCal.Rows(cnt)("Y")

                        ' Skips the re-bracketing block and goes straight to the sign check;
                        ' NEWCASEUP runs only when both ends share a sign.
                        GoTo NEWRAP

NEWCASEUP:
                        ' Re-evaluates FNC at both ends and resets the previous-midpoint state
                        ' before the sign test is repeated.
                        dtCal.Rows(cnt)("Y1") = FNC(Y1, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                        dtCal.Rows(cnt)("Y2") = FNC(Y2, CDec(dtCal.Rows(cnt)("K3")), CDec(dtCal.Rows(cnt)("M3")))
                        YA = Y1
                        YO = CDec(dtCal.Rows(cnt)("Y1"))

                        dtCal.Rows(cnt)("YO") = dtCal.Rows(cnt)("Y1")

                        If Y1 >= Y2 Then
                            GoTo NEWCASEUP
                        End If

NEWRAP:
                        '異符号を確認
                        If Math.Sign(CDec(dtCal.Rows(cnt)("Y1"))) = Math.Sign(CDec(dtCal.Rows(cnt)("Y2"))) Then
                            GoTo NEWCASEUP
                        End If

                    Loop
                    '数列計算　ここまで

                    '計算結果を一時配列に格納します。
                    SINO(TTC2) = wkH

                    ' The root for this temperature is kept as a per-area value; it is turned into
                    ' tension and sag for each span below.
                    TTC2 = TTC2 + 1
                    '次のために再Redim　ここまで

                    ReDim Preserve SINO(TTC2)


                Next


                ' Every span of the section reuses the section's roots, because all share the
                ' ruling span; only the span length S_cgs(a) differs in the sag and length
                ' formulas.
                For a = k To j
                    ' TTC2 restarts at 1 so each index matches the SINO slot filled for the same
                    ' temperature.
                    TTC2 = 1
                    For KI = CInt(dtCal.Rows(cnt)("設定温度(MIN)")) To CInt(dtCal.Rows(cnt)("設定温度(MAX)")) Step CInt(dtCal.Rows(cnt)("設定温度(STEP)"))

                        ' RenOndo is rewritten with the same temperatures for every span, indexed
                        ' from 1.
                        ReDim Preserve RenOndo(TTC2)
                        RenOndo(TTC2) = KI

                        'T_CGSに張力を格納している

                        T_cgs(a, TTC2) = SINO(TTC2) * CDec(dtSelectPowerLine.Rows(0)("合計断面積"))   '機能拡張　VA変更

                        ' Tension is the root times the total cross-section, rounded to one
                        ' decimal away from zero: 123.45 becomes 123.5.
                        T_cgs(a, TTC2) = Math.Round(T_cgs(a, TTC2) * 10, 0, MidpointRounding.AwayFromZero) / 10


                        ' Sag is DEL1 times QK times the span squared, over 8 times the root;
                        ' DEL1*QK = 0.004, S = 100 and root 2 give 40 / 16 = 2.5.
                        D_cgs(a, TTC2) = ((CDec(dtCal.Rows(cnt)("DEL1"))) * (CDec(dtCal.Rows(cnt)("QK"))) * (S_cgs(a) ^ 2)) / (8 * (SINO(TTC2)))


                        D_cgs(a, TTC2) = Math.Round(D_cgs(a, TTC2) * 100, 0, MidpointRounding.AwayFromZero) / 100


                        '計算した導体長

                        If S_cgs(a) = 0 Then

                        Else
                            ' Adds the sag term 8D^2/(3S) and the height term H^2/(2S), with H
                            ' read at the far support a + 1; S = 100, D = 2 and H = 0 give
                            ' 100.1067, which rounds to 100.11.
                            L(a, TTC2) = (S_cgs(a) * (1 + 8 * (((D_cgs(a, TTC2))) / (S_cgs(a))) ^ 2 / 3) _
                                    + (H(a + 1) ^ 2 / 2 / S_cgs(a)))
                        End If

                        L(a, TTC2) = Math.Round(L(a, TTC2) * 100, 0, MidpointRounding.AwayFromZero) / 100

                        TTC2 = TTC2 + 1

                    Next

                Next


                'ループカウンタ
                k = j + 1

            Next

        Catch ex As Exception
            ' Any exception in the calculation, such as unparsable text in CDec, a missing column,
            ' division by zero or an index past the arrays, ends here with a warning and a False
            ' result.
            Gslsn08.Win.Forms.MessageBoxCust.Show("入力項目の値が正しくありません、再度入力して下さい。", _
                                                  "入力項目の値確認", System.Windows.Forms.MessageBoxButtons.OK, _
                                                  System.Windows.Forms.MessageBoxIcon.Warning)

            ' The Finally block still disposes the dialog after this return.
            Return False
        Finally

            '計算中ダイアログのクローズ、後始末
            dlgCalc.Dispose()

        End Try

        'アクティブレポート実行
        ofrmActiveReport = New FrmActiveReport
        ' The report form is shown modally; any error it raises is ignored and the form is
        ' disposed, so True is returned whenever the calculation itself succeeded.
        Try


            ofrmActiveReport.ServeRepName("弛度張力計算検討結果(連続径間)")
            ofrmActiveReport.ShowInTaskbar = False
            ofrmActiveReport.ShowDialog()

        Catch ex As Exception


        Finally

            ofrmActiveReport.Dispose()
        End Try

        Return True

    End Function
#End Region

End Class
