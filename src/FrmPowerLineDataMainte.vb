Imports System.Globalization
Imports Gslsn08.Win.Forms

Namespace DMPowerLine

    ''' <summary>
    ''' 電力線データメンテナンス画面。PowerLine.mdb の PowerLineData を表で編集し、保存で書き戻す。
    ''' 保存して閉じると DialogResult.Yes、保存せずに閉じると DialogResult.No を返す。
    ''' </summary>
    ''' <remarks>
    ''' 表の DataTable (dgvPowerLine.DataSource) は GetPowerLineDt と同じ列名・列順
    ''' (Key, 種別, サイズ, ... , 張力_CGS, 合成種別名) だが、Key 以外はすべて文字列の列にしてある。
    ''' 数値でない入力もそのまま受け取り、保存時に行と列を示して断るため。
    ''' </remarks>
    Public Class FrmPowerLineDataMainte

        ''' <summary>数値の列（サイズは整数、それ以外は実数）。どれも空欄は不可。</summary>
        Private Shared ReadOnly NumericColumns() As String = { _
            ClsCH.PL_DT_CN_SIZE, _
            ClsCH.PL_DT_CN_DANSEIKEISUU_SI, _
            ClsCH.PL_DT_CN_DANSEIKEISUU_CGS, _
            ClsCH.PL_DT_CN_SENBOUTYOUKEISUU, _
            ClsCH.PL_DT_CN_GOUKEIDANMENSEKI, _
            ClsCH.PL_DT_CN_TYOKKEI, _
            ClsCH.PL_DT_CN_JYUURYOU, _
            ClsCH.PL_DT_CN_TYORYOKU_SI, _
            ClsCH.PL_DT_CN_TYORYOKU_CGS}

        Private _dtPowerLine As DataTable

        Public Sub New()

            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' InitializeComponent() 呼び出しの後で初期化を追加します。
            ' 表示前でも DataSource を使えるように、ここで読み込む。
            LoadPowerLine()
        End Sub

#Region "読込"

        Private Sub LoadPowerLine()
            _dtPowerLine = MakeTable()

            Dim dt As DataTable = ClsDB.GetPowerLineDt()
            If dt Is Nothing Then
                MessageBoxCust.Show(ClsDB.PowerLineMdbName & "の読み込みに失敗しました。", _
                                    "読込エラー", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                ' 読めなかった表を保存すると元のデータを消してしまうため、保存させない。
                btnSave.Enabled = False
                btnRowAdd.Enabled = False
                btnRowDelete.Enabled = False
            Else
                For Each src As DataRow In dt.Rows
                    Dim r As DataRow = _dtPowerLine.NewRow
                    For Each col As DataColumn In _dtPowerLine.Columns
                        If dt.Columns.Contains(col.ColumnName) Then
                            If col.ColumnName = ClsCH.PL_DT_CN_KEY Then
                                r(col.ColumnName) = src(col.ColumnName)
                            Else
                                r(col.ColumnName) = ToCellText(src(col.ColumnName))
                            End If
                        End If
                    Next
                    _dtPowerLine.Rows.Add(r)
                Next
                _dtPowerLine.AcceptChanges()
            End If

            dgvPowerLine.DataSource = _dtPowerLine
        End Sub

        ''' <summary>
        ''' 表示用の表。Key は整数、その他は文字列。
        ''' </summary>
        Private Shared Function MakeTable() As DataTable
            Dim dt As New DataTable("PowerLineData")
            dt.Columns.Add(ClsCH.PL_DT_CN_KEY, GetType(Long))
            dt.Columns.Add(ClsCH.PL_DT_CN_SYUBETSU, GetType(String))
            For Each name As String In NumericColumns
                dt.Columns.Add(name, GetType(String))
            Next
            dt.Columns.Add(ClsCH.PL_DT_CN_SYUBETSU_FULL, GetType(String))
            Return dt
        End Function

        ''' <summary>
        ''' セルに出す文字列。実数は桁を落とさない形 (R) で、小数点は "." にする。
        ''' </summary>
        Private Shared Function ToCellText(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then
                Return ""
            ElseIf TypeOf value Is Double Then
                Return CDbl(value).ToString("R", CultureInfo.InvariantCulture)
            ElseIf TypeOf value Is Single Then
                Return CSng(value).ToString("R", CultureInfo.InvariantCulture)
            Else
                Return Convert.ToString(value, CultureInfo.InvariantCulture)
            End If
        End Function

        ''' <summary>
        ''' 列を作るたびに（表示時・並べ替え後など）見た目を整える。
        ''' </summary>
        Private Sub dgvPowerLine_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles dgvPowerLine.DataBindingComplete
            For Each col As DataGridViewColumn In dgvPowerLine.Columns
                If col.DataPropertyName = ClsCH.PL_DT_CN_KEY OrElse col.DataPropertyName = ClsCH.PL_DT_CN_SYUBETSU_FULL Then
                    col.Visible = False
                Else
                    col.Width = 85
                End If
            Next
        End Sub

        ''' <summary>
        ''' 型の合わない値（Key 以外は文字列なので通常起きない）で例外画面を出さない。
        ''' </summary>
        Private Sub dgvPowerLine_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvPowerLine.DataError
            e.ThrowException = False
        End Sub

#End Region

#Region "行の追加・削除"

        ' 行の追加は表の新規行ではなくボタンで行う（Mono の DataGridView は、バインドした表の
        ' 新規行を編集中に確定させると例外になることがあるため）。

        ''' <summary>
        ''' 編集中のセルの値を表に確定させる。
        ''' </summary>
        Private Sub CommitGridEdit()
            dgvPowerLine.CommitEdit(DataGridViewDataErrorContexts.Commit)
            Me.BindingContext(_dtPowerLine).EndCurrentEdit()
        End Sub

        ''' <summary>空の行を加え、その種別のセルへ移る。</summary>
        Private Sub btnRowAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRowAdd.Click
            CommitGridEdit()
            Dim r As DataRow = _dtPowerLine.NewRow
            _dtPowerLine.Rows.Add(r)
            SelectCell(r, ClsCH.PL_DT_CN_SYUBETSU)
        End Sub

        ''' <summary>選んでいる行を消す（保存までは書き込まない）。</summary>
        Private Sub btnRowDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRowDelete.Click
            CommitGridEdit()
            If dgvPowerLine.CurrentRow Is Nothing Then
                Exit Sub
            End If
            Dim drv As DataRowView = TryCast(dgvPowerLine.CurrentRow.DataBoundItem, DataRowView)
            If drv IsNot Nothing Then
                drv.Row.Delete()
            End If
        End Sub

#End Region

#Region "保存"

        Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

            CommitGridEdit()

            ' 表の表示順（並べ替え後も含む）で、削除されていない行。全部空の行は無視する。
            Dim rows As New List(Of DataRow)
            For Each drv As DataRowView In _dtPowerLine.DefaultView
                If Not IsBlankRow(drv.Row) Then
                    rows.Add(drv.Row)
                End If
            Next

            ' 入力チェック。一つでも誤りがあれば何も書かない。
            For i As Integer = 0 To rows.Count - 1
                If CellText(rows(i), ClsCH.PL_DT_CN_SYUBETSU) = "" Then
                    ShowInputError(rows(i), i + 1, ClsCH.PL_DT_CN_SYUBETSU, "が入力されていません。")
                    Exit Sub
                End If
                For Each name As String In NumericColumns
                    Dim s As String = CellText(rows(i), name)
                    If name = ClsCH.PL_DT_CN_SIZE Then
                        Dim n As Long
                        If Not Long.TryParse(s, NumberStyles.Integer, CultureInfo.InvariantCulture, n) Then
                            ShowInputError(rows(i), i + 1, name, "が整数ではありません。")
                            Exit Sub
                        End If
                    Else
                        Dim d As Double
                        If Not Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then
                            ShowInputError(rows(i), i + 1, name, "が数値ではありません。")
                            Exit Sub
                        End If
                    End If
                Next
            Next

            ' Key はある行はそのまま、無い行（新しい行）と重複した行には最大値 + 1 から振る。
            ' 最大値には削除した行の Key も含め、消した電線の Key を別の電線に使い回さない。
            Dim keys As New List(Of Long)
            Dim usedKeys As New HashSet(Of Long)
            Dim maxKey As Long = 0
            For Each r As DataRow In _dtPowerLine.Rows
                Dim k As Object
                If r.RowState = DataRowState.Deleted Then
                    k = r(ClsCH.PL_DT_CN_KEY, DataRowVersion.Original)
                Else
                    k = r(ClsCH.PL_DT_CN_KEY)
                End If
                If Not IsDBNull(k) Then
                    maxKey = Math.Max(maxKey, CLng(k))
                End If
            Next
            For Each r As DataRow In rows
                If Not IsDBNull(r(ClsCH.PL_DT_CN_KEY)) AndAlso usedKeys.Add(CLng(r(ClsCH.PL_DT_CN_KEY))) Then
                    keys.Add(CLng(r(ClsCH.PL_DT_CN_KEY)))
                Else
                    maxKey += 1
                    usedKeys.Add(maxKey)
                    keys.Add(maxKey)
                End If
            Next

            If Not WritePowerLine(rows, keys) Then
                Exit Sub
            End If

            Me.DialogResult = Windows.Forms.DialogResult.Yes
            Me.Close()
        End Sub

        ''' <summary>
        ''' 一つのトランザクションで全行を消し、表の行を入れ直す。失敗したら元に戻す。
        ''' </summary>
        Private Function WritePowerLine(ByVal rows As List(Of DataRow), ByVal keys As List(Of Long)) As Boolean

            If Not System.IO.File.Exists(ClsDB.PowerLineMdbPath) Then
                MessageBoxCust.Show(ClsDB.PowerLineMdbPath & "が見つかりません。", _
                                    "保存エラー", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                Return False
            End If

            Dim sql As String = ""
            sql = "INSERT INTO PowerLineData ("
            sql &= "[Key], 種別, サイズ, 弾性係数_SI, 弾性係数_CGS, "
            sql &= "線膨張係数, 合計断面積, 直径, 重量, "
            sql &= "張力_SI, 張力_CGS"
            sql &= ") VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

            Dim cn As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ClsDB.PowerLineMdbPath)
            Dim tr As Data.OleDb.OleDbTransaction = Nothing
            Try
                cn.Open()
                tr = cn.BeginTransaction()

                Using cmDel As New Data.OleDb.OleDbCommand("DELETE FROM PowerLineData", cn)
                    cmDel.Transaction = tr
                    cmDel.ExecuteNonQuery()
                End Using

                For i As Integer = 0 To rows.Count - 1
                    Dim r As DataRow = rows(i)
                    Using cm As New Data.OleDb.OleDbCommand(sql, cn)
                        cm.Transaction = tr
                        cm.Parameters.AddWithValue("@Key", keys(i))
                        cm.Parameters.AddWithValue("@種別", CellText(r, ClsCH.PL_DT_CN_SYUBETSU))
                        For Each name As String In NumericColumns
                            Dim s As String = CellText(r, name)
                            If name = ClsCH.PL_DT_CN_SIZE Then
                                cm.Parameters.AddWithValue("@" & name, Long.Parse(s, NumberStyles.Integer, CultureInfo.InvariantCulture))
                            Else
                                cm.Parameters.AddWithValue("@" & name, Double.Parse(s, NumberStyles.Float, CultureInfo.InvariantCulture))
                            End If
                        Next
                        cm.ExecuteNonQuery()
                    End Using
                Next

                tr.Commit()
            Catch ex As Exception
                If tr IsNot Nothing Then
                    Try
                        tr.Rollback()
                    Catch
                    End Try
                End If
                MessageBoxCust.Show(ClsDB.PowerLineMdbName & "への保存に失敗しました。" & Environment.NewLine & ex.Message, _
                                    "保存エラー", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                Return False
            Finally
                cn.Close()
                cn.Dispose()
            End Try

            Return True
        End Function

        Private Shared Function CellText(ByVal r As DataRow, ByVal name As String) As String
            Return ToCellText(r(name)).Trim
        End Function

        Private Shared Function IsBlankRow(ByVal r As DataRow) As Boolean
            If CellText(r, ClsCH.PL_DT_CN_SYUBETSU) <> "" Then
                Return False
            End If
            For Each name As String In NumericColumns
                If CellText(r, name) <> "" Then
                    Return False
                End If
            Next
            Return True
        End Function

        ''' <summary>
        ''' 「n行目の「列名」…」と知らせ、そのセルへ移る。
        ''' </summary>
        Private Sub ShowInputError(ByVal r As DataRow, ByVal rowNo As Integer, ByVal colName As String, ByVal what As String)
            SelectCell(r, colName)
            MessageBoxCust.Show(rowNo.ToString & "行目の「" & colName & "」" & what, _
                                "入力エラー", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Warning)
        End Sub

        Private Sub SelectCell(ByVal r As DataRow, ByVal colName As String)
            If Not dgvPowerLine.Columns.Contains(colName) Then
                Exit Sub
            End If
            For Each gr As DataGridViewRow In dgvPowerLine.Rows
                Dim drv As DataRowView = TryCast(gr.DataBoundItem, DataRowView)
                If drv IsNot Nothing AndAlso drv.Row Is r Then
                    Try
                        dgvPowerLine.CurrentCell = gr.Cells(colName)
                    Catch ex As Exception
                        ' 移れなくても知らせは出す。
                    End Try
                    Exit Sub
                End If
            Next
        End Sub

#End Region

#Region "閉じる"

        Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
            Me.DialogResult = Windows.Forms.DialogResult.No
            Me.Close()
        End Sub

        ''' <summary>
        ''' 保存以外で閉じたとき（× ボタンを含む）は No を返す。
        ''' </summary>
        Private Sub FrmPowerLineDataMainte_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
            If Me.DialogResult <> Windows.Forms.DialogResult.Yes AndAlso Me.DialogResult <> Windows.Forms.DialogResult.No Then
                Me.DialogResult = Windows.Forms.DialogResult.No
            End If
        End Sub

#End Region

    End Class

End Namespace
