Namespace DMPowerLine

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class FrmPowerLineDataMainte
        Inherits System.Windows.Forms.Form

        'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Try
                If disposing AndAlso components IsNot Nothing Then
                    components.Dispose()
                End If
            Finally
                MyBase.Dispose(disposing)
            End Try
        End Sub

        'Windows フォーム デザイナで必要です。
        Private components As System.ComponentModel.IContainer

        'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
        'Windows フォーム デザイナを使用して変更できます。  
        'コード エディタを使って変更しないでください。
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.lblTitle = New System.Windows.Forms.Label
            Me.dgvPowerLine = New System.Windows.Forms.DataGridView
            Me.btnRowAdd = New System.Windows.Forms.Button
            Me.btnRowDelete = New System.Windows.Forms.Button
            Me.btnSave = New System.Windows.Forms.Button
            Me.btnClose = New System.Windows.Forms.Button
            CType(Me.dgvPowerLine, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'lblTitle
            '
            Me.lblTitle.AutoSize = True
            Me.lblTitle.Location = New System.Drawing.Point(12, 12)
            Me.lblTitle.Name = "lblTitle"
            Me.lblTitle.Size = New System.Drawing.Size(300, 12)
            Me.lblTitle.TabIndex = 0
            Me.lblTitle.Text = "電力線データ（行追加・行削除のボタンとセルの編集で変更し、保存で書き込みます）"
            '
            'dgvPowerLine
            '
            Me.dgvPowerLine.AllowUserToAddRows = False
            Me.dgvPowerLine.AllowUserToDeleteRows = True
            Me.dgvPowerLine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.dgvPowerLine.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
            Me.dgvPowerLine.Location = New System.Drawing.Point(12, 32)
            Me.dgvPowerLine.MultiSelect = False
            Me.dgvPowerLine.Name = "dgvPowerLine"
            Me.dgvPowerLine.RowTemplate.Height = 21
            Me.dgvPowerLine.Size = New System.Drawing.Size(936, 404)
            Me.dgvPowerLine.TabIndex = 1
            '
            'btnRowAdd
            '
            Me.btnRowAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.btnRowAdd.Location = New System.Drawing.Point(12, 448)
            Me.btnRowAdd.Name = "btnRowAdd"
            Me.btnRowAdd.Size = New System.Drawing.Size(93, 30)
            Me.btnRowAdd.TabIndex = 4
            Me.btnRowAdd.Text = "行追加"
            Me.btnRowAdd.UseVisualStyleBackColor = True
            '
            'btnRowDelete
            '
            Me.btnRowDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.btnRowDelete.Location = New System.Drawing.Point(115, 448)
            Me.btnRowDelete.Name = "btnRowDelete"
            Me.btnRowDelete.Size = New System.Drawing.Size(93, 30)
            Me.btnRowDelete.TabIndex = 5
            Me.btnRowDelete.Text = "行削除"
            Me.btnRowDelete.UseVisualStyleBackColor = True
            '
            'btnSave
            '
            Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnSave.Location = New System.Drawing.Point(752, 448)
            Me.btnSave.Name = "btnSave"
            Me.btnSave.Size = New System.Drawing.Size(93, 30)
            Me.btnSave.TabIndex = 2
            Me.btnSave.Text = "保存"
            Me.btnSave.UseVisualStyleBackColor = True
            '
            'btnClose
            '
            Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.No
            Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnClose.Location = New System.Drawing.Point(855, 448)
            Me.btnClose.Name = "btnClose"
            Me.btnClose.Size = New System.Drawing.Size(93, 30)
            Me.btnClose.TabIndex = 3
            Me.btnClose.Text = "閉じる"
            Me.btnClose.UseVisualStyleBackColor = True
            '
            'FrmPowerLineDataMainte
            '
            ' Mono では ＭＳ ゴシック が幅の広いフォントに置き換わり、Font で拡大すると画面に収まらないため拡大しない。
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
            Me.ClientSize = New System.Drawing.Size(960, 490)
            Me.Controls.Add(Me.lblTitle)
            Me.Controls.Add(Me.dgvPowerLine)
            Me.Controls.Add(Me.btnRowAdd)
            Me.Controls.Add(Me.btnRowDelete)
            Me.Controls.Add(Me.btnSave)
            Me.Controls.Add(Me.btnClose)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "FrmPowerLineDataMainte"
            Me.ShowInTaskbar = False
            ' Mono は所有者を渡さない ShowDialog では CenterParent でも中央に置かないため、画面の中央に出す。
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "電力線データメンテナンス"
            CType(Me.dgvPowerLine, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents lblTitle As System.Windows.Forms.Label
        Friend WithEvents dgvPowerLine As System.Windows.Forms.DataGridView
        Friend WithEvents btnRowAdd As System.Windows.Forms.Button
        Friend WithEvents btnRowDelete As System.Windows.Forms.Button
        Friend WithEvents btnSave As System.Windows.Forms.Button
        Friend WithEvents btnClose As System.Windows.Forms.Button
    End Class

End Namespace
