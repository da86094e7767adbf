' Shows a generated tension report in a viewer form and lets the user save it as a PDF. On load,
' the form sizes itself and rebuilds the viewer toolbar with an added PDF button. It then runs
' either rptTandoku or rptRenzoku, depending on which radio button is checked on FrmMain, and
' keeps the report in a field. Clicking the PDF button checks the same radio buttons again and
' exports the stored report through a save dialog. The window title comes from ServeRepName, which
' must be called before the form loads.
Imports Gslsn08.Sys
Imports Gslsn08.Win.Forms

Public Class FrmActiveReport

    Public Sub New()
        InitializeComponent()
        ' Each construction overwrites the shared reference, so IstFrmActiveReport always returns
        ' the most recently created form.
        _IstFrmActiveReport = Me
    End Sub

    Private Shared _IstFrmActiveReport As FrmActiveReport

    Public Shared ReadOnly Property IstFrmActiveReport() As FrmActiveReport
        Get
            Return _IstFrmActiveReport
        End Get
    End Property

    ''' <summary>
    ''' These fields hold the report run during Load so the PDF export can reuse its Document, and
    ''' each export disposes the report in its Finally block.
    ''' </summary>
    Private report1 As rptTandoku
    Private report2 As rptRenzoku
    ''' <summary>
    ''' This is set only through ServeRepName and read only in Load, so it stays Nothing unless
    ''' ServeRepName is called before the form is shown.
    ''' </summary>
    Private ReportName As String

#Region "各種設定"

    Private Sub FrmActiveReport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The title is taken when Load runs, so a later ServeRepName call does not change it.
        Me.Text = ReportName

        '画面初期設定
        Setting()

        'メニュー設定
        ChangeMenu()

        '単独張力出力
        If FrmMain.rdoTandoku.Checked Then
            report1 = New rptTandoku
            Try
                report1.Run()
                Me.Viewer1.Document = report1.Document
                ' Exit Sub leaves before the rptRenzoku check, so at most one report runs even if
                ' both radio buttons were checked.
                Exit Sub
            Catch ex As Exception
                MessageBoxCust.Show(ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Finally
                ' The Finally block runs on the success path and on the error path alike,
                ' including after either Exit Sub.
                report1.Dispose()
            End Try
        End If

        '連続張力出力
        If FrmMain.rdoRenzoku.Checked Then
            report2 = New rptRenzoku
            Try
                report2.Run()
                Me.Viewer1.Document = report2.Document
                Exit Sub
            Catch ex As Exception
                MessageBoxCust.Show(ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Finally
                report2.Dispose()
            End Try
        End If

    End Sub

    ' 画面の基本設定
    Private Sub Setting()
        Me.Icon = My.Resources.icon
        Call FormControl.ChangeFormSize(Me, False, 1000, 860, 50, 50)
        Me.CenterToScreen()
    End Sub

#End Region

#Region "Pdfエクスポート設定"

    Private Sub AddExportMenu()
        Dim btnPDF As New DataDynamics.ActiveReports.Toolbar.Button
        btnPDF.ImageIndex = 13
        btnPDF.ButtonStyle = DataDynamics.ActiveReports.Toolbar.ButtonStyle.TextAndIcon
        btnPDF.Caption = "PDFの保存"
        btnPDF.Id = 1000
        btnPDF.ToolTip = "PDF形式でファイルに保存を行います。"
        ' Position 3 is counted before ChangeMenu removes the default tools, and the removal
        ' indices there assume this insert has already happened.
        Viewer1.Toolbar.Tools.Insert(3, btnPDF)
    End Sub

    Private Sub Viewer1_ToolClick(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.Toolbar.ToolClickEventArgs) Handles Viewer1.ToolClick
        ' This must equal the Id given to the button in AddExportMenu, or clicks on it fall
        ' through the Select Case.
        Dim PdfId As Integer = 1000
        Try
            Select Case e.Tool.Id
                            Case PdfId
                                'Pdfファイルをエクスポートする
                                If FrmMain.rdoTandoku.Checked Then
                                    PdfExportTandoku()
                                ElseIf FrmMain.rdoRenzoku.Checked Then
                                    PdfExportRenzoku()
                                End If
            End Select
        Catch ex As Exception
            ' An error here shows the full exception text, with stack trace, rather than only the
            ' message.
            MessageBoxCust.Show(ex.ToString())
        End Try
    End Sub

    '========================================
    '× 15-1-20
    '弛度張力計算結果ファイル名を「弛度張力計算結果」だけにするため下記を変更
    '=========================================
    Private Sub PdfExportTandoku()
        '保存ダイアログを表示
        Dim sfd As New SaveFileDialog
        Dim pdfExporter As New DataDynamics.ActiveReports.Export.Pdf.PdfExport
        Dim _rpt As rptTandoku
        _rpt = report1
        Dim FileName As String = ""
        Try
            With sfd
                .AddExtension = True
                ' デフォルトの拡張子の設定
                .DefaultExt = "pdf"
                ' ファイルフィルタリング
                .Filter = "PDFファイル(*.pdf)|*.pdf"
                ' ファイル名の自動設定
                FileName = "弛度張力計算結果"
                ' The suggested name is the fixed title plus today's date as eight digits (year,
                ' month, day) in parentheses, and DefaultExt then adds ".pdf".
                .FileName = FileName & "(" & DateTime.Now.Date.ToString("yyyyMMdd") & ")"

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    'デフォルトの設定でエクスポートする
                    pdfExporter.Export(_rpt.Document, .FileName)
                Else
                    ' Cancelling leaves the method, but the Finally block still disposes the
                    ' dialog, exporter and report.
                    Exit Sub
                End If
            End With
        Catch ex As Exception
            MessageBoxCust.Show("PDFのエクスポートに失敗しました。" & vbCrLf & vbCrLf & ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            sfd.Dispose()
            _rpt.Dispose()
            pdfExporter.Dispose()
        End Try
        ' This is reached only when the export completed, because the cancel and error paths both
        ' exit inside the Try.
        MessageBoxCust.Show(sfd.FileName & vbCrLf & "に保存しました。", "PDF Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    '========================================
    '× 15-1-20
    '弛度張力計算結果ファイル名を「弛度張力計算結果」だけにするため下記を変更
    '=========================================
    Private Sub PdfExportRenzoku()
        '保存ダイアログを表示
        Dim sfd As New SaveFileDialog
        Dim pdfExporter As New DataDynamics.ActiveReports.Export.Pdf.PdfExport
        Dim _rpt As rptRenzoku
        ' As in PdfExportTandoku, this exports the report built during Load rather than running it
        ' again.
        _rpt = report2
        Dim FileName As String = ""
        Try
            With sfd
                .AddExtension = True
                ' デフォルトの拡張子の設定
                .DefaultExt = "pdf"
                ' ファイルフィルタリング
                .Filter = "PDFファイル(*.pdf)|*.pdf"
                ' ファイル名の自動設定
                FileName = "弛度張力計算結果"
                .FileName = FileName & "(" & DateTime.Now.Date.ToString("yyyyMMdd") & ")"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    'デフォルトの設定でエクスポートする
                    pdfExporter.Export(_rpt.Document, .FileName)
                Else
                    Exit Sub
                End If
            End With
        Catch ex As Exception
            MessageBoxCust.Show("PDFのエクスポートに失敗しました。" & vbCrLf & vbCrLf & ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            sfd.Dispose()
            _rpt.Dispose()
            pdfExporter.Dispose()
        End Try
        MessageBoxCust.Show(sfd.FileName & vbCrLf & "に保存しました。", "PDF Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "プレビューメニュー削除"

    Private Sub ChangeMenu()
        AddExportMenu()
        'Viewerにデフォルトで追加されるメニューを削除する
        '順番注意
        Viewer1.Toolbar.Tools.RemoveAt(24)
        Viewer1.Toolbar.Tools.RemoveAt(23)
        Viewer1.Toolbar.Tools.RemoveAt(22)
        Viewer1.Toolbar.Tools.RemoveAt(21)
        Viewer1.Toolbar.Tools.RemoveAt(6)
        Viewer1.Toolbar.Tools.RemoveAt(5)
        Viewer1.Toolbar.Tools.RemoveAt(1)
        Viewer1.Toolbar.Tools.RemoveAt(0)

        '日本語に変更
        Viewer1.Toolbar.Tools.Item(0).Caption = "印刷"
        Viewer1.Toolbar.Tools.Item(0).ToolTip = "印刷"
        Viewer1.Toolbar.Tools.Item(3).ToolTip = "検索"

        Viewer1.Toolbar.Tools.Item(5).ToolTip = "単一ページ"
        Viewer1.Toolbar.Tools.Item(6).ToolTip = "複数ページ"
        Viewer1.Toolbar.Tools.Item(7).ToolTip = "連続ページ"

        Viewer1.Toolbar.Tools.Item(9).ToolTip = "縮小"
        Viewer1.Toolbar.Tools.Item(10).ToolTip = "拡大"
        Viewer1.Toolbar.Tools.Item(11).ToolTip = "ズーム"
        Viewer1.Toolbar.Tools.Item(13).ToolTip = "前ページ"
        Viewer1.Toolbar.Tools.Item(14).ToolTip = "次ページ"
        Viewer1.Toolbar.Tools.Item(15).ToolTip = "現在のページ番号"
    End Sub

#End Region

    Public Sub ServeRepName(ByVal rptname As String)
        ' Only stores the name, which Load then uses as the window title.
        ReportName = rptname
    End Sub

End Class
