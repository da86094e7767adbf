Namespace DMKinsenSekou

    ''' <summary>
    ''' 緊線施工データメンテナンス画面。KinsenSekou.mdb の線路 (Master) と各線路の鉄塔 (KinsenSekou)
    ''' を編集し、保存で書き戻す。保存して閉じると DialogResult.Yes、保存せずに閉じると No を返す。
    ''' </summary>
    Public Class FrmKinsenTop

        ''' <summary>文字列で保存する鉄塔の列。ほかの列は数値なら数値で保存する。</summary>
        Private Shared ReadOnly TextCols() As String = {"鉄塔番号", "碍子0K_1T", "カーブ", "鉄塔～鉄塔", "H(ｍ)"}

        ''' <summary>線路 (LineName, ControlCode)。</summary>
        Private ReadOnly _dtMaster As New DataTable("Master")

        ''' <summary>線路ごとの鉄塔の表。キーは ControlCode。</summary>
        Private ReadOnly _towers As New Dictionary(Of String, DataTable)

        ''' <summary>
        ''' Builds an in-memory copy of the Master table and one tower table per line. Nothing is
        ''' written back until btnSave_Click.
        ''' </summary>
        Public Sub New()

            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            _dtMaster.Columns.Add(ClsCH.KINSEN_LINENAME, GetType(String))
            _dtMaster.Columns.Add(ClsCH.KINSEN_CONTROLCODE, GetType(String))
            Dim src As DataTable = ClsDB.GetKinsenMasterDt()
            If src IsNot Nothing Then
                For Each r As DataRow In src.Rows
                    ' ItemArray is added by position, so the source columns must come in LineName,
                    ' ControlCode order to land in the two columns above.
                    _dtMaster.Rows.Add(r.ItemArray)
                    ' Every line's towers are loaded up front, so switching lines in dgvLine only
                    ' swaps the tower grid's DataSource and keeps unsaved edits of the other
                    ' lines.
                    _towers(r(ClsCH.KINSEN_CONTROLCODE).ToString) = LoadTowers(r(ClsCH.KINSEN_CONTROLCODE).ToString)
                Next
            End If
            ' Bound last, after both tables are filled, so dgvLine_DataBindingComplete sees the
            ' final columns.
            dgvLine.DataSource = _dtMaster
        End Sub

        ''' <summary>
        ''' 線路の鉄塔を GetKinsenDt で読み、同じ列名の文字列の列の表にする（数値でない入力も受け取るため）。
        ''' </summary>
        Private Shared Function LoadTowers(ByVal code As String) As DataTable
            Dim src As DataTable = ClsDB.GetKinsenDt(code)
            ' 前に全線路を読んでいると、GetKinsenDt の表には空の ControlCode 列が残っている。
            If src.Columns.Contains(ClsCH.KINSEN_CONTROLCODE) Then src.Columns.Remove(ClsCH.KINSEN_CONTROLCODE)
            Dim dt As New DataTable("KinsenSekou")
            For Each c As DataColumn In src.Columns
                ' String columns let the grid accept any text, including non-numeric values.
                ' btnSave_Click checks and converts them.
                dt.Columns.Add(c.ColumnName, GetType(String))
            Next
            For Each r As DataRow In src.Rows
                ' DataTable converts each value to String as it is added. DBNull stays DBNull and
                ' shows as a blank cell.
                dt.Rows.Add(r.ItemArray)
            Next
            Return dt
        End Function

        ''' <summary>線路の表で選んでいる線路の鉄塔を出す。</summary>
        Private Sub ShowTowers() Handles dgvLine.CurrentCellChanged
            ' Commits a cell still being edited into the previously shown line's table before the
            ' grid is rebound to another table.
            dgvTower.EndEdit()
            ' Mono は途中の線路を削除すると、表から行を除く前に次の行へ移ってここを呼ぶ。その行は
            ' まだ DataBoundItem を持たないので何も出さず、削除のあとの呼び出しに任せる。
            If dgvLine.CurrentRow Is Nothing OrElse dgvLine.CurrentRow.DataBoundItem Is Nothing Then
                dgvTower.DataSource = Nothing
            Else
                ' The line's ControlCode is the key into _towers, so the grid edits the same table
                ' that btnSave_Click later writes.
                dgvTower.DataSource = _towers(CType(dgvLine.CurrentRow.DataBoundItem, DataRowView)(ClsCH.KINSEN_CONTROLCODE).ToString)
            End If
        End Sub

        Private Sub dgvLine_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles dgvLine.DataBindingComplete
            For Each col As DataGridViewColumn In dgvLine.Columns
                col.HeaderText = If(col.DataPropertyName = ClsCH.KINSEN_LINENAME, "線路名", "管理コード")
                ' Only the line name is editable. The control code stays fixed because it keys
                ' _towers and the saved KinsenSekou rows.
                col.ReadOnly = col.DataPropertyName <> ClsCH.KINSEN_LINENAME
                If col.ReadOnly Then col.DefaultCellStyle.BackColor = ClsCH.readOnlyColor
            Next
        End Sub

        Private Sub dgvTower_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles dgvTower.DataBindingComplete
            ' 行の順が鉄塔順なので並べ替えはさせない。No は保存時に行の順で振る。
            For Each col As DataGridViewColumn In dgvTower.Columns
                col.SortMode = DataGridViewColumnSortMode.NotSortable
                col.Visible = col.DataPropertyName <> "No"
            Next
        End Sub

        Private Sub btnLineAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLineAdd.Click
            ' 管理コードは、これまでのコード（削除した線路のものも含む）の最大値 + 1 を 3 桁で。
            Dim n As Integer = 0
            For Each code As String In _towers.Keys
                ' Val reads the leading digits, so "007" gives 7. With keys 001 and 007 the new
                ' code is 008. Deleted lines keep their _towers entry, so their codes are not
                ' handed out again.
                n = Math.Max(n, CInt(Val(code)))
            Next
            Dim newCode As String = (n + 1).ToString("000")
            ' Clone copies only the columns, giving the new line an empty tower table with the
            ' same layout as the others.
            _towers(newCode) = LoadTowers(newCode).Clone()
            _dtMaster.Rows.Add(txtLineName.Text.Trim, newCode)
            txtLineName.Text = ""
        End Sub

        Private Sub btnLineDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLineDelete.Click
            If dgvLine.CurrentRow IsNot Nothing Then
                ' Delete marks the row deleted, or removes it if it was added in this session.
                ' DefaultView then hides it, so btnSave_Click skips it, while its _towers entry
                ' remains.
                CType(dgvLine.CurrentRow.DataBoundItem, DataRowView).Delete()
                ' Called explicitly so the tower grid follows whichever line row is current after
                ' the deletion.
                ShowTowers()
            End If
        End Sub

        ' 行の追加は表の新規行ではなくボタンで行う（Mono の DataGridView は、バインドした表の
        ' 新規行を確定させると例外になるため）。行追加は末尾に、行挿入は選んでいる鉄塔の前に入れる。
        Private Sub btnTowerAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTowerAdd.Click, btnTowerInsert.Click
            Dim dt As DataTable = TryCast(dgvTower.DataSource, DataTable)
            If dt Is Nothing Then Exit Sub
            Dim pos As Integer = dt.Rows.Count
            ' Both buttons share this handler, and sender tells them apart. Without a current row,
            ' Insert appends just like Add.
            If sender Is btnTowerInsert AndAlso dgvTower.CurrentRow IsNot Nothing Then pos = dgvTower.CurrentRow.Index
            ' NewRow starts every column as DBNull, which btnSave_Click writes as NULL.
            dt.Rows.InsertAt(dt.NewRow(), pos)
        End Sub

        Private Sub btnTowerDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTowerDelete.Click
            If dgvTower.CurrentRow IsNot Nothing Then
                CType(dgvTower.CurrentRow.DataBoundItem, DataRowView).Delete()
            End If
        End Sub

        Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
            dgvLine.EndEdit()
            dgvTower.EndEdit()
            Dim lines As DataView = _dtMaster.DefaultView

            ' All lines and towers are checked before the database is opened, so a single bad cell
            ' leaves the file unchanged.
            For i As Integer = 0 To lines.Count - 1
                If lines(i)(ClsCH.KINSEN_LINENAME).ToString.Trim = "" Then
                    MessageBoxCust.Show((i + 1) & "行目の線路名が入力されていません。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' 鉄塔の行（各線路の先頭を除く）の S は数値が要る。H は空欄（0 と読む）か数値。
                Dim towers As DataView = _towers(lines(i)(ClsCH.KINSEN_CONTROLCODE).ToString).DefaultView
                ' Starts at the second row because the first tower of a line has no span before
                ' it. For example, an empty S on the third row is reported as 3行目.
                For t As Integer = 1 To towers.Count - 1
                    Dim sp As String = towers(t)(ClsCH.KINSEN2_CN_S).ToString.Trim
                    Dim h As String = towers(t)(ClsCH.KINSEN2_CN_H).ToString.Trim
                    Dim msg As String = Nothing
                    If sp = "" Then
                        msg = "「" & ClsCH.KINSEN2_CN_S & "」が入力されていません。"
                    ElseIf Not IsNumeric(sp) Then
                        msg = "「" & ClsCH.KINSEN2_CN_S & "」が数値ではありません。"
                    ElseIf h <> "" AndAlso Not IsNumeric(h) Then
                        msg = "「" & ClsCH.KINSEN2_CN_H & "」が数値ではありません。"
                    End If
                    If msg IsNot Nothing Then
                        MessageBoxCust.Show(lines(i)(ClsCH.KINSEN_LINENAME).ToString.Trim & "の" & (t + 1) & "行目の" & msg, "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                Next
            Next

            ' 一つのトランザクションで Master と KinsenSekou を全部消し、表の内容を入れ直す。
            Try
                Using cn As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ClsDB.KinsenSekouMdbPath)
                    cn.Open()
                    ' Commit の前に失敗したときは、Using を出るときに取り消される。
                    Using tr As Data.OleDb.OleDbTransaction = cn.BeginTransaction()
                        Exec(cn, tr, "DELETE FROM Master")
                        Exec(cn, tr, "DELETE FROM KinsenSekou")
                        For Each line As DataRowView In lines
                            Dim code As String = line(ClsCH.KINSEN_CONTROLCODE).ToString
                            Exec(cn, tr, "INSERT INTO Master (LineName, ControlCode) VALUES (?, ?)", line(ClsCH.KINSEN_LINENAME).ToString.Trim, code)

                            ' 鉄塔の表の列は No のあと GetKinsenDt の SQL の順。空欄は NULL。
                            Dim towers As DataView = _towers(code).DefaultView
                            For i As Integer = 0 To towers.Count - 1
                                ' No is renumbered from the view order, starting at 1, so inserted
                                ' or deleted rows leave no gaps in the saved numbering.
                                Dim values As New List(Of Object) From {i + 1}
                                ' Column 0 is the hidden No column, which is replaced by the
                                ' counter above. The remaining columns map in order onto TettouNo
                                ' through H.
                                For j As Integer = 1 To towers.Table.Columns.Count - 1
                                    Dim s As String = towers(i)(j).ToString.Trim
                                    If s = "" Then
                                        values.Add(DBNull.Value)
                                    ElseIf IsNumeric(s) AndAlso Array.IndexOf(TextCols, towers.Table.Columns(j).ColumnName) < 0 Then
                                        values.Add(CDbl(s))
                                    Else
                                        values.Add(s)
                                    End If
                                Next
                                values.Add(code)
                                ' The 23 placeholders take No, the 21 tower columns and
                                ' ControlCode, so each tower table needs exactly 22 columns with
                                ' No first.
                                Exec(cn, tr, "INSERT INTO KinsenSekou ([No], TettouNo, L1, L2, L3, L4, L5, L6, L7, e, B1, B2, B3, gaishi, Shita1, Shita2, curve, I1, I2, NoToNo, S, H, ControlCode) " & _
                                             "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", values.ToArray())
                            Next
                        Next
                        tr.Commit()
                    End Using
                End Using
            Catch ex As Exception
                ' On failure DialogResult stays unset, so the form remains open and the edits can
                ' be saved again.
                MessageBoxCust.Show(ClsDB.KinsenSekouMdbName & "への保存に失敗しました。" & Environment.NewLine & ex.Message, "保存エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            ' Setting DialogResult closes a form shown with ShowDialog and hands Yes back to the
            ' caller.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End Sub

        ''' <summary>値を順に ? に当てて SQL を実行する。</summary>
        Private Shared Sub Exec(ByVal cn As Data.OleDb.OleDbConnection, ByVal tr As Data.OleDb.OleDbTransaction, ByVal sql As String, ByVal ParamArray values() As Object)
            Using cm As New Data.OleDb.OleDbCommand(sql, cn)
                cm.Transaction = tr
                For Each v As Object In values
                    ' OleDb binds ? placeholders by position, not by name, so values must come in
                    ' the same order as the ? marks in sql.
                    cm.Parameters.AddWithValue("?", v)
                Next
                cm.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>
        ''' 保存以外で閉じたとき（× ボタンを含む）は No を返す。閉じるボタンは DialogResult = No。
        ''' </summary>
        Private Sub FrmKinsenTop_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            ' Runs during every close, so a caller reading DialogResult afterwards only ever sees
            ' Yes or No.
            If Me.DialogResult <> Windows.Forms.DialogResult.Yes AndAlso Me.DialogResult <> Windows.Forms.DialogResult.No Then
                Me.DialogResult = Windows.Forms.DialogResult.No
            End If
        End Sub

    End Class

End Namespace
