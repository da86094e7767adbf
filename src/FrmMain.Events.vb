Imports Gslsn08.Win.Forms
Imports Gslsn08.Sys
Imports GasenJidoTyouryoku.Module1

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True only while FrmMain_Load runs; rdoTani_Click reads it to tell loading apart from a user
    ''' click.
    ''' </summary>
    Private _IsLoading As Boolean = False
    ''' <summary>
    ''' The number of confirmed mode clicks since the last reset; 0 means the mode dialog is still
    ''' pending.
    ''' </summary>
    Private LoadCnt As Integer = 0
    Private line(10) As String
    Private _AppError As Boolean = False
    Private _FlagTaniChangeing As Boolean = False
    Private trialPeriod As Boolean = False

#Region "宣言部"

    ''' <summary>
    ''' 数値のみの入力を受け付ける（マイナス値を含める）
    ''' TextBoxのKeyPressイベントで使用する
    ''' </summary>
    Private Function IsDigit(ByVal Value As String) As Boolean
        'チェック結果を格納する変数
        Dim PN As Boolean

        ' Only the first character may be a minus sign or a decimal point, and every later
        ' character must be a digit. "-12" and ".5" give True. "1.5", "12-", an empty string and
        ' "-" alone give False.
        If Len(Value) = 0 Then
            PN = False
        ElseIf Value = "-" Then
            PN = False
        Else
            'チェックする文字列の位置
            Dim i As Integer
            '検索開始位置
            Dim j As Integer

            j = 1
            ' A dot has no special meaning in a Like pattern, so Like "." matches only a literal
            ' dot.
            If Not (Mid(Value, j, 1) Like "[0-9]") And _
                    Not (Mid(Value, j, 1) Like "-") And _
                    Not (Mid(Value, j, 1) Like ".") Then
                ' PN is still False at this point, so an invalid first character returns False.
                Return PN
            End If

            For i = 2 To Len(Value)
                Dim c As String = Mid(Value, i, 1)
                If Not (c Like "[0-9]") Then
                    Return PN
                End If
            Next

            PN = True
        End If

        Return PN
    End Function

    ''' <summary>
    ''' SaveFlg True stores both the unit system and AutoSave, while False stores only AutoSave.
    ''' tsmTaniTrans True stands for SI input (rdoKn), and False for CGS input (rdoKgf).
    ''' </summary>
    Private Sub SaveSetting(ByVal SaveFlg As Boolean)
        With My.Settings
            If SaveFlg = True Then
                ' The unit system is stored only when SaveFlg is True. The AutoSave choice below
                ' is stored on every call.
                If rdoKn.Checked = True Then
                    .tsmTaniTrans = True
                Else
                    .tsmTaniTrans = False
                End If

                .Save()
            End If

            .AutoSave = tsmAutoSaveSetting.Checked
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' Restores the unit radios, their Tags and the menu caption from the settings. Unlike
    ''' ControlSetting, it leaves the print-unit radios alone and calls neither SetTani_kg nor
    ''' SetTani_N.
    ''' </summary>
    Private Sub LoadSetting()
        With My.Settings
            tsmAutoSaveSetting.Checked = .AutoSave

            ' Tag True marks the active unit so that rdoTani_Click skips conversion for it.
            If .tsmTaniTrans = True Then
                ' The caption names the unit system a click would switch to, so while SI is active
                ' it offers CGS.
                tsmTaniTrans.Text = "CGS単位系 [ kgf ]に切替"

                rdoKn.Checked = True
                rdoKn.Tag = True
                rdoKgf.Tag = False
            Else
                tsmTaniTrans.Text = "SI単位系 [ kN ]に切替"

                rdoKgf.Checked = True
                rdoKgf.Tag = True
                rdoKn.Tag = False
            End If
        End With
    End Sub

#End Region

    ''' <summary>
    ''' The protect-key check comes before the mdb file checks, so a failed key ends the process
    ''' before any file is looked up.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'プロテクトキーの確認
        If gshsck.FrmHsck.IstFrmHaspCheck Is Nothing Then
            ' Environment.Exit ends the process at once with exit code 1. Opacity 0 keeps the form
            ' from appearing while that happens.
            Me.Opacity = 0
            System.Environment.Exit(1)
        End If

        'mdbフォルダチェック
        '緊線施工データ
        If FileExistent(MDBFOLDER_PASS, KINSEN_NAME) = False Then
            Me.Close()
        End If

        '電力線データ
        If FileExistent(MDBFOLDER_PASS, POWERLINE) = False Then
            Me.Close()
        End If

        ' 復元しなかった（できなかった）ときは、プロテクトキーの確認と同じく終了する
        If _AppError Then
            System.Environment.Exit(1)
        End If

    End Sub

#Region "FrmMain読込時処理"

    ''' <summary>
    ''' Order matters here. ControlSetting first sets the unit radios and their Tags, then the line
    ''' and conductor tables are loaded and bound, and LoadSetting runs last while _IsLoading is
    ''' still True.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _IsLoading = True
        '-----------------------------------------------------------
        '   画面のコントロールの状態を設定
        '-----------------------------------------------------------

        Me.KeyPreview = True

        Call ControlSetting()

        ' dtKinsencmd must be filled here before the line-name loop below reads its rows.
        Call MDB_Kinsen_cmd()

        ' Must be loaded before cmbDenryokusen is bound to it below and before SelectPowerLine
        ' reads rows from it.
        dtPowerLine = ClsDB.GetPowerLineDt

        Call CmbLineSettings()

        ' An empty ContextMenu replaces the default edit menu. Together with the KeyDown handler,
        ' this limits the combo to choosing from its list.
        cmbLineName.ContextMenu = New ContextMenu()
        cmbLineName.Items.Clear()
        ' Items follow dtKinsencmd row order, so the combo's SelectedIndex is the row index
        ' btnKeisan_Click stores in intLineindex for MDB_KinsenSekou.
        For i = 0 To dtKinsencmd.Rows.Count - 1
            cmbLineName.Items.Add(dtKinsencmd.Rows(i)("LineName"))
        Next

        cmbDenryokusen.ContextMenu = New ContextMenu()
        ' DisplayMember is set before DataSource, so the first binding already shows 合成種別名.
        cmbDenryokusen.DisplayMember = "合成種別名"
        ' Binding makes cmbDenryokusen's SelectedIndex a row index into dtPowerLine, which
        ' btnKeisan_Click passes on as intPLindex.
        cmbDenryokusen.DataSource = dtPowerLine

        '前回終了時の設定を読込
        Call LoadSetting()

        ' Cleared only after LoadSetting, so rdoTani_Click, if raised during Load, passes False as
        ' the second argument to TaniTrans.
        _IsLoading = False
    End Sub

#End Region

    Private Sub tsmAllInputClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmAllInputClear.Click
        Dim Ret As DialogResult

        ' Button2 makes No the default, so pressing Enter does not clear the inputs.
        Ret = MessageBoxCust.Show("全ての入力値がクリアされますがよろしいですか？", "入力値の全クリア", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If Ret = Windows.Forms.DialogResult.Yes Then
            Call ControlValueClear(False)
        End If
    End Sub

    Private Sub tsmStrPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmStrPaste.Click
        ' The edit commands act only on a focused TextBox. With a combo or a button focused, they
        ' do nothing.
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub tsmStrCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmStrCopy.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Copy()
        End If
    End Sub

    Private Sub tsmStrCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmStrCut.Click
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Cut()
        End If

    End Sub

    '起動時の設定を保存
    Private Sub tsmSaveSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmSaveSetting.Click
        ' Stores the unit system at once, whether or not auto-save is checked.
        Call SaveSetting(True)

    End Sub


    ''' <summary>
    ''' The Handles clause makes sender either rdoKn or rdoKgf. TaniTrans gets True as its second
    ''' argument for a user click and False during FrmMain_Load.
    ''' </summary>
    Private Sub rdoTani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoKn.Click, rdoKgf.Click
        Dim optTani As RadioButton

        ' Tag True marks the unit already in force, so clicking that unit's radio again does not
        ' call TaniTrans.
        optTani = sender

        '初期読込み時と単位系の変換時に判定が変わらないようにする
        '初期読込時は、判定を行う
        If optTani Is rdoKn AndAlso Convert.ToBoolean(optTani.Tag) = False Then
            ' Example: with CGS active (rdoKgf.Tag True, rdoKn.Tag False), clicking rdoKn calls
            ' TaniTrans(MSGKN, True), while clicking rdoKgf again matches neither branch.
            Call TaniTrans(MSGKN, (_IsLoading = False))
        ElseIf optTani Is rdoKgf AndAlso Convert.ToBoolean(optTani.Tag) = False Then
            Call TaniTrans(MSGKGF, (_IsLoading = False))
        End If
    End Sub

    ''' <summary>
    ''' btnExit, tsmExit and the window's close box all reach this handler, because each closes the
    ''' form.
    ''' </summary>
    Private Sub FrmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Retcode As DialogResult

        'ShiyouBanFlagが立っていない場合のみ終了確認を行う
        If ShiyouBanFlag = True Then

        Else

            Retcode = PLCMessage.Share.MSG_ProgramExit()
            ' Only No cancels the close; Yes and any other result let it continue.
            Select Case Retcode
                Case DialogResult.Yes
                Case DialogResult.No
                    e.Cancel = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' FormClosed follows only a close that FormClosing did not cancel, so settings are saved only
    ''' when the form really closes.
    ''' </summary>
    Private Sub FrmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' With auto-save off, only the AutoSave flag is written, and the unit system keeps its
        ' previously saved value.
        If tsmAutoSaveSetting.Checked = True Then
            ' The menu's current check state decides which call runs, not the AutoSave value
            ' stored at start-up.
            Call SaveSetting(True)
        Else
            Call SaveSetting(False)
        End If

    End Sub

    Private Sub rdoTandoku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTandoku.Click
        Dim Ret As DialogResult
        Ret = System.Windows.Forms.DialogResult.Yes

        ' LoadCnt = 0 means no mode has been confirmed since start-up or the last re-select. Only
        ' in that state is the confirmation dialog shown. Later clicks skip straight to the
        ' counter step with Ret left as Yes.
        If LoadCnt = 0 Then

            Ret = MessageBoxCust.Show("単独径間弛度張力計算を選択しますか？", "弛度張力計算の選択確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

            ' A Yes answer enables the menus, print-unit radios, calculate, re-select and file
            ' controls, and the input groups that ControlSetting disabled.
            If Ret = Windows.Forms.DialogResult.Yes Then
                編集EToolStripMenuItem.Enabled = True
                tsmTaniTrans.Enabled = True
                tsmTaniTransCalc.Enabled = True
                tsmSaveSetting.Enabled = True
                tsmAutoSaveSetting.Enabled = True
                rdoPrintCGS.Enabled = True
                rdoPrintSI.Enabled = True
                ヘルプHToolStripMenuItem.Enabled = True
                tsmPrint.Enabled = True
                btnKeisan.Enabled = True
                tspPreDataImport.Enabled = True
                gpbFile.Enabled = True

                btnReSelect.Enabled = True
                GroupBox2.Enabled = True
                GroupBox5.Enabled = True
                txtMinkeikan.Enabled = True
                txtMaxKeikan.Enabled = True
                txtKeikanStep.Enabled = True
                GroupBox4.Enabled = False
                GroupBox3.Enabled = True
                gpbCalc.Enabled = True
                rdoTandoku.Enabled = True
                ' The other mode's radio is disabled, so the mode stays fixed until the re-select
                ' button runs ControlSetting. Single-span mode uses the span min, max and step
                ' fields and disables GroupBox4; continuous mode does the reverse.
                rdoRenzoku.Enabled = False
                LabelKeiMin.Enabled = True
                lblMinT.Enabled = True
                LabelKeiMax.Enabled = True
                lblMaxT.Enabled = True
                LabelKeiStep.Enabled = True
                lblStepT.Enabled = True

            ElseIf Ret = Windows.Forms.DialogResult.No Then
                ' Unchecking undoes the check the click already made. Returning before the counter
                ' step keeps LoadCnt at 0, so the next click asks again.
                rdoTandoku.Checked = False
                Return

            End If
        End If

        'Yesかつ （格納されている数値 max > loadcntの場合）場合
        '最初に読込んでから、これを繰り返すことでモード確認を避ける
        If LoadCnt = Int32.MaxValue Then
            LoadCnt = 0
        Else
            LoadCnt += 1
        End If

    End Sub

    ''' <summary>
    ''' Mirrors rdoTandoku_Click with the opposite controls. The span min, max and step fields and
    ''' their labels are disabled, GroupBox4 is enabled and rdoTandoku is locked.
    ''' </summary>
    Private Sub rdoRenzoku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRenzoku.Click
        Dim Ret As DialogResult
        Ret = System.Windows.Forms.DialogResult.Yes

        If LoadCnt = 0 Then
            Ret = MessageBoxCust.Show("連続径間弛度張力計算を選択しますか？", "弛度張力計算の選択確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
            If Ret = Windows.Forms.DialogResult.Yes Then
                編集EToolStripMenuItem.Enabled = True
                ヘルプHToolStripMenuItem.Enabled = True
                tsmPrint.Enabled = True
                btnKeisan.Enabled = True
                btnReSelect.Enabled = True
                tsmTaniTrans.Enabled = True
                tsmTaniTransCalc.Enabled = True
                tsmSaveSetting.Enabled = True
                tsmAutoSaveSetting.Enabled = True
                rdoPrintCGS.Enabled = True
                rdoPrintSI.Enabled = True
                tspPreDataImport.Enabled = True
                gpbFile.Enabled = True

                GroupBox2.Enabled = True
                GroupBox5.Enabled = True
                txtMinkeikan.Enabled = False
                txtMaxKeikan.Enabled = False
                txtKeikanStep.Enabled = False
                GroupBox4.Enabled = True
                GroupBox3.Enabled = True
                rdoRenzoku.Enabled = True
                gpbCalc.Enabled = True
                rdoTandoku.Enabled = False
                btnReSelect.Enabled = True
                LabelKeiMin.Enabled = False
                lblMinT.Enabled = False
                LabelKeiMax.Enabled = False
                lblMaxT.Enabled = False
                LabelKeiStep.Enabled = False
                lblStepT.Enabled = False

            ElseIf Ret = Windows.Forms.DialogResult.No Then
                ' As in rdoTandoku_Click, a No answer unchecks this radio and leaves LoadCnt at 0.
                rdoRenzoku.Checked = False
                Return

            End If
        End If

        'Yesかつ （格納されている数値 max > loadcntの場合）場合
        '最初に読込んでから、これを繰り返すことでモード確認を避ける
        If LoadCnt = Int32.MaxValue Then
            LoadCnt = 0
        Else
            LoadCnt += 1
        End If

    End Sub

    Private Sub cmbDenryokusen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDenryokusen.KeyDown, cmbLineName.KeyDown
        Select Case e.KeyCode
            ' An empty Case leaves Handled False, so these keys still reach the combo and move
            ' through its list.
            Case Windows.Forms.Keys.PageUp, Windows.Forms.Keys.PageDown, Windows.Forms.Keys.End, Windows.Forms.Keys.Home
            Case Windows.Forms.Keys.Left, Windows.Forms.Keys.Up, Windows.Forms.Keys.Right, Windows.Forms.Keys.Down
            ' Every key other than paging, Home/End and the arrow keys is swallowed, so no text
            ' can be typed into either combo.
            Case Else
                e.Handled = True
                e.SuppressKeyPress = True
        End Select
    End Sub

    ''' <summary>
    ''' Both the menu item and the button go through Close, so the exit confirmation in
    ''' FrmMain_FormClosing applies to each.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmExit.Click, btnExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Returns the form to its state before a mode is chosen. It applies the stored unit system,
    ''' makes the print unit follow it, sets the unit labels and disables everything a mode choice
    ''' would enable.
    ''' </summary>
    Private Sub ControlSetting()
        With My.Settings
            tsmAutoSaveSetting.Checked = .AutoSave

            '単位変換設定
            If .tsmTaniTrans = True Then
                tsmTaniTrans.Text = "CGS単位系 [ kgf ]に切替"

                rdoKn.Checked = True
                ' The print unit starts equal to the input unit: SI input prints in SI, and CGS
                ' input prints in CGS.
                rdoPrintSI.Checked = True
                rdoKn.Tag = True
                rdoKgf.Tag = False
            Else
                tsmTaniTrans.Text = "SI単位系 [ kN ]に切替"

                rdoKgf.Checked = True
                rdoPrintCGS.Checked = True
                rdoKgf.Tag = True
                rdoKn.Tag = False
            End If
        End With

        ' The branch above always checks one unit radio, so exactly one of the two SetTani calls
        ' runs.
        If rdoKgf.Checked = True Then
            Call SetTani_kg()
        ElseIf rdoKn.Checked = True Then
            Call SetTani_N()
        End If

        ' Both mode radios start unchecked and enabled, and every input group and calculation
        ' command stays disabled until a mode is confirmed.
        rdoTandoku.Checked = False
        rdoRenzoku.Checked = False
        rdoRenzoku.Enabled = True
        rdoTandoku.Enabled = True


        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        gpbCalc.Enabled = False
        GroupBox4.Enabled = False
        GroupBox5.Enabled = False

        btnReSelect.Enabled = False
        btnKeisan.Enabled = False
        編集EToolStripMenuItem.Enabled = False
        tsmTaniTrans.Enabled = False
        tsmTaniTransCalc.Enabled = False
        tsmSaveSetting.Enabled = False
        tsmAutoSaveSetting.Enabled = False
        ' The maintenance menus stay enabled before a mode is chosen, so data can be edited
        ' without starting a calculation.
        tsmDenryokusenMente.Enabled = True
        tsmKinsenMente.Enabled = True

        ヘルプHToolStripMenuItem.Enabled = True
        tsmVersion.Enabled = True
        ファイルFToolStripMenuItem.Enabled = True
        tsmPrint.Enabled = False
        rdoPrintCGS.Enabled = False
        rdoPrintSI.Enabled = False
        gpbFile.Enabled = False
        tspPreDataImport.Enabled = False

    End Sub

    '計算種別の再選択
    Private Sub btnReSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReSelect.Click
        Dim Ret As DialogResult

        Ret = MessageBoxCust.Show("架線弛度張力計算を再度選択しますか？" & vbCrLf & "その際値はすべてクリアされます。", "架線弛度張力計算再選択確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
        If Ret = Windows.Forms.DialogResult.Yes Then
            ' Values are cleared first, then ControlSetting returns the controls to the pre-mode
            ' state.
            Call ControlValueClear(False)
            Call ControlSetting()
            ' LoadCnt is reset after ControlSetting, so the next mode click shows its confirmation
            ' dialog again.
            LoadCnt = 0
        ElseIf Ret = Windows.Forms.DialogResult.No Then
            ' No keeps the current mode and every entered value as they are.
            Return
        End If
    End Sub

#Region "ControlのEnter時MSG表示"
    ''最小設定径間長
    Private Sub txtMinkeikan_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinkeikan.Enter

        ' Each Enter handler in this region writes a help text with the accepted range into
        ' rtxtMessage. None of them checks the value that was typed.
        Dim Msg As String

        Msg = "  <<最小設定径間長>>" & System.Environment.NewLine & System.Environment.NewLine
        Msg = Msg & "  最小設定径間長を入力" & System.Environment.NewLine
        Msg = Msg & "  【入力可能範囲 10 ～999】"

        rtxtMessage.Text = Msg

    End Sub

    ''最大設定径間長
    Private Sub txtMaxKeikan_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxKeikan.Enter
        Dim Msg As String

        Msg = "　<<最大設定径間長>>" & System.Environment.NewLine
        Msg = Msg & System.Environment.NewLine
        Msg = Msg & "　最大設定径間長を入力" & System.Environment.NewLine
        ' The range text copies txtMinkeikan as typed, so the lower limit shown is whatever the
        ' user entered, even before it is checked.
        If String.IsNullOrEmpty(txtMinkeikan.Text) = True Then
            Msg = Msg & "　【入力可能範囲：最小設定径間長～999】" & System.Environment.NewLine
            Msg = Msg & System.Environment.NewLine
            Msg = Msg & "　※先に【最小設定径間長】の入力を行って" & System.Environment.NewLine
            Msg = Msg & "　　ください。"

        Else
            Msg = Msg & "　【入力可能範囲：" & txtMinkeikan.Text & "～999】"

        End If

        rtxtMessage.Text = Msg

    End Sub

    ''設定径間長(STEP)
    Private Sub txtKeikanStep_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeikanStep.Enter
        Dim Msg As String

        Msg = "　<<設定径間長(STEP)>>" & System.Environment.NewLine
        Msg = Msg & System.Environment.NewLine
        Msg = Msg & "　設定径間長(最小～最大)間の間隔を入力" & System.Environment.NewLine

        ' Both fields must be non-empty before they are read, because Convert.ToInt32 raises
        ' FormatException on an empty string.
        If String.IsNullOrEmpty(txtMinkeikan.Text) = True OrElse String.IsNullOrEmpty(txtMaxKeikan.Text) = True Then
            Msg = Msg & System.Environment.NewLine
            Msg = Msg & "　※先に【最小設定径間長】【最大設定径間長】" & System.Environment.NewLine
            Msg = Msg & "　　の入力を行ってください。"

        Else
            Dim dcMin As Decimal
            Dim dcMax As Decimal

            dcMin = 1
            ' The upper limit is max - min + 1. For example, spans of 100 to 300 show 1～201.
            dcMax = CDec(Convert.ToInt32(txtMaxKeikan.Text) - Convert.ToInt32(txtMinkeikan.Text)) + 1

            If dcMin = 0 Then
                dcMin = 1
            End If
            Msg = Msg & "　【入力可能範囲：" & dcMin.ToString & "～" & dcMax.ToString & "】"
        End If
        rtxtMessage.Text = Msg
    End Sub

    ''最小設定温度
    Private Sub txtMinSetOndo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinSetOndo.Enter
        Dim Msg As String

        Msg = "  <<最小設定温度>>" & System.Environment.NewLine & System.Environment.NewLine
        Msg = Msg & "  最小設定温度を入力" & System.Environment.NewLine
        Msg = Msg & "  【入力可能範囲 -50～200】"

        rtxtMessage.Text = Msg
    End Sub

    ''最大設定温度
    Private Sub txtMaxSetOndo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxSetOndo.Enter
        Dim Msg As String

        Msg = "　<<最大設定温度>>" & System.Environment.NewLine
        Msg = Msg & System.Environment.NewLine
        Msg = Msg & "　設定温度の最大値を入力" & System.Environment.NewLine
        If String.IsNullOrEmpty(txtMinSetOndo.Text) = True Then
            Msg = Msg & "　【入力可能範囲：設定温度(最小)～200】" & System.Environment.NewLine
            Msg = Msg & System.Environment.NewLine
            Msg = Msg & "　※先に【最小設定温度】の入力を行って" & System.Environment.NewLine
            Msg = Msg & "　　ください。"

        Else
            ' As with the span, the lower limit is copied from txtMinSetOndo as typed.
            Msg = Msg & "　【入力可能範囲：" & txtMinSetOndo.Text & "～200】"
        End If

        rtxtMessage.Text = Msg
    End Sub

    ''設定温度(STEP)
    Private Sub txtSetOndoStep_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetOndoStep.Enter
        Dim Msg As String

        Msg = "　<<設定温度(STEP)>>" & System.Environment.NewLine
        Msg = Msg & System.Environment.NewLine
        Msg = Msg & "　設定温度(最小～最大)間の測定間隔を入力" & System.Environment.NewLine
        If String.IsNullOrEmpty(txtMinSetOndo.Text) = True OrElse String.IsNullOrEmpty(txtMaxSetOndo.Text) = True Then
            Msg = Msg & System.Environment.NewLine
            Msg = Msg & "　※先に【最小設定温度】【最大設定温度】" & System.Environment.NewLine
            Msg = Msg & "　　の入力を行ってください。"

        Else
            Dim dcMin As Decimal
            Dim dcMax As Decimal

            ' The lower limit is MathSn.MyRoundDown of (max - min) / 10 + 1, and the upper limit
            ' is max - min + 1. For example, -20 to 40 gives 60 / 10 + 1 = 7 and 61.
            dcMin = MathSn.MyRoundDown(((CDec(Convert.ToInt32(txtMaxSetOndo.Text) - Convert.ToInt32(txtMinSetOndo.Text)) / 10) + 1), 0, False, "")
            dcMax = CDec(Convert.ToInt32(txtMaxSetOndo.Text) - Convert.ToInt32(txtMinSetOndo.Text)) + 1

            ' A zero lower limit from MyRoundDown is shown as 1 instead.
            If dcMin = 0 Then
                dcMin = 1
            End If
            Msg = Msg & "　【入力可能範囲：" & dcMin.ToString & "～" & dcMax.ToString & "】"
        End If

        rtxtMessage.Text = Msg
    End Sub

    ''風速
    Private Sub txtFusoku_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFusoku.Enter
        Dim Msg As String

        Msg = "  <<風速>>" & System.Environment.NewLine & System.Environment.NewLine
        Msg = Msg & "  風速を入力" & System.Environment.NewLine
        Msg = Msg & "  【入力可能範囲 0～70】"

        rtxtMessage.Text = Msg

    End Sub

    ''計算条件のスリート(着氷雪厚さ)
    Private Sub txtKeisanSurito_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeisanSurito.Enter
        Dim Msg As String

        Msg = "  <<計算条件のスリート(着氷雪厚さ)>>" & System.Environment.NewLine & System.Environment.NewLine
        Msg = Msg & "  計算条件のスリート(着氷雪厚さ)を入力" & System.Environment.NewLine
        Msg = Msg & "  【入力可能範囲 0～50】"

        rtxtMessage.Text = Msg

    End Sub

    ''最大使用張力
    Private Sub txtTmax_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTmax.Enter
        Dim Msg As String

        Msg = "  <<最大使用張力>>" & System.Environment.NewLine & System.Environment.NewLine

        Msg = Msg & "  最大使用張力を入力" & System.Environment.NewLine
        ' The range depends on the input unit. If neither unit radio is checked, no range line is
        ' added.
        If rdoKgf.Checked = True Then
            Msg = Msg & "  【入力可能範囲 100～9000】"

        ElseIf rdoKn.Checked = True Then
            Msg = Msg & "  【入力可能範囲 1.00～90.00】"

        End If

        rtxtMessage.Text = Msg

    End Sub

    ''高温季　温度
    Private Sub txtKouonkiOndo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKouonkiOndo.Enter
        Dim Msg As String

        Msg = "  <<高温季　温度>>" & System.Environment.NewLine & System.Environment.NewLine
        Msg = Msg & "  高温季　温度を入力" & System.Environment.NewLine
        Msg = Msg & "  【入力可能範囲 -50～50】"

        rtxtMessage.Text = Msg
    End Sub

    ''低温季　温度
    Private Sub txtTeionkiOndo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTeionkiOndo.Enter
        Dim Msg As String

        Msg = "　<<低温季温度>>" & System.Environment.NewLine
        Msg = Msg & System.Environment.NewLine
        Msg = Msg & "　低温季温度を入力" & System.Environment.NewLine
        ' The upper limit for the low-season temperature is the high-season temperature as typed.
        If String.IsNullOrEmpty(txtKouonkiOndo.Text) = True Then
            Msg = Msg & "　【入力可能範囲：-50～高温季温度】" & System.Environment.NewLine
            Msg = Msg & System.Environment.NewLine
            Msg = Msg & "　※先に【高温季温度】の入力を行ってください。"

        Else
            Msg = Msg & "　【入力可能範囲：-50～" & txtKouonkiOndo.Text & "】"
        End If

        rtxtMessage.Text = Msg
    End Sub

    ''高温季　風圧
    Private Sub txtKouonkiFuatsu_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKouonkiFuatsu.Enter
        Dim Msg As String

        Msg = "  <<高温季　風圧>>" & System.Environment.NewLine & System.Environment.NewLine
        Msg = Msg & "  高温季　風圧を入力" & System.Environment.NewLine

        ' Unlike txtTmax_Enter, the Else branch here also covers the case where neither unit radio
        ' is checked, and then shows the kN/㎡ range.
        If rdoKgf.Checked = True Then
            Msg = Msg & "  【入力可能範囲 1～200】"

        Else
            Msg = Msg & "  【入力可能範囲 0.01～2.00】"

        End If

        rtxtMessage.Text = Msg
    End Sub

    ''低温季　風圧
    Private Sub txtTeionkiFuatsu_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTeionkiFuatsu.Enter
        Dim Msg As String

        Msg = "　<<低温季　風圧>>" & System.Environment.NewLine & System.Environment.NewLine
        Msg = Msg & "  低温季　風圧を入力" & System.Environment.NewLine

        If rdoKgf.Checked = True Then
            Msg = Msg & "  【入力可能範囲 1～200】"

        Else
            Msg = Msg & "  【入力可能範囲 0.01～2.00】"

        End If

        rtxtMessage.Text = Msg
    End Sub

    ''設計条件のスリート(着氷雪厚さ)
    Private Sub txtSekkeiSurito_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSekkeiSurito.Enter
        Dim Msg As String

        Msg = "　<<設計条件のスリート(着氷雪厚さ)>>" & System.Environment.NewLine & System.Environment.NewLine
        Msg = Msg & "　設計条件のスリート(着氷雪厚さ)を入力" & System.Environment.NewLine
        Msg = Msg & "  【入力可能範囲 0～50】"

        rtxtMessage.Text = Msg
    End Sub

    ''線路名
    Private Sub cmbLineName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLineName.Enter

        Dim Msg As String

        Msg = "  <<線路名>>" & System.Environment.NewLine & System.Environment.NewLine

        Msg = Msg & "  緊線施工データに登録してある線路名を選択" & System.Environment.NewLine
        Msg = Msg & System.Environment.NewLine
        ' These are the cases CheckLine rejects with a message: a suspension first tower, or no
        ' strain tower after the first.
        Msg = Msg & "　※文字色が「赤色」で表示されている線路" & System.Environment.NewLine
        Msg = Msg & "　　は、先頭鉄塔が「懸垂鉄塔」、先頭鉄塔" & System.Environment.NewLine
        Msg = Msg & "　　以外に「耐張鉄塔が存在しない」のいづ" & System.Environment.NewLine
        Msg = Msg & "　　れかにより検討を行う事は出来ません。"

        rtxtMessage.Text = Msg

    End Sub

    ''電力線
    Private Sub cmbDenryokusen_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDenryokusen.Enter

        Dim Msg As String

        Msg = "　<<電力線>>" & System.Environment.NewLine & System.Environment.NewLine

        Msg = Msg & "  電力線を選択" & System.Environment.NewLine
        Msg = Msg & "  追加等は、" & System.Environment.NewLine
        Msg = Msg & "  「ツール」→「電力線データメンテナンス」" & System.Environment.NewLine
        Msg = Msg & "  より可能。" & System.Environment.NewLine

        rtxtMessage.Text = Msg


    End Sub

    ''注釈
    Private Sub TxtTyuusyaku_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTyuusyaku.Enter
        Dim Msg As String

        Msg = "　<<注釈>>" & System.Environment.NewLine & System.Environment.NewLine

        Msg = Msg & "  注釈を入力" & System.Environment.NewLine
        ' The 30-character limit is only stated here. This handler does not enforce it.
        Msg = Msg & "  【入力可能範囲：全角30文字以内】"

        rtxtMessage.Text = Msg


    End Sub

    ''単独径間弛度計算
    Private Sub rdoTandoku_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoTandoku.MouseEnter, rdoTandoku.Enter
        ' MouseEnter is handled as well as Enter, so the help shows on hover and not only on
        ' keyboard focus.
        Dim Msg As String

        Msg = "　<<単独径間弛度計算>>" & System.Environment.NewLine & System.Environment.NewLine
        Msg = Msg & "  単独径間弛度計算を行う" & System.Environment.NewLine

        rtxtMessage.Text = Msg
    End Sub

    ''連続径間弛度計算
    Private Sub rdoRenzoku_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoRenzoku.MouseEnter, rdoRenzoku.Enter
        Dim Msg As String

        Msg = "　<<連続径間弛度計算>>" & System.Environment.NewLine & System.Environment.NewLine
        Msg = Msg & "  連続径間弛度計算を行う" & System.Environment.NewLine

        rtxtMessage.Text = Msg
    End Sub

    ''入力単位の切替
    Private Sub rdoKn_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoKn.MouseEnter, rdoKn.Enter
        Dim Msg As String

        Msg = "　<<入力単位の切替>>" & System.Environment.NewLine & System.Environment.NewLine
        Msg = Msg & "  SI単位系[kN]で入力を行う" & System.Environment.NewLine

        rtxtMessage.Text = Msg
    End Sub

    Private Sub rdoKgf_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoKgf.MouseEnter, rdoKgf.Enter
        Dim Msg As String

        Msg = "　<<入力単位の切替>>" & System.Environment.NewLine & System.Environment.NewLine
        Msg = Msg & "  CGS単位系[kgf]で入力を行う" & System.Environment.NewLine

        rtxtMessage.Text = Msg
    End Sub

    Private Sub btnPreDataImport_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreDataImport.MouseEnter, btnPreDataImport.Enter
        Dim Msg As String

        Msg = "　<<前回入力データの読込み>>" & System.Environment.NewLine
        Msg = Msg & System.Environment.NewLine
        Msg = Msg & "　前回計算書を出力した時に入力したデータの" & System.Environment.NewLine
        Msg = Msg & "　読み込みを行う"

        rtxtMessage.Text = Msg
    End Sub

    ''印刷単位の切替
    Private Sub rdoPrintSI_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoPrintSI.MouseEnter, rdoPrintSI.Enter
        Dim Msg As String

        Msg = "　<<印刷単位の切替>>" & System.Environment.NewLine & System.Environment.NewLine
        Msg = Msg & "  SI単位系[kN]で印刷を行う" & System.Environment.NewLine
        Msg = Msg & System.Environment.NewLine
        Msg = Msg & "　※入力をCGS単位系で行っていた場合、出力" & System.Environment.NewLine
        Msg = Msg & "　　される値は自動で単位変換された値となる。"

        rtxtMessage.Text = Msg
    End Sub

    Private Sub rdoPrintCGS_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoPrintCGS.MouseEnter, rdoPrintCGS.Enter
        Dim Msg As String

        Msg = "　<<印刷単位の切替>>" & System.Environment.NewLine & System.Environment.NewLine
        Msg = Msg & "  CGS単位系[kgf]で印刷を行う" & System.Environment.NewLine
        Msg = Msg & System.Environment.NewLine
        Msg = Msg & "　※入力をSI単位系で行っていた場合、出力" & System.Environment.NewLine
        Msg = Msg & "　　される値は自動で単位変換された値となる。"

        rtxtMessage.Text = Msg

    End Sub

#End Region

    ''' <summary>
    ''' tsmPrint and btnKeisan share this handler, so printing always recalculates from the current
    ''' inputs.
    ''' </summary>
    Private Sub btnKeisan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmPrint.Click, btnKeisan.Click

        ' The input check runs first, even when a report window is already open.
        If CheckTextNULL() = False Then
            Exit Sub
        End If

        ' Only one report window is allowed at a time. While the previous one is still open and
        ' not disposed, nothing is calculated.
        If Not FrmActiveReport.IstFrmActiveReport Is Nothing Then
            ' A form shown non-modally is disposed when it closes, so a new calculation is allowed
            ' once the report window has been closed.
            If Not FrmActiveReport.IstFrmActiveReport.IsDisposed Then
                Exit Sub
            End If
        End If

        If cmbDenryokusen.SelectedItem Is Nothing Then
            Exit Sub
        End If

        ' This index picks the dtPowerLine row that SelectPowerLine copies into dtSelectPowerLine,
        ' with the SI weight added.
        intPLindex = cmbDenryokusen.SelectedIndex
        Call SelectPowerLine()

        Dim Bln As Boolean

        ' The input-unit radio picks the function, and the print-unit radio picks its argument: 0
        ' when printing in CGS, 1 when printing in SI. If neither mode radio is checked, Bln stays
        ' False and nothing is saved.
        If rdoTandoku.Checked = True Then
            ' Example: kgf input with SI printing calls TandokuCal_CGS(1), and kN input with CGS
            ' printing calls TandokuCal_SI(0).
            If rdoKgf.Checked = True Then 'CGS 
                If rdoPrintCGS.Checked = True Then 'CGS
                    Bln = TandokuCal_CGS(0)

                Else 'SI
                    Bln = TandokuCal_CGS(1)
                End If
            ElseIf rdoKn.Checked = True Then 'kN
                If rdoPrintCGS.Checked = True Then
                    Bln = TandokuCal_SI(0)
                Else
                    Bln = TandokuCal_SI(1)
                End If
            End If

        ElseIf rdoRenzoku.Checked = True Then

            Dim frmNowCalc As dlgCalcNow
            frmNowCalc = New dlgCalcNow(Me)
            ' Show is non-modal, so this method goes on running while the progress dialog is open.
            ' The dialog is handed to RenzokuCal_CGS or RenzokuCal_SI.
            frmNowCalc.Show()
            ' DoEvents lets the progress dialog paint before the continuous-span work starts on
            ' the UI thread.
            Application.DoEvents()

            '線路名のインデックスを取得
            intLineindex = cmbLineName.SelectedIndex
            ' intLineindex picks that line's ControlCode. MDB_KinsenSekou then fills TK, TKS and
            ' the other tower arrays that CheckLine reads.
            MDB_KinsenSekou()

            '先頭鉄塔が耐張であり、先頭鉄塔以外にも耐張鉄塔が必要。それ以外は計算を行わない
            If CheckLine() = False Then
                ' The progress dialog is disposed here because no calculation follows on this
                ' path.
                frmNowCalc.Dispose()
                Exit Sub
            End If

            If rdoKgf.Checked = True Then 'CGS
                If rdoPrintCGS.Checked = True Then 'CGS
                    Bln = RenzokuCal_CGS(0, frmNowCalc)
                Else 'SI
                    Bln = RenzokuCal_CGS(1, frmNowCalc)
                End If

            ElseIf rdoKn.Checked = True Then 'kN
                If rdoPrintCGS.Checked = True Then
                    Bln = RenzokuCal_SI(0, frmNowCalc)
                Else
                    Bln = RenzokuCal_SI(1, frmNowCalc)
                End If

            End If

        End If

        'データの格納
        If Bln = True Then
            ' Results are stored only when the chosen calculation returned True.
            SaveFile()
        End If

    End Sub

    ''' <summary>
    ''' Checks that the selected line can be split into strain sections. TK is the tower count, and
    ''' TKS is read from index 1 to TKS.Length - 1, where 1 marks a strain tower and 0 a suspension
    ''' tower, as the messages state. A line with one tower or none is rejected, a line whose first
    ''' tower is suspension is rejected, and otherwise at least one strain tower after the first is
    ''' required.
    ''' </summary>
    Private Function CheckLine() As Boolean
        '鉄塔が1基以下の場合
        If TK <= 1 Then
            ' TK is also 0 when GetKinsenDt returned Nothing, so a line whose towers could not be
            ' read is rejected here too.
            MessageBoxCust.Show("選択されている線路は鉄塔が「1基以下」である為、" & System.Environment.NewLine & "計算を行うことが出来ません。", "計算を行うことが出来ません。", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        '先頭鉄塔と終端鉄塔が耐張の場合
        If TKS(1) = 1 AndAlso TKS(TKS.Length - 1) = 1 Then
            Return True

        ElseIf TKS(1) = 0 Then
            '先頭鉄塔が懸垂の場合
            MessageBoxCust.Show("選択されている線路における「先頭鉄塔」が" & System.Environment.NewLine & "「懸垂鉄塔」である為、計算処理を行うことが出来ません。", "計算を行うことが出来ません。", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False

        Else
            '終端鉄塔含む、先頭より後ろが懸垂の場合除外
            For i = TKS.Length - 1 To 2 Step -1
                ' At i = 2 a strain tower still returns True here before the ElseIf is tested.
                If TKS(i) = 1 Then
                    Return True
                ElseIf i = 2 Then
                    MessageBoxCust.Show("選択されている線路において「先頭鉄塔以外」の鉄塔が" & System.Environment.NewLine & "「懸垂鉄塔」である為、計算処理を行うことが出来ません。", "計算を行うことが出来ません。", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Next
        End If

    End Function

End Class
