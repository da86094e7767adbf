Imports System.Globalization
Imports Gslsn08.Win.Forms

Namespace DMKinsenSekou

    ''' <summary>
    ''' 緊線施工データメンテナンス画面。KinsenSekou.mdb の線路 (Master) と各線路の鉄塔 (KinsenSekou)
    ''' を編集し、保存で書き戻す。保存して閉じると DialogResult.Yes、保存せずに閉じると No を返す。
    ''' </summary>
    ''' <remarks>
    ''' 線路の表 (dgvLine.DataSource) は LineName, ControlCode の 2 列。線路名は表のセルで変更する。
    ''' 鉄塔の表 (dgvTower.DataSource) は選んだ線路のもので、GetKinsenDt と同じ列名・列順の
    ''' 文字列の列。線路ごとに初めて表示したときに読み込み、保存まで _towers に持っておく。
    ''' </remarks>
    Public Class FrmKinsenTop

        ''' <summary>鉄塔の列の値の種類。</summary>
        Private Enum ColKind
            ''' <summary>文字列。</summary>
            Text
            ''' <summary>実数（空欄可）。</summary>
            Number
            ''' <summary>数値だが文字列で保存する（H）。空欄可。</summary>
            NumberText
            ''' <summary>"0"（懸垂）または "1"（耐張）。空欄可。</summary>
            Gaishi
        End Enum

        ''' <summary>表の列名と KinsenSekou の列名の対応。</summary>
        Private Class TowerColumn
            Public ReadOnly GridName As String
            Public ReadOnly DbName As String
            Public ReadOnly Kind As ColKind
            Public Sub New(ByVal gridName As String, ByVal dbName As String, ByVal kind As ColKind)
                Me.GridName = gridName
                Me.DbName = dbName
                Me.Kind = kind
            End Sub
        End Class

        ''' <summary>No 以外の鉄塔の列。GetKinsenDt の列順。</summary>
        Private Shared ReadOnly TowerColumns() As TowerColumn = { _
            New TowerColumn(ClsCH.KINSEN1_CN_TNO, "TettouNo", ColKind.Text), _
            New TowerColumn(ClsCH.KINSEN1_CN_L1, "L1", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN1_CN_L2, "L2", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN1_CN_L3, "L3", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN1_CN_L4, "L4", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN1_CN_L5, "L5", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN1_CN_L6, "L6", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN1_CN_L7, "L7", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN1_CN_HENSHIN, "e", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN1_CN_B1, "B1", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN1_CN_B2, "B2", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN1_CN_B3, "B3", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN1_CN_GAISHI, "gaishi", ColKind.Gaishi), _
            New TowerColumn(ClsCH.KINSEN1_CN_SHITA1, "Shita1", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN1_CN_SHITA2, "Shita2", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN1_CN_CURVE, "curve", ColKind.Text), _
            New TowerColumn(ClsCH.KINSEN1_CN_I1, "I1", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN1_CN_I2, "I2", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN2_CN_NONO, "NoToNo", ColKind.Text), _
            New TowerColumn(ClsCH.KINSEN2_CN_S, "S", ColKind.Number), _
            New TowerColumn(ClsCH.KINSEN2_CN_H, "H", ColKind.NumberText)}

        ''' <summary>線路 (LineName, ControlCode)。</summary>
        Private _dtMaster As DataTable

        ''' <summary>読み込んだ（または追加した）線路の鉄塔の表。キーは ControlCode。</summary>
        Private ReadOnly _towers As New Dictionary(Of String, DataTable)

        ''' <summary>鉄塔の表に出している線路の ControlCode。無ければ Nothing。</summary>
        Private _currentCode As String = Nothing

        Public Sub New()

            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' InitializeComponent() 呼び出しの後で初期化を追加します。
            ' 表示前でも DataSource を使えるように、ここで読み込む。
            LoadMaster()
        End Sub

#Region "読込・表示"

        Private Sub LoadMaster()
            _dtMaster = New DataTable("Master")
            _dtMaster.Columns.Add(ClsCH.KINSEN_LINENAME, GetType(String))
            _dtMaster.Columns.Add(ClsCH.KINSEN_CONTROLCODE, GetType(String))

            ' 読めなかったときは GetKinsenMasterDt が知らせている。元のデータを消さないよう保存させない。
            Dim dt As DataTable = ClsDB.GetKinsenMasterDt()
            If dt Is Nothing Then
                btnSave.Enabled = False
                btnLineAdd.Enabled = False
                btnLineDelete.Enabled = False
            Else
                For Each src As DataRow In dt.Rows
                    _dtMaster.Rows.Add(src(ClsCH.KINSEN_LINENAME).ToString, src(ClsCH.KINSEN_CONTROLCODE).ToString)
                Next
                _dtMaster.AcceptChanges()
            End If

            dgvLine.DataSource = _dtMaster

            If _dtMaster.Rows.Count > 0 Then
                ShowTowers(_dtMaster.Rows(0)(ClsCH.KINSEN_CONTROLCODE).ToString)
            Else
                ShowTowers(Nothing)
            End If
        End Sub

        ''' <summary>
        ''' 鉄塔の表の形。すべて文字列の列。
        ''' </summary>
        Private Shared Function MakeTowerTable() As DataTable
            Dim dt As New DataTable("KinsenSekou")
            dt.Columns.Add(ClsCH.KINSEN_CN_NO, GetType(String))
            For Each tc As TowerColumn In TowerColumns
                dt.Columns.Add(tc.GridName, GetType(String))
            Next
            Return dt
        End Function

        ''' <summary>
        ''' 線路の鉄塔を表に出す。まだ読んでいない線路は GetKinsenDt で読む。Nothing なら表を空にする。
        ''' </summary>
        Private Sub ShowTowers(ByVal code As String)
            If code IsNot Nothing AndAlso code = _currentCode AndAlso dgvTower.DataSource IsNot Nothing Then
                Exit Sub
            End If

            CommitTowerEdit()

            Dim dt As DataTable = Nothing
            If code IsNot Nothing Then
                If Not _towers.TryGetValue(code, dt) Then
                    dt = LoadTowers(code)
                    If dt IsNot Nothing Then
                        _towers.Add(code, dt)
                    End If
                End If
            End If

            If dt Is Nothing Then
                _currentCode = Nothing
                dgvTower.DataSource = Nothing
                dgvTower.Enabled = False
                SetTowerButtons(False)
                lblTower.Text = "鉄塔データ"
            Else
                _currentCode = code
                dgvTower.DataSource = dt
                dgvTower.Enabled = True
                SetTowerButtons(True)
                lblTower.Text = "鉄塔データ：" & LineNameOf(code) & "（上から鉄塔順）"
            End If
        End Sub

        Private Function LoadTowers(ByVal code As String) As DataTable
            Dim src As DataTable = ClsDB.GetKinsenDt(code)
            If src Is Nothing Then
                MessageBoxCust.Show(ClsDB.KinsenSekouMdbName & "の鉄塔データの読み込みに失敗しました。", _
                                    "読込エラー", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                ' 読めなかった線路の鉄塔を消してしまわないよう保存させない。
                btnSave.Enabled = False
                Return Nothing
            End If

            Dim dt As DataTable = MakeTowerTable()
            For Each s As DataRow In src.Rows
                Dim r As DataRow = dt.NewRow
                For Each col As DataColumn In dt.Columns
                    If src.Columns.Contains(col.ColumnName) Then
                        r(col.ColumnName) = ToCellText(s(col.ColumnName))
                    End If
                Next
                dt.Rows.Add(r)
            Next
            dt.AcceptChanges()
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

        Private Shared Function CellText(ByVal r As DataRow, ByVal name As String) As String
            Return ToCellText(r(name)).Trim
        End Function

        ''' <summary>削除されていない線路の行。無ければ Nothing。</summary>
        Private Function MasterRowOf(ByVal code As String) As DataRow
            For Each r As DataRow In _dtMaster.Rows
                If r.RowState <> DataRowState.Deleted AndAlso r(ClsCH.KINSEN_CONTROLCODE).ToString = code Then
                    Return r
                End If
            Next
            Return Nothing
        End Function

        Private Function LineNameOf(ByVal code As String) As String
            Dim r As DataRow = MasterRowOf(code)
            If r Is Nothing Then
                Return ""
            End If
            Return r(ClsCH.KINSEN_LINENAME).ToString
        End Function

        ''' <summary>
        ''' 線路の表で選ばれている線路の ControlCode。無ければ Nothing。
        ''' </summary>
        Private Function SelectedCode() As String
            Dim gr As DataGridViewRow = Nothing
            If dgvLine.SelectedRows.Count > 0 Then
                gr = dgvLine.SelectedRows(0)
            ElseIf dgvLine.CurrentRow IsNot Nothing Then
                gr = dgvLine.CurrentRow
            End If
            If gr Is Nothing Then
                Return Nothing
            End If
            Dim drv As DataRowView = TryCast(gr.DataBoundItem, DataRowView)
            If drv Is Nothing OrElse drv.Row.RowState = DataRowState.Deleted OrElse drv.Row.RowState = DataRowState.Detached Then
                Return Nothing
            End If
            Return drv.Row(ClsCH.KINSEN_CONTROLCODE).ToString
        End Function

        Private Sub dgvLine_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvLine.SelectionChanged
            Dim code As String = SelectedCode()
            If code IsNot Nothing AndAlso code <> _currentCode Then
                ShowTowers(code)
            End If
        End Sub

        ''' <summary>
        ''' 線路を表で選び、その鉄塔を出す。
        ''' </summary>
        Private Sub SelectLine(ByVal code As String)
            For Each gr As DataGridViewRow In dgvLine.Rows
                Dim drv As DataRowView = TryCast(gr.DataBoundItem, DataRowView)
                If drv IsNot Nothing AndAlso drv.Row(ClsCH.KINSEN_CONTROLCODE).ToString = code Then
                    Try
                        dgvLine.CurrentCell = gr.Cells(ClsCH.KINSEN_LINENAME)
                    Catch ex As Exception
                        ' 選べなくても鉄塔は出す。
                    End Try
                    Exit For
                End If
            Next
            ShowTowers(code)
        End Sub

        ''' <summary>
        ''' 鉄塔の表の編集中のセル・追加中の行を表に確定させる。
        ''' </summary>
        Private Sub CommitTowerEdit()
            Dim dt As DataTable = TryCast(dgvTower.DataSource, DataTable)
            If dt IsNot Nothing Then
                dgvTower.CommitEdit(DataGridViewDataErrorContexts.Commit)
                Me.BindingContext(dt).EndCurrentEdit()
            End If
        End Sub

        Private Sub dgvLine_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles dgvLine.DataBindingComplete
            For Each col As DataGridViewColumn In dgvLine.Columns
                If col.DataPropertyName = ClsCH.KINSEN_LINENAME Then
                    col.HeaderText = "線路名"
                    col.Width = 170
                ElseIf col.DataPropertyName = ClsCH.KINSEN_CONTROLCODE Then
                    col.HeaderText = "管理コード"
                    col.Width = 80
                    col.ReadOnly = True
                    col.DefaultCellStyle.BackColor = ClsCH.readOnlyColor
                End If
            Next
        End Sub

        Private Sub dgvTower_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles dgvTower.DataBindingComplete
            For Each col As DataGridViewColumn In dgvTower.Columns
                ' 行の順がそのまま鉄塔順 (No) なので、列見出しでの並べ替えはさせない。
                col.SortMode = DataGridViewColumnSortMode.NotSortable
                If col.DataPropertyName = ClsCH.KINSEN_CN_NO Then
                    col.Visible = False
                ElseIf col.DataPropertyName = ClsCH.KINSEN2_CN_NONO Then
                    col.Width = 100
                Else
                    col.Width = 62
                End If
            Next
        End Sub

        Private Sub dgv_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvLine.DataError, dgvTower.DataError
            e.ThrowException = False
        End Sub

#End Region

#Region "線路の追加・削除"

        Private Sub btnLineAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLineAdd.Click
            Dim name As String = txtLineName.Text.Trim
            If name = "" Then
                MessageBoxCust.Show("追加する線路名を入力してください。", _
                                    "入力エラー", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Warning)
                txtLineName.Focus()
                Exit Sub
            End If

            dgvLine.CommitEdit(DataGridViewDataErrorContexts.Commit)
            Dim code As String = NewCode()
            _towers(code) = MakeTowerTable()
            _dtMaster.Rows.Add(name, code)
            txtLineName.Text = ""
            SelectLine(code)
        End Sub

        ''' <summary>
        ''' 新しい ControlCode。数値のコードの最大値 + 1 を、既存のコードと同じ桁数に 0 で埋める
        ''' （"001"～"003" なら "004"）。削除した線路のコードも使わない。
        ''' </summary>
        Private Function NewCode() As String
            Dim maxNo As Long = 0
            Dim width As Integer = 0
            For Each r As DataRow In _dtMaster.Rows
                Dim c As String
                If r.RowState = DataRowState.Deleted Then
                    c = r(ClsCH.KINSEN_CONTROLCODE, DataRowVersion.Original).ToString
                Else
                    c = r(ClsCH.KINSEN_CONTROLCODE).ToString
                End If
                Dim n As Long
                If Long.TryParse(c, NumberStyles.None, CultureInfo.InvariantCulture, n) Then
                    maxNo = Math.Max(maxNo, n)
                    width = Math.Max(width, c.Length)
                End If
            Next

            Dim code As String
            Do
                maxNo += 1
                code = maxNo.ToString(CultureInfo.InvariantCulture).PadLeft(width, "0"c)
            Loop While MasterRowOf(code) IsNot Nothing OrElse _towers.ContainsKey(code)
            Return code
        End Function

        Private Sub btnLineDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLineDelete.Click
            Dim code As String = SelectedCode()
            If code Is Nothing Then
                code = _currentCode
            End If
            Dim r As DataRow = Nothing
            If code IsNot Nothing Then
                r = MasterRowOf(code)
            End If
            If r Is Nothing Then
                MessageBoxCust.Show("削除する線路を選択してください。", _
                                    "入力エラー", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Warning)
                Exit Sub
            End If

            dgvLine.CommitEdit(DataGridViewDataErrorContexts.Commit)
            CommitTowerEdit()
            dgvTower.DataSource = Nothing
            _currentCode = Nothing
            _towers.Remove(code)
            r.Delete()

            ' 残った線路（選ばれている行、無ければ先頭）の鉄塔を出す。
            Dim nextCode As String = SelectedCode()
            If nextCode Is Nothing Then
                For Each m As DataRow In _dtMaster.Rows
                    If m.RowState <> DataRowState.Deleted Then
                        nextCode = m(ClsCH.KINSEN_CONTROLCODE).ToString
                        Exit For
                    End If
                Next
            End If
            If nextCode Is Nothing Then
                ShowTowers(Nothing)
            Else
                SelectLine(nextCode)
            End If
        End Sub

#End Region

#Region "鉄塔の行の追加・挿入・削除"

        ' 行の追加は表の新規行ではなくボタンで行う（Mono の DataGridView は、バインドした表の
        ' 新規行を編集中に確定させると例外になることがあるため）。

        Private Sub SetTowerButtons(ByVal enabled As Boolean)
            btnTowerAdd.Enabled = enabled
            btnTowerInsert.Enabled = enabled
            btnTowerDelete.Enabled = enabled
        End Sub

        ''' <summary>表の現在行の DataRow。無ければ Nothing。</summary>
        Private Function CurrentTowerRow() As DataRow
            If dgvTower.CurrentRow Is Nothing Then
                Return Nothing
            End If
            Dim drv As DataRowView = TryCast(dgvTower.CurrentRow.DataBoundItem, DataRowView)
            If drv Is Nothing Then
                Return Nothing
            End If
            Return drv.Row
        End Function

        ''' <summary>末尾に空の鉄塔を加える。</summary>
        Private Sub btnTowerAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTowerAdd.Click
            Dim dt As DataTable = TryCast(dgvTower.DataSource, DataTable)
            If dt Is Nothing Then
                Exit Sub
            End If
            CommitTowerEdit()
            Dim r As DataRow = dt.NewRow
            dt.Rows.Add(r)
            SelectTowerCell(r, ClsCH.KINSEN1_CN_TNO)
        End Sub

        ''' <summary>選んでいる鉄塔の前に空の鉄塔を入れる。選んでいなければ末尾。</summary>
        Private Sub btnTowerInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTowerInsert.Click
            Dim dt As DataTable = TryCast(dgvTower.DataSource, DataTable)
            If dt Is Nothing Then
                Exit Sub
            End If
            CommitTowerEdit()
            Dim cur As DataRow = CurrentTowerRow()
            Dim r As DataRow = dt.NewRow
            If cur Is Nothing Then
                dt.Rows.Add(r)
            Else
                dt.Rows.InsertAt(r, dt.Rows.IndexOf(cur))
            End If
            SelectTowerCell(r, ClsCH.KINSEN1_CN_TNO)
        End Sub

        ''' <summary>選んでいる鉄塔を消す（保存までは書き込まない）。</summary>
        Private Sub btnTowerDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTowerDelete.Click
            CommitTowerEdit()
            Dim cur As DataRow = CurrentTowerRow()
            If cur IsNot Nothing Then
                cur.Delete()
            End If
        End Sub

#End Region

#Region "保存"

        Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

            dgvLine.CommitEdit(DataGridViewDataErrorContexts.Commit)
            Me.BindingContext(_dtMaster).EndCurrentEdit()
            CommitTowerEdit()

            ' 線路（表の順）。
            Dim masters As New List(Of DataRow)
            For Each drv As DataRowView In _dtMaster.DefaultView
                masters.Add(drv.Row)
            Next

            ' 入力チェック。一つでも誤りがあれば何も書かない。
            For i As Integer = 0 To masters.Count - 1
                If CellText(masters(i), ClsCH.KINSEN_LINENAME) = "" Then
                    SelectLine(masters(i)(ClsCH.KINSEN_CONTROLCODE).ToString)
                    MessageBoxCust.Show((i + 1).ToString & "行目の線路名が入力されていません。", _
                                        "入力エラー", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Next

            Dim towerRows As New Dictionary(Of String, List(Of DataRow))
            For Each m As DataRow In masters
                Dim code As String = m(ClsCH.KINSEN_CONTROLCODE).ToString
                Dim dt As DataTable = Nothing
                If Not _towers.TryGetValue(code, dt) Then
                    ' 一度も表示していない線路の鉄塔はそのまま残す。
                    Continue For
                End If

                Dim rows As New List(Of DataRow)
                For Each drv As DataRowView In dt.DefaultView
                    If Not IsBlankTower(drv.Row) Then
                        rows.Add(drv.Row)
                    End If
                Next

                For i As Integer = 0 To rows.Count - 1
                    For Each tc As TowerColumn In TowerColumns
                        Dim msg As String = CheckValue(tc, CellText(rows(i), tc.GridName))
                        If msg IsNot Nothing Then
                            SelectLine(code)
                            SelectTowerCell(rows(i), tc.GridName)
                            MessageBoxCust.Show("線路「" & m(ClsCH.KINSEN_LINENAME).ToString.Trim & "」の" & _
                                                (i + 1).ToString & "行目の「" & tc.GridName & "」" & msg, _
                                                "入力エラー", _
                                                MessageBoxButtons.OK, _
                                                MessageBoxIcon.Warning)
                            Exit Sub
                        End If
                    Next
                Next
                towerRows.Add(code, rows)
            Next

            If Not WriteKinsen(masters, towerRows) Then
                Exit Sub
            End If

            Me.DialogResult = Windows.Forms.DialogResult.Yes
            Me.Close()
        End Sub

        ''' <summary>
        ''' 値が列に合わなければその説明、合えば Nothing。空欄はどの列も可。
        ''' </summary>
        Private Shared Function CheckValue(ByVal tc As TowerColumn, ByVal s As String) As String
            If s = "" Then
                Return Nothing
            End If
            Select Case tc.Kind
                Case ColKind.Number, ColKind.NumberText
                    Dim d As Double
                    If Not Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then
                        Return "が数値ではありません。"
                    End If
                Case ColKind.Gaishi
                    If s <> "0" AndAlso s <> "1" Then
                        Return "は 0（懸垂）か 1（耐張）を入力してください。"
                    End If
            End Select
            Return Nothing
        End Function

        Private Shared Function IsBlankTower(ByVal r As DataRow) As Boolean
            For Each tc As TowerColumn In TowerColumns
                If CellText(r, tc.GridName) <> "" Then
                    Return False
                End If
            Next
            Return True
        End Function

        Private Sub SelectTowerCell(ByVal r As DataRow, ByVal colName As String)
            If Not dgvTower.Columns.Contains(colName) Then
                Exit Sub
            End If
            For Each gr As DataGridViewRow In dgvTower.Rows
                Dim drv As DataRowView = TryCast(gr.DataBoundItem, DataRowView)
                If drv IsNot Nothing AndAlso drv.Row Is r Then
                    Try
                        dgvTower.CurrentCell = gr.Cells(colName)
                    Catch ex As Exception
                        ' 移れなくても知らせは出す。
                    End Try
                    Exit Sub
                End If
            Next
        End Sub

        ''' <summary>
        ''' 一つのトランザクションで、Master を表の線路で入れ直し、線路の無くなった鉄塔を消し、
        ''' 読み込んだ線路の鉄塔を入れ直す (No = 表の順 1..n)。失敗したら元に戻す。
        ''' </summary>
        Private Function WriteKinsen(ByVal masters As List(Of DataRow), ByVal towerRows As Dictionary(Of String, List(Of DataRow))) As Boolean

            If Not System.IO.File.Exists(ClsDB.KinsenSekouMdbPath) Then
                MessageBoxCust.Show(ClsDB.KinsenSekouMdbPath & "が見つかりません。", _
                                    "保存エラー", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                Return False
            End If

            Dim sqlTower As String = "INSERT INTO KinsenSekou ([No]"
            For Each tc As TowerColumn In TowerColumns
                sqlTower &= ", " & tc.DbName
            Next
            sqlTower &= ", ControlCode) VALUES (?"
            For i As Integer = 0 To TowerColumns.Length - 1
                sqlTower &= ", ?"
            Next
            sqlTower &= ", ?)"

            Dim cn As New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ClsDB.KinsenSekouMdbPath)
            Dim tr As Data.OleDb.OleDbTransaction = Nothing
            Try
                cn.Open()
                tr = cn.BeginTransaction()

                ' 線路
                Using cm As New Data.OleDb.OleDbCommand("DELETE FROM Master", cn)
                    cm.Transaction = tr
                    cm.ExecuteNonQuery()
                End Using
                For Each m As DataRow In masters
                    Using cm As New Data.OleDb.OleDbCommand("INSERT INTO Master (LineName, ControlCode) VALUES (?, ?)", cn)
                        cm.Transaction = tr
                        cm.Parameters.AddWithValue("@LineName", CellText(m, ClsCH.KINSEN_LINENAME))
                        cm.Parameters.AddWithValue("@ControlCode", m(ClsCH.KINSEN_CONTROLCODE).ToString)
                        cm.ExecuteNonQuery()
                    End Using
                Next

                ' 削除した線路の鉄塔
                Using cm As New Data.OleDb.OleDbCommand("", cn)
                    cm.Transaction = tr
                    If masters.Count = 0 Then
                        cm.CommandText = "DELETE FROM KinsenSekou"
                    Else
                        Dim marks As New List(Of String)
                        For Each m As DataRow In masters
                            marks.Add("?")
                            cm.Parameters.AddWithValue("@ControlCode", m(ClsCH.KINSEN_CONTROLCODE).ToString)
                        Next
                        cm.CommandText = "DELETE FROM KinsenSekou WHERE ControlCode NOT IN (" & String.Join(", ", marks.ToArray) & ")"
                    End If
                    cm.ExecuteNonQuery()
                End Using

                ' 読み込んだ・追加した線路の鉄塔
                For Each kv As KeyValuePair(Of String, List(Of DataRow)) In towerRows
                    Using cm As New Data.OleDb.OleDbCommand("DELETE FROM KinsenSekou WHERE ControlCode = ?", cn)
                        cm.Transaction = tr
                        cm.Parameters.AddWithValue("@ControlCode", kv.Key)
                        cm.ExecuteNonQuery()
                    End Using

                    For i As Integer = 0 To kv.Value.Count - 1
                        Dim r As DataRow = kv.Value(i)
                        Using cm As New Data.OleDb.OleDbCommand(sqlTower, cn)
                            cm.Transaction = tr
                            cm.Parameters.AddWithValue("@No", i + 1)
                            For Each tc As TowerColumn In TowerColumns
                                cm.Parameters.AddWithValue("@" & tc.DbName, DbValue(tc, CellText(r, tc.GridName)))
                            Next
                            cm.Parameters.AddWithValue("@ControlCode", kv.Key)
                            cm.ExecuteNonQuery()
                        End Using
                    Next
                Next

                tr.Commit()
            Catch ex As Exception
                If tr IsNot Nothing Then
                    Try
                        tr.Rollback()
                    Catch
                    End Try
                End If
                MessageBoxCust.Show(ClsDB.KinsenSekouMdbName & "への保存に失敗しました。" & Environment.NewLine & ex.Message, _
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

        ''' <summary>
        ''' 書き込む値。空欄は NULL、実数の列は Double、それ以外は文字列。
        ''' </summary>
        Private Shared Function DbValue(ByVal tc As TowerColumn, ByVal s As String) As Object
            If s = "" Then
                Return DBNull.Value
            End If
            If tc.Kind = ColKind.Number Then
                Return Double.Parse(s, NumberStyles.Float, CultureInfo.InvariantCulture)
            End If
            Return s
        End Function

#End Region

#Region "閉じる"

        Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
            Me.DialogResult = Windows.Forms.DialogResult.No
            Me.Close()
        End Sub

        ''' <summary>
        ''' 保存以外で閉じたとき（× ボタンを含む）は No を返す。
        ''' </summary>
        Private Sub FrmKinsenTop_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
            If Me.DialogResult <> Windows.Forms.DialogResult.Yes AndAlso Me.DialogResult <> Windows.Forms.DialogResult.No Then
                Me.DialogResult = Windows.Forms.DialogResult.No
            End If
        End Sub

#End Region

    End Class

End Namespace
