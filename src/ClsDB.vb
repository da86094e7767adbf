' Locates and loads the application's Access database files under a fixed data directory and keeps
' query results in shared DataTables. Before each query, MdbExistent checks that the target file
' exists and offers to copy it from a backup folder when it is missing. GetDtFromMdb then clears a
' cached table and refills it through OLE DB. The getters and Dt properties return copies, so
' callers can edit what they receive without changing the cache, and a Dt property stays empty
' until its matching Get function has run.
Imports Gslsn08.Win.Forms

Public Class ClsDB

    ''' <summary>
    ''' Directory that holds both database files; MdbExistent also creates it before restoring a
    ''' backup into it.
    ''' </summary>
    Public Shared ReadOnly Property PLCDataDirPath() As String
        Get
            Return "C:/PLCData/"
        End Get
    End Property

    ''' <summary>
    ''' OLE DB connection string, built once from KinsenSekouMdbPath when the class is first
    ''' initialized.
    ''' </summary>
    Private Shared ReadOnly _CnKinsenName As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & KinsenSekouMdbPath
    Public Shared ReadOnly Property KinsenSekouMdbName() As String
        Get
            Return "KinsenSekou.mdb"
        End Get
    End Property
    Public Shared ReadOnly Property KinsenSekouMdbPath() As String
        Get
            Return "C:/PLCData/KinsenSekou.mdb"
        End Get
    End Property
    ''' <summary>
    ''' GetKinsenDt fills this table in place; DtKinsen returns a copy of whatever the last
    ''' successful call loaded.
    ''' </summary>
    Private Shared _dtKinsen As New DataTable
    Public Shared ReadOnly Property DtKinsen() As DataTable
        Get
            Return _dtKinsen.Copy
        End Get
    End Property

    Private Shared _dtMaster As New DataTable
    Public Shared ReadOnly Property DtMaster() As DataTable
        Get
            Return _dtMaster.Copy
        End Get
    End Property

    Private Shared ReadOnly _CnPowerLineName As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & PowerLineMdbPath
    Public Shared ReadOnly Property PowerLineMdbName() As String
        Get
            Return "PowerLine.mdb"
        End Get
    End Property
    Public Shared ReadOnly Property PowerLineMdbPath() As String
        Get
            Return "C:/PLCData/PowerLine.mdb"
        End Get
    End Property
    Private Shared _dtPowerLine As New DataTable
    Public Shared ReadOnly Property DtPowerLine() As DataTable
        Get
            Return _dtPowerLine.Copy
        End Get
    End Property

    Private Sub New()
        'インスタンスを作成できないようにする
    End Sub

    ''' <summary>
    ''' Returns True when the file exists or was restored from ./backup, which resolves against the
    ''' current working directory. A slash is added only when DirPath lacks one, so "C:/PLCData" and
    ''' "C:/PLCData/" with "KinsenSekou.mdb" both give "C:/PLCData/KinsenSekou.mdb". Answering No,
    ''' or having no backup file, returns False, and ErrorMsg is shown only when the backup file is
    ''' missing.
    ''' </summary>
    Public Shared Function MdbExistent(ByVal DirPath As String, ByVal FileName As String, ByVal ErrorMsg As String, ByVal ErrorMsgTitle As String) As Boolean

        Dim FilePath As String
        If DirPath.EndsWith("/") Then
            FilePath = DirPath & FileName
        Else
            FilePath = DirPath & "/" & FileName
        End If

        If Not System.IO.File.Exists(FilePath) Then
            Dim ret As DialogResult = _
             MessageBoxCust.Show(FilePath & "が見つかりません。" & Environment.NewLine & _
                            "バックアップから復元しますか？", _
                             FileName & " ReadError", _
                              MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question, _
                                MessageBoxDefaultButton.Button1)
            If ret = DialogResult.No Then
                Return False
            ElseIf ret = DialogResult.Yes Then
                Dim backupMdbFilePath As String = "./backup/" & FileName
                If Not System.IO.File.Exists(backupMdbFilePath) Then
                    MessageBoxCust.Show(ErrorMsg, _
                         ErrorMsgTitle, _
                          MessageBoxButtons.OK, _
                           MessageBoxIcon.Error)
                    Return False
                Else
                    System.IO.Directory.CreateDirectory(PLCDataDirPath)
                    ' File.Copy errors are not caught here and propagate to the caller.
                    System.IO.File.Copy(backupMdbFilePath, FilePath)
                End If
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Takes the table ByRef so that the shared cache field itself is refilled. On any exception it
    ''' returns False after the Finally cleanup, and it shows the generic access error only when
    ''' blnMsg is True.
    ''' </summary>
    Private Shared Function GetDtFromMdb(ByVal cnName As String, ByRef dt As DataTable, ByVal sql As String, Optional ByVal blnMsg As Boolean = True) As Boolean
        Dim cn As New Data.OleDb.OleDbConnection
        cn.ConnectionString = cnName
        Dim cm As Data.OleDb.OleDbCommand = cn.CreateCommand()

        Dim da As New Data.OleDb.OleDbDataAdapter(cm)
        Try
            cm.CommandText = sql
            ' Clearing removes earlier rows so that repeated calls do not pile them up, but the
            ' columns remain; this is why GetPowerLineDt checks for its added column before adding
            ' it.
            dt.Clear()
            da.Fill(dt)
        Catch ex As Exception
            If blnMsg Then
                MessageBoxCust.Show("アクセスに失敗しました。", _
                                "アクセスエラー", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
            End If
            Return False
        Finally
            cn.Close()
            cn.Dispose()
            da.Dispose()
        End Try

        Return True

    End Function


    Public Shared Function GetPowerLineDt() As DataTable

        Dim errMsg As String = "バックアップファイルが存在しない為復元できませんでした。"
        Dim errMsgTitle As String = "復元の失敗"
        If Not MdbExistent(PLCDataDirPath, PowerLineMdbName, errMsg, errMsgTitle) Then
            Return Nothing
        End If

        Dim sql As String = ""
        sql = "SELECT "
        sql &= "Key, 種別, サイズ, 弾性係数_SI, 弾性係数_CGS, "
        sql &= "線膨張係数, 合計断面積, 直径, 重量, "
        sql &= "張力_SI, 張力_CGS"
        sql &= " FROM PowerLineData ORDER BY 種別, サイズ"

        ' Nothing here means either that the file was missing and not restored or that the query
        ' failed; the caller cannot tell which.
        If Not GetDtFromMdb(_CnPowerLineName, _dtPowerLine, sql, False) Then
            Return Nothing
        End If
        ' The column survives earlier loads because GetDtFromMdb clears only rows, so it is added
        ' only on the first load.
        If _dtPowerLine.Columns("合成種別名") Is Nothing Then
            _dtPowerLine.Columns.Add("合成種別名", GetType(String))
        End If

        ' Builds a numbered label from the sorted row order: a first row with 種別 "A" and サイズ "160"
        ' becomes "[1]：A 160[mm²]".
        For i As Integer = 0 To _dtPowerLine.Rows.Count - 1
            _dtPowerLine.Rows(i)("合成種別名") = _
             "[" & (i + 1).ToString & "]：" & _dtPowerLine.Rows(i)("種別").ToString & _
             " " & _dtPowerLine.Rows(i)("サイズ").ToString & "[mm²]"
        Next

        Return _dtPowerLine.Copy

    End Function

    ''' <summary>
    ''' Stores the loaded table in _dtMaster and returns that same object rather than a copy. On
    ''' failure it shows an error naming the database file and returns Nothing, leaving _dtMaster
    ''' unchanged.
    ''' </summary>
    Public Shared Function GetKinsenMasterDt() As DataTable

        Dim Connection As New Data.OleDb.OleDbConnection
        Connection.ConnectionString = _CnKinsenName
        Dim Command As Data.OleDb.OleDbCommand = Connection.CreateCommand()

        Dim DataAdapter As New Data.OleDb.OleDbDataAdapter(Command)
        Dim sql As String = "SELECT LineName, ControlCode FROM Master"

        Using dt As DataTable = New DataTable("KinsenMaster")
            Try
                Command.CommandText = sql
                DataAdapter.Fill(dt)

                _dtMaster = dt
            Catch ex As Exception
                MessageBoxCust.Show(KinsenSekouMdbName & "へのアクセスに失敗しました。", _
                                    "Connection Error", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                Return Nothing
            Finally
                Connection.Close()
                Connection.Dispose()
                DataAdapter.Dispose()
            End Try

            Return _dtMaster
        End Using
    End Function

    ''' <summary>
    ''' Passing Nothing loads the rows of every line and adds the ControlCode column that
    ''' ComboBoxLine.LineState filters on. Passing a code loads only that line's rows, and quotes
    ''' are doubled, so a'b becomes 'a''b'.
    ''' </summary>
    Public Shared Function GetKinsenDt(ByVal ctrlCode As String) As DataTable

        Dim errMsg As String = "バックアップファイルが存在しない為復元できませんでした。"
        Dim errMsgTitle As String = "復元の失敗"
        If Not MdbExistent(PLCDataDirPath, KinsenSekouMdbName, errMsg, errMsgTitle) Then
            Return Nothing
        End If

        Dim sql As String = ""
        sql = "SELECT"
        ' These aliases become the column names of the returned table, so other code reads cells
        ' by these bracketed labels, such as 碍子0K_1T and H(ｍ).
        sql &= " KinsenSekou.No AS [No],"
        sql &= " KinsenSekou.TettouNo AS [鉄塔番号],"
        sql &= " KinsenSekou.L1 AS [L1(ｍ)],"
        sql &= " KinsenSekou.L2 AS [L2(ｍ)],"
        sql &= " KinsenSekou.L3 AS [L3(ｍ)],"
        sql &= " KinsenSekou.L4 AS [L4(ｍ)],"
        sql &= " KinsenSekou.L5 AS [L5(ｍ)],"
        sql &= " KinsenSekou.L6 AS [L6(ｍ)],"
        sql &= " KinsenSekou.L7 AS [L7(ｍ)],"
        sql &= " KinsenSekou.e AS [e(ｍ)],"
        sql &= " KinsenSekou.B1 AS [B1(ｍ)],"
        sql &= " KinsenSekou.B2 AS [B2(ｍ)],"
        sql &= " KinsenSekou.B3 AS [B3(ｍ)],"
        sql &= " KinsenSekou.gaishi AS [碍子0K_1T],"
        sql &= " KinsenSekou.Shita1 AS [θ(°)],"
        sql &= " KinsenSekou.Shita2 AS [θ(’)],"
        sql &= " KinsenSekou.curve AS [カーブ],"
        sql &= " KinsenSekou.I1 AS [I1(kg)],"
        sql &= " KinsenSekou.I2 AS [I2(kg)],"
        sql &= " KinsenSekou.NoToNo AS [鉄塔～鉄塔],"
        sql &= " KinsenSekou.S AS [S(ｍ)],"
        sql &= " KinsenSekou.H AS [H(ｍ)]"
        If ctrlCode Is Nothing Then
            sql &= ", KinsenSekou.ControlCode AS [ControlCode]"
        End If

        sql &= " FROM KinsenSekou"
        If Not ctrlCode Is Nothing Then
            sql &= " WHERE ControlCode = '" & ctrlCode.Replace("'", "''") & "'"
        End If
        sql &= " ORDER BY [No]"

        If Not GetDtFromMdb(_CnKinsenName, _dtKinsen, sql, False) Then
            Return Nothing
        End If

        ' The first row's H(ｍ) cell is blanked in the cache before the copy is made, so DtKinsen
        ' shows it blank as well. The guard skips an empty result, where row 0 does not exist.
        If _dtKinsen.Rows.Count <> 0 Then
            _dtKinsen.Rows(0)("H(ｍ)") = ""
        End If
        Return _dtKinsen.Copy

    End Function

End Class
