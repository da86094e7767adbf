Option Strict On

Imports Gslsn08.Sys.FIOsn
Imports Gslsn08.Win.Forms
Imports System.IO
Imports system.Runtime.Serialization.Formatters.Binary

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "入力データチェック"
    ' ====================================================
    ' 機能      :入力データチェック
    ' 引数      :なし
    ' 戻り値    :True  ：入力OK
    '            False ：入力NG
    ' 機能説明  :「次へ」選択時、入力データの妥当性をチェックする
    '            必須項目が未入力の場合、False
    ' 備考      :
    ' ====================================================
    Public Function CheckTextNULL() As Boolean

        ' rtn is never reassigned, so the final return yields True only when every check below has
        ' passed. Each failing check shows its message, moves focus to the offending control and
        ' returns at once, so the user sees one problem per call, always the first empty field in
        ' this order.
        Dim rtn As Boolean = True

        ' Single mode requires the three span boxes plus the shared temperature, load and design
        ' fields. Continuous mode swaps the span boxes for the line name. If neither radio button
        ' is checked, no field is tested and only the temperature count check below runs.
        If Me.rdoTandoku.Checked Then

            '----------------------------------------------------
            '単独の場合
            '----------------------------------------------------

            If (Me.txtMinkeikan.Text = "") Then
                ' The control is widened to Control only to match the helper's parameter type. Its
                ' Tag supplies the field name shown in the message.
                MSG_InputCheck(CType(Me.txtMinkeikan, System.Windows.Forms.Control))
                Me.txtMinkeikan.Focus()
                Return False
            End If

            If (Me.txtMaxKeikan.Text = "") Then
                MSG_InputCheck(CType(Me.txtMaxKeikan, System.Windows.Forms.Control))
                Me.txtMaxKeikan.Focus()
                Return False
            End If

            If (Me.txtKeikanStep.Text = "") Then
                MSG_InputCheck(CType(Me.txtKeikanStep, System.Windows.Forms.Control))
                Me.txtKeikanStep.Focus()
                Return False
            End If

            If (Me.txtMinSetOndo.Text = "") Then
                MSG_InputCheck(CType(Me.txtMinSetOndo, System.Windows.Forms.Control))
                Me.txtMinSetOndo.Focus()
                Return False
            End If

            If (Me.txtMaxSetOndo.Text = "") Then
                MSG_InputCheck(CType(Me.txtMaxSetOndo, System.Windows.Forms.Control))
                Me.txtMaxSetOndo.Focus()
                Return False
            End If

            If (Me.txtSetOndoStep.Text = "") Then
                MSG_InputCheck(CType(Me.txtSetOndoStep, System.Windows.Forms.Control))
                Me.txtSetOndoStep.Focus()
                Return False
            End If

            If (Me.txtFusoku.Text = "") Then
                MSG_InputCheck(CType(Me.txtFusoku, System.Windows.Forms.Control))
                Me.txtFusoku.Focus()
                Return False
            End If

            If (Me.txtKeisanSurito.Text = "") Then
                MSG_InputCheck(CType(Me.txtKeisanSurito, System.Windows.Forms.Control))
                Me.txtKeisanSurito.Focus()
                Return False
            End If

            If (Me.cmbDenryokusen.Text = "") Then
                MSG_InputCheck(CType(Me.cmbDenryokusen, System.Windows.Forms.Control))
                Me.cmbDenryokusen.Focus()
                Return False
            End If

            If (Me.txtTmax.Text = "") Then
                MSG_InputCheck(CType(Me.txtTmax, System.Windows.Forms.Control))
                Me.txtTmax.Focus()
                Return False
            End If

            If (Me.txtKouonkiOndo.Text = "") Then
                MSG_InputCheck(CType(Me.txtKouonkiOndo, System.Windows.Forms.Control))
                Me.txtKouonkiOndo.Focus()
                Return False
            End If

            If (Me.txtKouonkiFuatsu.Text = "") Then
                MSG_InputCheck(CType(Me.txtKouonkiFuatsu, System.Windows.Forms.Control))
                Me.txtKouonkiFuatsu.Focus()
                Return False
            End If

            If (Me.txtTeionkiOndo.Text = "") Then
                MSG_InputCheck(CType(Me.txtTeionkiOndo, System.Windows.Forms.Control))
                Me.txtTeionkiOndo.Focus()
                Return False
            End If

            If (Me.txtTeionkiFuatsu.Text = "") Then
                MSG_InputCheck(CType(Me.txtTeionkiFuatsu, System.Windows.Forms.Control))
                Me.txtTeionkiFuatsu.Focus()
                Return False
            End If

            If (Me.txtSekkeiSurito.Text = "") Then
                MSG_InputCheck(CType(Me.txtSekkeiSurito, System.Windows.Forms.Control))
                Me.txtSekkeiSurito.Focus()
                Return False
            End If


        ElseIf Me.rdoRenzoku.Checked Then

            '----------------------------------------------------
            '連続の場合
            '----------------------------------------------------

            If (Me.cmbLineName.Text = "") Then
                ' In continuous mode the line name takes the place of the span fields. Everything
                ' after this repeats the single-mode checks one for one.
                MSG_InputCheck(CType(Me.cmbLineName, System.Windows.Forms.Control))
                Me.cmbLineName.Focus()
                Return False
            End If

            If (Me.txtMinSetOndo.Text = "") Then
                MSG_InputCheck(CType(Me.txtMinSetOndo, System.Windows.Forms.Control))
                Me.txtMinSetOndo.Focus()
                Return False
            End If

            If (Me.txtMaxSetOndo.Text = "") Then
                MSG_InputCheck(CType(Me.txtMaxSetOndo, System.Windows.Forms.Control))
                Me.txtMaxSetOndo.Focus()
                Return False
            End If

            If (Me.txtSetOndoStep.Text = "") Then
                MSG_InputCheck(CType(Me.txtSetOndoStep, System.Windows.Forms.Control))
                Me.txtSetOndoStep.Focus()
                Return False
            End If

            If (Me.txtFusoku.Text = "") Then
                MSG_InputCheck(CType(Me.txtFusoku, System.Windows.Forms.Control))
                Me.txtFusoku.Focus()
                Return False
            End If

            If (Me.txtKeisanSurito.Text = "") Then
                MSG_InputCheck(CType(Me.txtKeisanSurito, System.Windows.Forms.Control))
                Me.txtKeisanSurito.Focus()
                Return False
            End If

            If (Me.cmbDenryokusen.Text = "") Then
                MSG_InputCheck(CType(Me.cmbDenryokusen, System.Windows.Forms.Control))
                Me.cmbDenryokusen.Focus()
                Return False
            End If

            If (Me.txtTmax.Text = "") Then
                MSG_InputCheck(CType(Me.txtTmax, System.Windows.Forms.Control))
                Me.txtTmax.Focus()
                Return False
            End If

            If (Me.txtKouonkiOndo.Text = "") Then
                MSG_InputCheck(CType(Me.txtKouonkiOndo, System.Windows.Forms.Control))
                Me.txtKouonkiOndo.Focus()
                Return False
            End If

            If (Me.txtKouonkiFuatsu.Text = "") Then
                MSG_InputCheck(CType(Me.txtKouonkiFuatsu, System.Windows.Forms.Control))
                Me.txtKouonkiFuatsu.Focus()
                Return False
            End If

            If (Me.txtTeionkiOndo.Text = "") Then
                MSG_InputCheck(CType(Me.txtTeionkiOndo, System.Windows.Forms.Control))
                Me.txtTeionkiOndo.Focus()
                Return False
            End If

            If (Me.txtTeionkiFuatsu.Text = "") Then
                MSG_InputCheck(CType(Me.txtTeionkiFuatsu, System.Windows.Forms.Control))
                Me.txtTeionkiFuatsu.Focus()
                Return False
            End If

            If (Me.txtSekkeiSurito.Text = "") Then
                MSG_InputCheck(CType(Me.txtSekkeiSurito, System.Windows.Forms.Control))
                Me.txtSekkeiSurito.Focus()
                Return False
            End If

        End If

        '計算する温度が10点を超えている場合
        ' A box left without its Leave check, as when 印刷 is chosen from the menu, may still hold a
        ' step of 0 or a temperature that is not a number; that is refused like other bad input.
        Try
            ' The number of temperature points is floor((max - min) / step) + 1. For example, min
            ' -10, max 30 and step 5 give 8 + 1 = 9 points, which is accepted. Min -10, max 40 and
            ' step 5 give 11 points, which is refused.
            If Int((CType(Me.txtMaxSetOndo.Text, Decimal) - CType(Me.txtMinSetOndo.Text, Decimal)) / CType(Me.txtSetOndoStep.Text, Decimal)) + 1 > 10 Then
                MessageBoxCust.Show("計算温度が10段階を超えています。再度入力して下さい。", "計算温度チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Return False
            ElseIf (CType(Me.txtMaxSetOndo.Text, Decimal) - CType(Me.txtMinSetOndo.Text, Decimal)) / CType(Me.txtSetOndoStep.Text, Decimal) + 1 <= 0 Then
                MessageBoxCust.Show("計算温度が0段階以下です。再度入力して下さい。", "計算温度チェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                Return False
            End If
        Catch ex As Exception
            ' The conversions and the division sit inside the Try. A step of 0 throws
            ' DivideByZeroException, and text that cannot become a Decimal throws a cast
            ' exception; both come here.
            MessageBoxCust.Show("入力項目の値が正しくありません、再度入力して下さい。", "入力項目の値確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try

        Return rtn

    End Function

    ' ====================================================
    ' 機能      :未入力エラーメッセージ表示
    ' 引数      :コントロール
    ' 戻り値    :常にFalse
    ' 機能説明  :入力チェックで未入力があった場合、エラーメッセージを表示する
    ' 備考      :
    ' ====================================================
    Public Shared Function MSG_InputCheck(ByRef ctrl As System.Windows.Forms.Control) As Boolean

        ' rtn is never assigned, so the function always returns False, the Boolean default.
        ' Callers here ignore the value.
        Dim rtn As Boolean

        Dim messenge(4) As String
        messenge(0) = "【"
        ' ctrl.Tag must be set on every control passed in. A control with no Tag would throw on
        ' ToString before any message appears.
        messenge(1) = ctrl.Tag.ToString
        messenge(2) = "】が未入力です。"
        messenge(3) = System.Environment.NewLine
        messenge(4) = " 入力項目を確認してください。"

        ' The message reads as 【field name】 is not entered, followed by a new line and a prompt to
        ' check the input.
        MessageBoxCust.Show(String.Concat(messenge), "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Return rtn

    End Function

#End Region

#Region "キー操作"
    ' ====================================================
    ' 機能      :キー入力
    ' 引数      :e        :イベント
    ' 戻り値    :なし
    ' 機能説明  :キー入力制御
    ' 備考      :Enterキーが押された時にフォーカスを移動するようにする
    ' ====================================================
    Private Sub FrmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'ENTERキーが押された時にフォーカスを移動するようにする

        'Enterキーが押された時
        If e.KeyCode = Keys.Enter Then
            ' ret is False when tested, so the Enter branch always moves focus.
            Dim ret As Boolean = False
            If Not ret Then
                ' Focus moves forward unless Shift is the only modifier held. With Shift it moves
                ' backward, and Ctrl+Enter or Alt+Enter still go forward. The remaining arguments
                ' keep to tab stops, search nested containers and wrap around the end of the tab
                ' order.
                Dim bln As Boolean = (e.Modifiers <> Keys.Shift)
                Me.SelectNextControl(Me.ActiveControl, bln, True, True, True)
            End If

        End If

        'Shift + Enterキーが押された時
        If e.KeyCode = (Keys.Shift + Keys.Enter) Then
            Dim ret As Boolean = False
            If Not ret Then
                ' This starts from the form itself rather than ActiveControl, asking the top-level
                ' control to move focus backward.
                Me.TopLevelControl.SelectNextControl(Me, False, True, True, True)
            End If
        End If

    End Sub
#End Region

#Region "テキストデータセーブ"

    ' ====================================================
    ' 機能      :ファイル保存
    ' 引数      :なし
    ' 戻り値    :なし
    ' 機能説明  :現在のデータをクラスに読み込み、ファイルにセーブする
    ' 備考      : 
    ' ====================================================
    Private Sub SaveFile()
        ' InputDataCollect returns Nothing when copying the controls throws. In that case nothing
        ' is written and no message is shown.
        Dim writeData As ClsFIO = InputDataCollect()

        If writeData Is Nothing Then
            Exit Sub
        End If

        ' The Boolean result of Save is discarded, so a failed write does not reach the caller.
        Save(writeData)
    End Sub

    ' ====================================================
    ' 機能      :データ読み込み
    ' 引数      :なし
    ' 戻り値    :読込データ
    ' 機能説明  :データをクラスに読み込みます。
    ' 備考      : 
    ' ====================================================
    Private Function InputDataCollect() As ClsFIO
        Dim TextData As New ClsFIO

        Try
            With TextData
                ' InputTani stores the unit system as a flag that is True when the kN radio button
                ' is checked. OpenFileInput reads it back to choose MSGKN or MSGKGF.
                .InputTani = rdoKn.Checked
                ' Span values are copied only in single mode. In continuous mode they keep
                ' whatever ClsFIO gives a new instance, and cmbLineName and cmbDenryokusen are not
                ' stored at all.
                If Me.rdoTandoku.Checked Then
                    .SpanMin = txtMinkeikan.Text
                    .SpanMax = txtMaxKeikan.Text
                    .SpanStep = txtKeikanStep.Text
                End If
                .TempMin = txtMinSetOndo.Text
                .TempMax = txtMaxSetOndo.Text
                .TempStep = txtSetOndoStep.Text
                .KajyuuJyoukenWindVel = txtFusoku.Text
                .KajyuuJyoukenSleet = txtKeisanSurito.Text

                .MaxTension = txtTmax.Text
                .HighTemp = txtKouonkiOndo.Text
                .HighWindPre = txtKouonkiFuatsu.Text
                .LowTemp = txtTeionkiOndo.Text
                .LowWindPre = txtTeionkiFuatsu.Text
                .LowSleet = txtSekkeiSurito.Text

                ' The note text is saved with the numbers, so loading a file restores it too.
                .Cyusyaku = Me.TxtTyuusyaku.Text

            End With

        Catch ex As Exception
            ' Any exception while filling the object discards the partial result rather than
            ' returning half-filled data.
            Return Nothing
        End Try

        Return TextData
    End Function

    ' ====================================================
    ' 機能      :データ保存(バイナリファイル)
    ' 引数      :なし
    ' 戻り値    :なし
    ' 機能説明  :データをバイナリファイルに書き込みます。
    ' 備考      : 
    ' ====================================================
    Private Function Save(ByVal sf As ClsFIO) As Boolean

        Dim fileName As String

        'Single Or RenzokuにてファイルPASSを決定
        If rdoTandoku.Checked = True Then
            ' Each mode has its own file next to the executable, so saving in one mode never
            ' overwrites the other's data. Any state other than single mode uses renzoku.dat.
            ' OpenFile builds the same two paths, and they must stay in step.
            fileName = Application.StartupPath & "/tandoku.dat"
        Else
            fileName = Application.StartupPath & "/renzoku.dat"
        End If

        '読み取り専用を解除
        If System.IO.File.Exists(fileName) Then
            ' A read-only flag on an existing file is cleared and every other attribute is kept,
            ' so the overwrite below is not blocked by that flag.
            Dim attr As System.IO.FileAttributes = System.IO.File.GetAttributes(fileName)
            If (attr And System.IO.FileAttributes.ReadOnly) = System.IO.FileAttributes.ReadOnly Then
                '読み取り専用属性があれば、読み取り専用属性をはずす
                attr = attr And (Not System.IO.FileAttributes.ReadOnly)
                '属性を設定する
                System.IO.File.SetAttributes(fileName, attr)
            End If
        End If

        '書き込む
        Return SaveToBinaryFile(sf, fileName)

    End Function
#End Region

#Region "テキストデータオープン"
    ' ====================================================
    ' 機能      :前回保存データの読込み
    ' 引数      :なし
    ' 戻り値    :なし
    ' 機能説明  :前回処理で入力したデータをコントロールに設定する。
    ' 備考      : 
    ' ====================================================
    Private Sub PreDataImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreDataImport.Click, tspPreDataImport.Click

        '強制データ読込み
        OpenFile()
    End Sub


    ' ====================================================
    ' 機能      :ファイル読み込み
    ' 引数      :なし
    ' 戻り値    :なし
    ' 機能説明  :保存したデータファイルを読み込む
    ' 備考      : 
    ' ====================================================
    Private Sub OpenFile()
        ' Loading asks for confirmation first, with Yes as the default button. Answering No leaves
        ' the current inputs untouched.
        Dim MsgRet As DialogResult

        '強制データ読み込み
        MsgRet = MessageBoxCust.Show("前回使用データを読込みます。よろしいですか？", _
         "前回使用データの読込み", _
         MessageBoxButtons.YesNo, _
         MessageBoxIcon.Question, _
         MessageBoxDefaultButton.Button1)

        If (MsgRet = System.Windows.Forms.DialogResult.No) Then
            Return
        End If

        ' openData is assigned only when deserialization succeeds. Every failure path exits before
        ' OpenFileInput is reached.
        Dim openData As ClsFIO

        '保存ファイルのパスを設定
        Using dlg As New OpenFileDialog

            'Single or Renzoku にてファイルPASSを決定
            If rdoTandoku.Checked = True Then
                ' The dialog is used only to hold the path. ShowDialog is never called, so the
                ' user cannot pick another file, and the mode selects tandoku.dat or renzoku.dat
                ' exactly as Save does.
                dlg.FileName = Application.StartupPath & "/tandoku.dat"
            Else
                dlg.FileName = Application.StartupPath & "/renzoku.dat"
            End If

            'ファイルが存在するかチェック
            If Not System.IO.File.Exists(dlg.FileName) Then
                ' A missing file is reported before any stream is opened, so FileStream does not
                ' throw FileNotFoundException here.
                MessageBoxCust.Show("ファイルの読み込みに失敗しました。" & System.Environment.NewLine & _
                                        "保存ファイルが存在しません。", "前回入力データの読込み失敗", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            'バイナリにてファイル読込み

            Dim bf As New BinaryFormatter
            Using fs As New FileStream(dlg.FileName, FileMode.Open, FileAccess.Read)
                Try
                    ' The stream must hold a serialized ClsFIO. Data of another type fails the
                    ' CType conversion, and a damaged stream fails inside Deserialize; both are
                    ' reported as a possibly corrupt file.
                    openData = CType(bf.Deserialize(fs), ClsFIO)
                Catch ex As Exception
                    MessageBoxCust.Show("ファイルの読み込みに失敗しました。" & System.Environment.NewLine & _
                                        "ファイルが破損している可能性があります。", "前回入力データの読込み失敗", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    ' Leaving from inside the Try still runs the Finally block and both Using
                    ' blocks, so the stream and the dialog are released before returning.
                    Exit Sub
                Finally
                    ' The explicit Close comes before the Using disposal. Disposing an already
                    ' closed FileStream has no further effect.
                    fs.Close()
                End Try

            End Using
        End Using

        '読込みデータの画面設定
        OpenFileInput(openData)

    End Sub


    ' ====================================================
    ' 機能      :データ入力画面処理(OPEN時)
    ' 引数      :openData       ：ファイルから取得したデータ
    ' 戻り値    :なし
    ' 機能説明  :取得したデータから、入力画面を作成する
    ' 備考      :
    ' ====================================================
    Private Sub OpenFileInput(ByVal openData As ClsFIO)

        'データクリア
        Me.ControlValueClear(True)

        '単位系の設定
        If openData.InputTani Then
            ' The order of steps is fixed: the controls are cleared first, then the saved unit
            ' system is applied, and only then are the saved values written into the boxes.
            Me.TaniTrans(MSGKN, False)
        Else
            Me.TaniTrans(MSGKGF, False)
        End If


        ' Span boxes are filled only when the form is currently in single mode. A file saved in
        ' the other mode is never opened here, because the path depends on the same radio button.
        If Me.rdoTandoku.Checked Then
            Me.txtMinkeikan.Text = openData.SpanMin
            Me.txtMaxKeikan.Text = openData.SpanMax
            Me.txtKeikanStep.Text = openData.SpanStep
        End If
        Me.txtMinSetOndo.Text = openData.TempMin
        Me.txtMaxSetOndo.Text = openData.TempMax
        Me.txtSetOndoStep.Text = openData.TempStep

        Me.txtFusoku.Text = openData.KajyuuJyoukenWindVel
        Me.txtKeisanSurito.Text = openData.KajyuuJyoukenSleet
        Me.txtTmax.Text = openData.MaxTension
        Me.txtKouonkiOndo.Text = openData.HighTemp
        Me.txtKouonkiFuatsu.Text = openData.HighWindPre
        Me.txtTeionkiOndo.Text = openData.LowTemp
        Me.txtTeionkiFuatsu.Text = openData.LowWindPre
        Me.txtSekkeiSurito.Text = openData.LowSleet

        ' Every text box written here matches a field collected in InputDataCollect, so a save
        ' followed by a load in the same mode restores those inputs.
        Me.TxtTyuusyaku.Text = openData.Cyusyaku

    End Sub

#End Region

#Region "路線コンボ設定処理"
    ' ====================================================
    ' 機能      : 路線コンボ設定処理
    ' 引数      :なし
    ' 戻り値    : なし
    ' 機能説明  : 路線コンボ設定
    ' 備考      :
    '　====================================================
    Private Sub CmbLineSettings()

        ' Both tables must be loaded before LineState runs, because it reads ClsDB.DtMaster and
        ' ClsDB.DtKinsen, which these two calls refresh.
        ClsDB.GetKinsenMasterDt()
        ClsDB.GetKinsenDt(Nothing)

        ' The combo box fills itself from the two tables. Its returned state is kept in _lineState
        ' for use elsewhere in the form.
        _lineState = cmbLineName.LineState(ClsDB.DtMaster, ClsDB.DtKinsen)

    End Sub
#End Region

End Class
