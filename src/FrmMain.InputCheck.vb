' Checks the inputs of a form that takes ranges of temperatures and spans, and handles its menus
' and one database file check. Each Leave handler bounds one field, and dependent fields take
' their limits from fields entered earlier: minimum before maximum before step for both
' temperature and span, and high-season temperature before low-season temperature. The TextChanged
' handlers support that order by emptying the maximum and step when a minimum changes, and the
' temperature step when the temperature maximum changes. NyuuryokuNullCheck then confirms that the
' required fields are filled and that the temperature range gives more than zero and at most ten
' stages. MdbExistent offers to restore a missing .mdb file from ./backup/ and sets _AppError when
' it cannot.
Imports GasenJidoTyouryoku.ClsDB
Imports GasenJidoTyouryoku.Module1
Imports Gslsn08.Win.Forms
Imports Gslsn08.Sys
Imports System.Data.OleDb

Imports PLCMessage.Share
Imports System.Drawing.Color

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "フィールド"

#Region "計算にあたって必要なフィールド"

    '計算において使われるDB(.mdbファイル)の場所

#End Region

#End Region

#Region "コントロール"

#End Region

#Region "入力チェック・演算・チェックボックス連動"

    ''' <summary>
    ''' Null制御を行う
    ''' </summary>
    ''' <returns>返却値として、Boolean型を返却します。</returns>
    ''' <remarks></remarks>
    Private Function NyuuryokuNullCheck() As Boolean
        ' Which span fields are required depends on the mode radio: rdoTandoku needs the span
        ' minimum, maximum and step, rdoRenzoku needs a line name, and with neither checked only
        ' the shared fields below are tested. The first empty field found takes focus and ends the
        ' check, so the user is led through one field at a time in this order.
        If Me.rdoTandoku.Checked = True Then
            If Me.txtMinkeikan.Text = "" Then
                Me.txtMinkeikan.Focus()
                Return False
            ElseIf Me.txtMaxKeikan.Text = "" Then
                Me.txtMaxKeikan.Focus()
                Return False
            ElseIf Me.txtKeikanStep.Text = "" Then
                Me.txtKeikanStep.Focus()
                Return False
            End If
        ElseIf Me.rdoRenzoku.Checked = True Then
            If Me.cmbLineName.Text = "" Then
                Me.cmbLineName.Focus()
                Return False
            End If
        End If

        ' These fields are required in both modes, and checking again stops at the first empty
        ' one.
        If Me.txtMinSetOndo.Text = "" Then
            Me.txtMinSetOndo.Focus()
            Return False
        ElseIf Me.txtMaxSetOndo.Text = "" Then
            Me.txtMaxSetOndo.Focus()
            Return False
        ElseIf Me.txtSetOndoStep.Text = "" Then
            Me.txtSetOndoStep.Focus()
            Return False
        ElseIf Me.txtFusoku.Text = "" Then
            Me.txtFusoku.Focus()
            Return False
        ElseIf Me.txtKeisanSurito.Text = "" Then
            Me.txtKeisanSurito.Focus()
            Return False
        ElseIf Me.cmbDenryokusen.Text = "" Then
            Me.cmbDenryokusen.Focus()
            Return False
        ElseIf Me.txtTmax.Text = "" Then
            Me.txtTmax.Focus()
            Return False
        ElseIf Me.txtKouonkiOndo.Text = "" Then
            Me.txtKouonkiOndo.Focus()
            Return False
        ElseIf Me.txtKouonkiFuatsu.Text = "" Then
            Me.txtKouonkiFuatsu.Focus()
            Return False
        ElseIf Me.txtTeionkiOndo.Text = "" Then
            Me.txtTeionkiOndo.Focus()
            Return False
        ElseIf Me.txtTeionkiFuatsu.Text = "" Then
            Me.txtTeionkiFuatsu.Focus()
            Return False
        ElseIf Me.txtSekkeiSurito.Text = "" Then
            Me.txtSekkeiSurito.Focus()
            Return False
        End If

        ' This is the number of temperatures, the first one included, as the calculation's loop
        ' counts them. Example: min 0, max 100, step 10 gives 11 and is rejected; step 11 gives 10
        ' and passes. CDec is reached only after every field above is known to be non-empty.
        If Int((CDec(Me.txtMaxSetOndo.Text) - CDec(Me.txtMinSetOndo.Text)) / CDec(Me.txtSetOndoStep.Text)) + 1 > 10 Then
            MessageBoxCust.Show("計算温度が10段階を超えています。再度入力して下さい。", _
                            "計算温度チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
                            MessageBoxDefaultButton.Button2)
            Return False
        End If

        ' This runs after the stage limit, so a reversed range passes that check and is caught
        ' here. Example: min 50, max 10, step 10 gives Int(-4) + 1 = -3, which is under ten, and
        ' then -4 + 1 = -3, which is at or below zero and rejected.
        If (CDec(Me.txtMaxSetOndo.Text) - CDec(Me.txtMinSetOndo.Text)) / CDec(Me.txtSetOndoStep.Text) + 1 <= 0 Then
            MessageBoxCust.Show("計算温度が0段階以下です。再度入力して下さい。", _
                            "計算温度チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
                            MessageBoxDefaultButton.Button2)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' 高温季温度の入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtKouonkiOndo_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKouonkiOndo.Leave

        Check.CheckValueScope(txtKouonkiOndo, "-50", "50", False, True)

        '少数部切り捨て
        If txtKouonkiOndo.Text <> "" Then
            ' The value is cut down with the control's Tag passed along and then re-shown through
            ' the "##0" format, so no decimal places appear in the box.
            txtKouonkiOndo.Text = Format(MathSn.MyRoundDown(txtKouonkiOndo.Text, 2, False, txtKouonkiOndo.Tag.ToString), "##0")
        End If

    End Sub

    ''' <summary>
    ''' 最大設定温度の入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtMaxSetOndo_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaxSetOndo.Leave
        Dim scale_min As String = "0" ' 入力範囲の下限
        Dim scale_max As String = "0" ' 入力範囲の上限
        Dim digit As Integer = 0      ' RoundDown処理の小数点桁数
        Dim str_format As String = "0"    ' 文字列のフォーマット

        ' A maximum typed before any minimum is rejected: the message names the minimum through
        ' its Tag, the maximum is cleared and focus moves to the minimum. Clearing the maximum
        ' also raises txtMaxSetOndo_TextChanged, which empties the step.
        If String.IsNullOrEmpty(txtMaxSetOndo.Text) = False AndAlso _
        String.IsNullOrEmpty(txtMinSetOndo.Text) Then
            MSG_PreconditionNoInput(txtMinSetOndo.Tag)
            txtMaxSetOndo.Clear()
            txtMinSetOndo.Focus()
        Else
            ' This branch also runs when the maximum is empty. The maximum may range from the
            ' current minimum up to 200, so a maximum below the minimum is out of range; for
            ' example a minimum of 20 accepts 20 to 200.
            scale_min = txtMinSetOndo.Text
            scale_max = "200"
            digit = 0
            str_format = "0"
        End If

        ' In the rejection branch the bounds are still "0" and "0", and the maximum is already
        ' empty by this point.
        Check.CheckValueScope(txtMaxSetOndo, scale_min, scale_max, False, True)

        '少数部切り捨て
        If String.IsNullOrEmpty(txtMaxSetOndo.Text) = False Then
            ' Writing the cut-down value back raises TextChanged whenever the text differs, which
            ' empties the temperature step, so the step is best entered after the maximum is
            ' settled.
            txtMaxSetOndo.Text = MathSn.MyRoundDown(Decimal.Parse(txtMaxSetOndo.Text), digit, False, "").ToString(str_format)
        End If

    End Sub

    ''' <summary>
    ''' 最小設定温度の入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtMinSetOndo_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinSetOndo.Leave

        ' An empty value skips the range check and is left for NyuuryokuNullCheck to report. The
        ' range is -50 to 200, the same ceiling the maximum uses.
        If txtMinSetOndo.Text <> "" Then
            Check.CheckValueScope(txtMinSetOndo, "-50", "200", False, True)
        End If

    End Sub

    ''' <summary>
    ''' 低温季温度の入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtTeionkiOndo_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTeionkiOndo.Leave
        Dim scale_min As String = "0" ' 入力範囲の下限
        Dim scale_max As String = "0" ' 入力範囲の上限
        Dim digit As Integer = 0      ' RoundDown処理の小数点桁数
        Dim str_format As String = "0"    ' 文字列のフォーマット

        ' The low-season temperature depends on the high-season one: entered without it, the field
        ' is cleared and focus goes to the high-season temperature.
        If String.IsNullOrEmpty(txtTeionkiOndo.Text) = False AndAlso _
        String.IsNullOrEmpty(txtKouonkiOndo.Text) Then
            MSG_PreconditionNoInput(txtKouonkiOndo.Tag)
            txtTeionkiOndo.Clear()
            txtKouonkiOndo.Focus()
        Else
            scale_min = "-50"
            ' The upper bound is the current high-season temperature, so for example a high-season
            ' value of 35 allows -50 to 35.
            scale_max = txtKouonkiOndo.Text
            digit = 0
            str_format = "0"
        End If

        Check.CheckValueScope(txtTeionkiOndo, scale_min, scale_max, False, True)

        '少数部切り捨て
        If String.IsNullOrEmpty(txtTeionkiOndo.Text) = False Then
            txtTeionkiOndo.Text = MathSn.MyRoundDown(Decimal.Parse(txtTeionkiOndo.Text), digit, False, "").ToString(str_format)
        End If

    End Sub

    ''' <summary>
    ''' 風速(m/s)の入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtFusoku_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFusoku.Leave

        If txtFusoku.Text <> "" Then
            ' Range 0 to 70, with no rounding afterwards.
            Check.CheckValueScope(txtFusoku, "0", "70", False, True)
        End If
    End Sub

    ''' <summary>
    ''' 径間長Stepの入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtKeikanStep_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeikanStep.Leave
        Dim scale_min As String = "0" ' 入力範囲の下限
        Dim scale_max As String = "0" ' 入力範囲の上限
        Dim digit As Integer = 1      ' RoundDown処理の小数点桁数
        Dim str_format As String = "0"    ' 文字列のフォーマット
        Dim Min As Decimal
        Dim Max As Decimal
        ' The branches are tried in this order, so with both span limits empty one message names
        ' both; otherwise the first missing limit is named and focused, and in every branch the
        ' step is cleared.
        If String.IsNullOrEmpty(txtKeikanStep.Text) = False AndAlso _
           String.IsNullOrEmpty(txtMinkeikan.Text) AndAlso _
           String.IsNullOrEmpty(txtMaxKeikan.Text) Then
            MSG_PreconditionNoInput("「" & txtMinkeikan.Tag & "」" & "及び、" & "「" & txtMaxKeikan.Tag & "」")
            txtKeikanStep.Clear()
            txtMinkeikan.Focus()
        ElseIf String.IsNullOrEmpty(txtKeikanStep.Text) = False AndAlso _
            String.IsNullOrEmpty(txtMinkeikan.Text) Then
            MSG_PreconditionNoInput(txtMinkeikan.Tag)
            txtKeikanStep.Clear()
            txtMinkeikan.Focus()
        ElseIf String.IsNullOrEmpty(txtKeikanStep.Text) = False AndAlso _
            String.IsNullOrEmpty(txtMaxKeikan.Text) Then
            MSG_PreconditionNoInput(txtMaxKeikan.Tag)
            txtKeikanStep.Clear()
            txtMaxKeikan.Focus()
        ElseIf String.IsNullOrEmpty(txtKeikanStep.Text) = False Then
            'KeikanStepの入力範囲を求める処理(10m～30m単位)はKeikanStepのstep数が
            'max,minの差分(max - min)に対する約数である場合に正常に行われる。
            Min = 1
            ' The step may run from 1 up to the span difference plus one. Example: min 100 and max
            ' 150 give bounds 1 to 51, and a step of 51 leaves a single span in the range.
            Max = Convert.ToInt32(txtMaxKeikan.Text) - Convert.ToInt32(txtMinkeikan.Text) + 1

            'もしKeikanStepの設定によっては、minが0になってしまう場合がある。
            'minが1、つまりKeikanStepがMaxKeikan-MinKeikan+1と等しいとき、
            'KeikanStepのstep数は、スタック数であり、常に1のはずである
            If Min = 0 Then
                Min = 1
            End If

            scale_min = Min.ToString
            scale_max = Max.ToString
            digit = 0
            str_format = "0"
        End If

        ' When no branch set the bounds, because the step is empty or was just cleared, they stay
        ' "0" to "0" and the rounding below is skipped since the text is empty.
        Check.CheckValueScope(txtKeikanStep, scale_min, scale_max, False, True)

        '少数部切り捨て
        If String.IsNullOrEmpty(txtKeikanStep.Text) = False Then
            txtKeikanStep.Text = MathSn.MyRoundDown(Decimal.Parse(txtKeikanStep.Text), digit, False, "").ToString(str_format)
        End If

    End Sub

    ''' <summary>
    ''' 計算素通入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtKeisanSurito_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeisanSurito.Leave

        If txtKeisanSurito.Text <> "" Then
            Check.CheckValueScope(txtKeisanSurito, "0", "50", False, True)
        End If

    End Sub

    ''' <summary>
    ''' 高温季使用張力の入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtKouonkiFuatsu_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKouonkiFuatsu.Leave

        ' The allowed range follows the unit radio: 1 to 200 for rdoKgf and 0.01 to 2.00 for
        ' rdoKn; with neither checked no range check runs.
        If txtKouonkiFuatsu.Text <> "" Then
            If rdoKgf.Checked = True Then
                Check.CheckValueScope(txtKouonkiFuatsu, "1", "200", False, True)
            ElseIf rdoKn.Checked = True Then
                Check.CheckValueScope(txtKouonkiFuatsu, "0.01", "2.00", False, True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' 最大設定径間長の入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtMaxKeikan_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaxKeikan.Leave
        Dim scale_min As String = "0" ' 入力範囲の下限
        Dim scale_max As String = "0" ' 入力範囲の上限
        Dim digit As Integer = 0      ' RoundDown処理の小数点桁数
        Dim str_format As String = "0"    ' 文字列のフォーマット

        ' As with the temperature maximum, a span maximum without a minimum is cleared and focus
        ' returns to the minimum.
        If String.IsNullOrEmpty(txtMaxKeikan.Text) = False AndAlso _
        String.IsNullOrEmpty(txtMinkeikan.Text) Then
            MSG_PreconditionNoInput(txtMinkeikan.Tag)
            txtMaxKeikan.Clear()
            txtMinkeikan.Focus()
        Else
            ' The maximum span runs from the current minimum to 999; for example a minimum of 120
            ' accepts 120 to 999.
            scale_min = txtMinkeikan.Text
            scale_max = "999"
            digit = 0
            str_format = "0"
        End If

        Check.CheckValueScope(txtMaxKeikan, scale_min, scale_max, False, True)

        '少数部切り捨て
        If String.IsNullOrEmpty(txtMaxKeikan.Text) = False Then
            txtMaxKeikan.Text = MathSn.MyRoundDown(Decimal.Parse(txtMaxKeikan.Text), digit, False, "").ToString(str_format)
        End If

    End Sub

    ''' <summary>
    ''' 最小設定径間長の入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtMinkeikan_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinkeikan.Leave

        If txtMinkeikan.Text <> "" Then
            ' The range is 10 to 999, the same ceiling as the maximum, so a minimum of 999 leaves
            ' only 999 for the maximum.
            Check.CheckValueScope(txtMinkeikan, "10", "999", False, True)
        End If

    End Sub

    ''' <summary>
    ''' 高温季最大張力の入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtTmax_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTmax.Leave

        ' Unlike most handlers here, this one rewrites the text only when CheckValueScope returns
        ' True, and its precision depends on the unit radio.
        If txtTmax.Text = "" Then Exit Sub

        If rdoKgf.Checked = True Then
            If Check.CheckValueScope(txtTmax, "100", "9000", False, True) = True Then
                ' In kgf the value is cut to a whole number and shown with no decimals.
                txtTmax.Text = Format(MathSn.MyRoundDown(txtTmax.Text, 0, False, ""), "#####0")
            End If
        ElseIf rdoKn.Checked = True Then
            If Check.CheckValueScope(txtTmax, "1.00", "90.00", False, True) = True Then
                ' In kN it keeps two decimals; for example a value of 12.5 after the cut is shown
                ' as 12.50 through "##.00".
                txtTmax.Text = Format(MathSn.MyRoundDown(txtTmax.Text, 2, False, ""), "##.00")
            End If

        End If

    End Sub

    ''' <summary>
    ''' 低温季使用張力の入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtTeionkiFuatsu_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTeionkiFuatsu.Leave

        If txtTeionkiFuatsu.Text = "" Then Exit Sub

        If rdoKgf.Checked = True Then
            ' Same ranges and unit rule as txtKouonkiFuatsu_leave, and no rounding follows.
            Check.CheckValueScope(txtTeionkiFuatsu, "1", "200", False, True)
        ElseIf rdoKn.Checked = True Then
            Check.CheckValueScope(txtTeionkiFuatsu, "0.01", "2.00", False, True)
        End If

    End Sub

    ''' <summary>
    ''' 計算温度Stepの入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtSetOndoStep_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSetOndoStep.Leave
        Dim scale_min As String = "0" ' 入力範囲の下限
        Dim scale_max As String = "0" ' 入力範囲の上限
        Dim digit As Integer = 1      ' RoundDown処理の小数点桁数
        Dim str_format As String = "0"    ' 文字列のフォーマット
        Dim Min As Decimal
        Dim Max As Decimal

        ' Same precondition order as the span step: both limits missing, then the minimum, then
        ' the maximum, with each branch clearing the step and focusing the missing field.
        If String.IsNullOrEmpty(txtSetOndoStep.Text) = False AndAlso _
           String.IsNullOrEmpty(txtMinSetOndo.Text) AndAlso _
           String.IsNullOrEmpty(txtMaxSetOndo.Text) Then

            MSG_PreconditionNoInput("「" & txtMinSetOndo.Tag & "」" & "及び、" & "「" & txtMaxSetOndo.Tag & "」")
            txtSetOndoStep.Clear()
            txtMinSetOndo.Focus()
        ElseIf String.IsNullOrEmpty(txtSetOndoStep.Text) = False AndAlso _
            String.IsNullOrEmpty(txtMinSetOndo.Text) Then

            MSG_PreconditionNoInput(txtMinSetOndo.Tag)
            txtSetOndoStep.Clear()
            txtMinSetOndo.Focus()
        ElseIf String.IsNullOrEmpty(txtSetOndoStep.Text) = False AndAlso _
            String.IsNullOrEmpty(txtMaxSetOndo.Text) Then

            MSG_PreconditionNoInput(txtMaxSetOndo.Tag)
            txtSetOndoStep.Clear()
            txtMaxSetOndo.Focus()
        ElseIf String.IsNullOrEmpty(txtSetOndoStep.Text) = False Then
            'SetOndoStepの入力範囲を求める処理(10m～30m単位)はSetOndoStepのstep数が
            'max,minの差分(max - min)に対する約数である場合に正常に行われる。
            Min = MathSn.MyRoundDown((Convert.ToInt32(txtMaxSetOndo.Text) - Convert.ToInt32(txtMinSetOndo.Text)) / 10D + 1, 0, False, "")
            ' The upper bound is the difference plus one, at which the whole range is one stage;
            ' for example 0 to 100 allows a step of at most 101.
            Max = Convert.ToInt32(txtMaxSetOndo.Text) - Convert.ToInt32(txtMinSetOndo.Text) + 1

            'もしSetOndoStepの設定によっては、minが0になってしまう場合がある。
            'minが1、つまりSetOndoStepがMaxSetOndo-MinSetOndo+1と等しいとき、
            'SetOndoStepのstep数は、スタック数であり、常に1のはずである
            If Min = 0 Then
                Min = 1
            End If

            scale_min = Min.ToString
            scale_max = Max.ToString
            digit = 0
            str_format = "0"
        End If

        Check.CheckValueScope(txtSetOndoStep, scale_min, scale_max, False, True)

        '少数部切り捨て
        If String.IsNullOrEmpty(txtSetOndoStep.Text) = False Then
            txtSetOndoStep.Text = MathSn.MyRoundDown(Decimal.Parse(txtSetOndoStep.Text), digit, False, "").ToString(str_format)
        End If

    End Sub

    ''' <summary>
    ''' 設計素通入力チェックを行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtSekkeiSurito_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSekkeiSurito.Leave

        If txtSekkeiSurito.Text = "" Then Exit Sub

        ' Range 0 to 50, the same as txtKeisanSurito, with no rounding afterwards.
        Check.CheckValueScope(txtSekkeiSurito, "0", "50", False, True)

    End Sub

    ''' <summary>
    ''' 径間長に関連するコントロールをクリア
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtMinkeikan_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinkeikan.TextChanged

        ' Both the span maximum and the span step take their limits from the minimum, so any
        ' change to the minimum's text, typed or set in code, empties them.
        txtMaxKeikan.Text = ""
        txtKeikanStep.Text = ""

    End Sub

    ''' <summary>
    ''' 計算温度に関連するコントロールをクリア
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtMinSetOndo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinSetOndo.TextChanged

        ' Emptying the maximum here also raises txtMaxSetOndo_TextChanged when the maximum had
        ' text.
        txtMaxSetOndo.Text = ""
        txtSetOndoStep.Text = ""

    End Sub

    ''' <summary>
    ''' 計算温度Stepに関連するコントロールをクリア
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtMaxSetOndo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaxSetOndo.TextChanged

        ' The step's bounds come from the maximum, so it is emptied whenever the maximum's text
        ' changes, including when txtMaxSetOndo_leave writes back a cut-down value.
        txtSetOndoStep.Text = ""

    End Sub

#End Region

    Public Function FNC(ByVal x As Decimal, ByVal K3_S As Decimal, ByVal M3 As Decimal) As Decimal
        'ニュートン法による演算を行うために必要なメソッド
        Return x ^ 3 + K3_S * x ^ 2 - M3

    End Function

#Region "メニュー処理"

    ''' <summary>
    ''' 電力線マスタメニュークリック時のイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tsmDenryokusenMente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDenryokusenMente.Click
        ' The maintenance form is modal, and the combo is refreshed only when it closes with
        ' DialogResult.Yes.
        Dim DMDenryokusen As New DMPowerLine.FrmPowerLineDataMainte
        DMDenryokusen.ShowDialog()
        If DMDenryokusen.DialogResult = Windows.Forms.DialogResult.Yes Then
            ' The old table is cleared and then replaced by a newly loaded one from
            ' GetPowerLineDt; the combo is rebound to it and shows its 合成種別名 column.
            Module1.dtPowerLine.Clear()

            Module1.dtPowerLine = GetPowerLineDt()
            Me.cmbDenryokusen.DisplayMember = ("合成種別名")
            Me.cmbDenryokusen.DataSource = Module1.dtPowerLine

        End If
    End Sub

    Private Sub tsmKinsenMente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmKinsenMente.Click
        Dim DMKinsen As New DMKinsenSekou.FrmKinsenTop
        Dim i As Integer
        DMKinsen.ShowDialog()
        If DMKinsen.DialogResult = Windows.Forms.DialogResult.Yes Then

            ' The typed text and items are emptied first, so no stale line name stays in the combo
            ' while the table reloads.
            cmbLineName.Text = ""
            cmbLineName.Items.Clear()

            dtKinsencmd.Clear()
            Call MDB_Kinsen_cmd()
            Call CmbLineSettings()
            ' Items are cleared again after CmbLineSettings, so whatever it added is dropped and
            ' the list ends up holding one entry per row of dtKinsencmd, taken from its LineName
            ' column in row order.
            cmbLineName.Items.Clear()

            For i = 0 To dtKinsencmd.Rows.Count - 1
                cmbLineName.Items.Add(dtKinsencmd.Rows(i)("LineName"))
            Next

        End If

    End Sub
    Private Sub tsmTaniTransCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmTaniTransCalc.Click
        ' Only one calculator is kept open: an existing one is brought to the front instead of
        ' opening another.
        For Each targetForm As Form In Application.OpenForms
            If TypeOf targetForm Is FrmCalculator Then
                targetForm.Activate()
                Return
            End If
        Next

        ' The calculator receives this form both as a constructor argument and as its owner, and
        ' is shown modeless so the main form stays usable.
        Dim subForm As FrmCalculator = New FrmCalculator(Me)
        subForm.Show(Me)
    End Sub

    ''' <summary>
    ''' バージョン情報メニュークリック時のイベント処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tsmVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmVersion.Click

        Dim dlgVersionInfo As New dlgVersionInfo
        ' Shown modally; nothing is read back from it afterwards.
        dlgVersionInfo.ShowDialog()

    End Sub

#End Region


#Region "キー制御実装部分"

    ''' <summary>
    ''' 体験版制御を行う
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub CheckTrialPeriod()

    End Sub

#End Region

#Region "コントロールのプロパティ変更"

    ''' <summary>
    ''' 適用範囲（注釈）での全角半角制御
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtTyuusyaku_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTyuusyaku.KeyPress

        Dim str As String
        Dim len As Integer
        Dim encSjis As System.Text.Encoding

        str = TxtTyuusyaku.Text
        ' Shift_JISで半角は1バイト、全角は2バイト
        encSjis = System.Text.Encoding.GetEncoding("Shift_JIS")
        ' バイト数文字列の長さを取得
        len = encSjis.GetByteCount(str)
        ' Keys are filtered when the key would take the text past 60 bytes. Then Enter moves to
        ' the next control, Backspace and "." pass, and every other key is dropped.
        If len + encSjis.GetByteCount(e.KeyChar.ToString) > 60 Then 'len時の入力制御
            ' Enter over the limit first moves focus forward through tab stops, into nested
            ' containers and wrapping round; the second Select then still blanks the Enter
            ' character, because Chr(13) falls to Case Else.
            Select Case e.KeyChar
                Case Chr(13)
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            End Select
            Select Case e.KeyChar
                Case Chr(8), "."c
                    ' 削除キーと"."は押下可
                Case Else
                    ' Example: with 59 bytes already typed, a half-width letter of 1 byte reaches
                    ' 60 and is accepted, while a full-width character of 2 bytes would make 61
                    ' and is dropped.
                    e.KeyChar = Chr(0)
                    e.Handled = False
            End Select

        End If


    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' ファイル存在チェック
    ''' </summary>
    ''' <param name="DirPath">ファイルが格納されているディレクトリのパス（例：./input/）</param>
    ''' <param name="FileName">存在確認するファイル名</param>
    ''' <param name="ErrorMsg">エラーメッセージ（メソッド内でバックアップファイルが見つからない場合に表示する）</param>
    ''' <param name="ErrorMsgTitle">エラーメッセージのタイトル</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function MdbExistent(ByVal DirPath As String, _
                                    ByVal FileName As String, _
                                    ByVal ErrorMsg As String, _
                                    ByVal ErrorMsgTitle As String) As Boolean
        ' Each False path sets _AppError before returning, and a file that already exists skips
        ' every prompt and reaches the final Return True.
        Dim MessageBoxResult As Windows.Forms.DialogResult
        Dim filePath As String
        Dim backupFilePath As String
        Dim outputFilePath As String
        ' Declared here because the Catch clause below reuses this local instead of declaring its
        ' own.
        Dim ex As Exception

        '引数としてファイル名のみが渡されてきた場合、拡張子を付加しておく
        If Not FileName.EndsWith(".mdb") Then
            ' Example: DirPath "./input" and FileName "Data" give "./input/Data.mdb" and a backup
            ' path of "./backup/Data.mdb"; a name already ending in .mdb is kept as it is.
            FileName &= ".mdb"
        End If

        'ディレクトリパスの語尾にスラッシュがある場合は付加しない
        If DirPath.EndsWith("/") Then
            filePath = DirPath & FileName
        Else
            filePath = DirPath & "/" & FileName
        End If

        'バックアップファイルは常に"./backup/"以下に存在する
        backupFilePath = "./backup/" & FileName

        'ファイルの存在確認
        If Not System.IO.File.Exists(filePath) Then
            'ファイルが存在しない場合、バックアップからの復元を試みる
            MessageBoxResult = MessageBoxCust.Show(filePath & "が見つかりません。" & Environment.NewLine & "バックアップから復元しますか？", FileName & " ReadError", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            ' Declining the restore ends the check with False at once.
            If MessageBoxResult = Windows.Forms.DialogResult.No Then
                _AppError = True
                Return False
            ElseIf MessageBoxResult = Windows.Forms.DialogResult.Yes Then
                'ファイルコピーによる復元を試みる
                outputFilePath = filePath

                'バックアップファイルの存在確認
                If Not System.IO.File.Exists(backupFilePath) Then
                    'バックアップファイルが存在しない場合、エラーで終了する
                    MessageBoxCust.Show(ErrorMsg, ErrorMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    _AppError = True
                    Return False
                Else
                    'バックアップファイルから復元する
                    Try
                        ' The folder in MDBFOLDER_PASS is created first; CreateDirectory does
                        ' nothing when it already exists. The copy then writes the backup to the
                        ' path that was just found missing, so File.Copy without overwrite does
                        ' not meet an existing target.
                        System.IO.Directory.CreateDirectory(MDBFOLDER_PASS)

                        'ファイルのコピーによるやり方
                        System.IO.File.Copy(backupFilePath, outputFilePath)

                    Catch ex
                        ' A failed copy ends the program like a missing backup does.
                        MessageBoxCust.Show("「" & FileName & "」の復元に失敗しました。" & Environment.NewLine & ex.Message, ErrorMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        _AppError = True
                        Return False
                    End Try
                    ' Success is reported and the method falls through to Return True, so the
                    ' caller goes on with the restored file.
                    MessageBoxCust.Show("「" & FileName & "」の復元が完了しました。", "ファイルの復元", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
        ' False is returned only when the user declines, the backup is missing or the copy fails.
        ' Otherwise the result is True.
        Return True
    End Function

    ''' <summary>
    ''' ファイル存在チェック
    ''' </summary>
    ''' <param name="filePath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FileExistent(ByVal filePath As String, ByVal fileName As String) As Boolean
        ' Fixed message and title for a missing backup, telling the user the application will end;
        ' the first argument is passed on as the directory part of the path.
        Dim ErrorMsg As String = "バックアップファイルが存在しない為復元できませんでした。" _
                                & Environment.NewLine _
                                & "アプリケーションを終了します。"
        Dim ErrorMsgTitle As String = "復元の失敗"
        Return MdbExistent(filePath, fileName, ErrorMsg, ErrorMsgTitle)

    End Function

#End Region


End Class
