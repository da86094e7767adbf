Namespace DMPowerLine

    ''' <summary>
    ''' 電力線データメンテナンス画面。PowerLine.mdb の PowerLineData を表で編集し、保存で書き戻す。
    ''' 保存して閉じると DialogResult.Yes、保存せずに閉じると No を返す。
    ''' </summary>
    Public Class FrmPowerLineDataMainte

        ''' <summary>編集する列（表と PowerLineData で同じ名前）。種別のほかは数値。</summary>
        Private Shared ReadOnly Cols() As String = {ClsCH.PL_DT_CN_SYUBETSU, ClsCH.PL_DT_CN_SIZE, ClsCH.PL_DT_CN_DANSEIKEISUU_SI, ClsCH.PL_DT_CN_DANSEIKEISUU_CGS, _
            ClsCH.PL_DT_CN_SENBOUTYOUKEISUU, ClsCH.PL_DT_CN_GOUKEIDANMENSEKI, ClsCH.PL_DT_CN_TYOKKEI, ClsCH.PL_DT_CN_JYUURYOU, _
            ClsCH.PL_DT_CN_TYORYOKU_SI, ClsCH.PL_DT_CN_TYORYOKU_CGS}

        ''' <summary>
        ''' 表の中身。列は GetPowerLineDt と同じだが、数値でない入力も保存時に断れるよう Key 以外は文字列。
        ''' </summary>
        Private ReadOnly _dt As New DataTable("PowerLineData")

        ''' <summary>
        ''' Builds the table before loading, so its column order is Key, then Cols in order, then
        ''' the full type name. Rows are copied with ItemArray, which matches values by position, so
        ''' the source columns must come in that same order.
        ''' </summary>
        Public Sub New()

            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' Key は読み込んだ値のまま。新しい行には最大値 + 1 が振られる。
            _dt.Columns.Add(ClsCH.PL_DT_CN_KEY, GetType(Long)).AutoIncrement = True
            For Each c As String In Cols
                _dt.Columns.Add(c, GetType(String))
            Next
            _dt.Columns.Add(ClsCH.PL_DT_CN_SYUBETSU_FULL, GetType(String))

            Dim src As DataTable = ClsDB.GetPowerLineDt()
            ' When no table comes back, the grid opens empty and a save would clear PowerLineData.
            If src IsNot Nothing Then
                For Each r As DataRow In src.Rows
                    _dt.Rows.Add(r.ItemArray)
                Next
            End If
            dgvPowerLine.DataSource = _dt
        End Sub

        ''' <summary>
        ''' Runs after each binding. It hides Key and the full type name, so only the Cols columns
        ''' can be edited.
        ''' </summary>
        Private Sub dgvPowerLine_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles dgvPowerLine.DataBindingComplete
            For Each col As DataGridViewColumn In dgvPowerLine.Columns
                col.Visible = Array.IndexOf(Cols, col.DataPropertyName) >= 0
            Next
        End Sub

        ' 行の追加は表の新規行ではなくボタンで行う（Mono の DataGridView は、バインドした表の
        ' 新規行を確定させると例外になるため）。
        Private Sub btnRowAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRowAdd.Click
            ' AutoIncrement gives the new row its key. Every other cell starts as DBNull, which
            ' the save check rejects, so each new row must be filled in before saving.
            _dt.Rows.Add(_dt.NewRow())
        End Sub

        Private Sub btnRowDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRowDelete.Click
            If dgvPowerLine.CurrentRow IsNot Nothing Then
                ' A row added since loading is removed outright, and a loaded row is marked
                ' Deleted. Either way it drops out of DefaultView, so the save never writes it
                ' back.
                CType(dgvPowerLine.CurrentRow.DataBoundItem, DataRowView).Delete()
            End If
        End Sub

        Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
            ' Commits the cell still being edited, so its text is in _dt before the checks read
            ' it.
            dgvPowerLine.EndEdit()
            Dim rows As DataView = _dt.DefaultView

            ' 入力チェック。誤りが一つでもあれば何も書かない。
            For i As Integer = 0 To rows.Count - 1
                For Each c As String In Cols
                    Dim msg As String = Nothing
                    If c = ClsCH.PL_DT_CN_SYUBETSU Then
                        ' A DBNull type cell gives an empty string here, so it counts as missing.
                        If rows(i)(c).ToString.Trim = "" Then msg = "が入力されていません。"
                    ElseIf Not IsNumeric(rows(i)(c)) Then
                        msg = "が数値ではありません。"
                    End If
                    If msg IsNot Nothing Then
                        ' The row number is 1-based and follows the view order that the grid
                        ' shows.
                        MessageBoxCust.Show((i + 1) & "行目の「" & c & "」" & msg, "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                Next
            Next

            ' 一つのトランザクションで全行を消し、表の行を入れ直す。
            Try
                Using cn As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ClsDB.PowerLineMdbPath)
                    cn.Open()
                    ' Commit の前に失敗したときは、Using を出るときに取り消される。
                    Using tr As Data.OleDb.OleDbTransaction = cn.BeginTransaction()
                        Using cm As New Data.OleDb.OleDbCommand("DELETE FROM PowerLineData", cn)
                            cm.Transaction = tr
                            cm.ExecuteNonQuery()
                            ' OleDb binds each ? by position and ignores the parameter names. The
                            ' parameters must therefore be added as Key and then Cols in order,
                            ' matching this column list.
                            cm.CommandText = "INSERT INTO PowerLineData ([Key], 種別, サイズ, 弾性係数_SI, 弾性係数_CGS, 線膨張係数, 合計断面積, 直径, 重量, 張力_SI, 張力_CGS) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                            For Each row As DataRowView In rows
                                cm.Parameters.Clear()
                                cm.Parameters.AddWithValue("@Key", row(ClsCH.PL_DT_CN_KEY))
                                For Each c As String In Cols
                                    ' The type is written as trimmed text. Every other column has
                                    ' already passed IsNumeric and is converted with CDbl.
                                    cm.Parameters.AddWithValue("@" & c, If(c = ClsCH.PL_DT_CN_SYUBETSU, CObj(row(c).ToString.Trim), CDbl(row(c))))
                                Next
                                cm.ExecuteNonQuery()
                            Next
                        End Using
                        tr.Commit()
                    End Using
                End Using
            Catch ex As Exception
                MessageBoxCust.Show(ClsDB.PowerLineMdbName & "への保存に失敗しました。" & Environment.NewLine & ex.Message, "保存エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' DialogResult stays unchanged, so the form stays open with its edits and the save
                ' can be tried again.
                Exit Sub
            End Try

            ' Setting DialogResult closes the modal form. FormClosing then sees Yes and leaves it
            ' as it is.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End Sub

        ''' <summary>
        ''' 保存以外で閉じたとき（× ボタンを含む）は No を返す。閉じるボタンは DialogResult = No。
        ''' </summary>
        Private Sub FrmPowerLineDataMainte_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            ' Any other result, such as the Cancel that the × button gives, becomes No. The caller
            ' can then treat everything except Yes as unsaved.
            If Me.DialogResult <> Windows.Forms.DialogResult.Yes AndAlso Me.DialogResult <> Windows.Forms.DialogResult.No Then
                Me.DialogResult = Windows.Forms.DialogResult.No
            End If
        End Sub

    End Class

End Namespace
