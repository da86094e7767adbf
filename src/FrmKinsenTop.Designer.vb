Namespace DMKinsenSekou

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class FrmKinsenTop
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
            Me.lblLine = New System.Windows.Forms.Label
            Me.dgvLine = New System.Windows.Forms.DataGridView
            Me.lblLineName = New System.Windows.Forms.Label
            Me.txtLineName = New System.Windows.Forms.TextBox
            Me.btnLineAdd = New System.Windows.Forms.Button
            Me.btnLineDelete = New System.Windows.Forms.Button
            Me.lblTower = New System.Windows.Forms.Label
            Me.dgvTower = New System.Windows.Forms.DataGridView
            Me.btnTowerAdd = New System.Windows.Forms.Button
            Me.btnTowerInsert = New System.Windows.Forms.Button
            Me.btnTowerDelete = New System.Windows.Forms.Button
            Me.btnSave = New System.Windows.Forms.Button
            Me.btnClose = New System.Windows.Forms.Button
            CType(Me.dgvLine, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.dgvTower, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'lblLine
            '
            Me.lblLine.AutoSize = True
            Me.lblLine.Location = New System.Drawing.Point(12, 12)
            Me.lblLine.Name = "lblLine"
            Me.lblLine.Size = New System.Drawing.Size(220, 12)
            Me.lblLine.TabIndex = 0
            Me.lblLine.Text = "線路一覧（線路名は表で変更できます）"
            '
            'dgvLine
            '
            Me.dgvLine.AllowUserToAddRows = False
            Me.dgvLine.AllowUserToDeleteRows = False
            Me.dgvLine.AllowUserToResizeRows = False
            Me.dgvLine.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
            Me.dgvLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.dgvLine.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
            Me.dgvLine.Location = New System.Drawing.Point(12, 32)
            Me.dgvLine.MultiSelect = False
            Me.dgvLine.Name = "dgvLine"
            Me.dgvLine.RowHeadersWidth = 24
            Me.dgvLine.RowTemplate.Height = 21
            Me.dgvLine.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.dgvLine.Size = New System.Drawing.Size(280, 380)
            Me.dgvLine.TabIndex = 1
            '
            'lblLineName
            '
            Me.lblLineName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.lblLineName.AutoSize = True
            Me.lblLineName.Location = New System.Drawing.Point(12, 424)
            Me.lblLineName.Name = "lblLineName"
            Me.lblLineName.Size = New System.Drawing.Size(95, 12)
            Me.lblLineName.TabIndex = 2
            Me.lblLineName.Text = "追加する線路名"
            '
            'txtLineName
            '
            Me.txtLineName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.txtLineName.Location = New System.Drawing.Point(12, 440)
            Me.txtLineName.Name = "txtLineName"
            Me.txtLineName.Size = New System.Drawing.Size(280, 19)
            Me.txtLineName.TabIndex = 3
            '
            'btnLineAdd
            '
            Me.btnLineAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.btnLineAdd.Location = New System.Drawing.Point(12, 468)
            Me.btnLineAdd.Name = "btnLineAdd"
            Me.btnLineAdd.Size = New System.Drawing.Size(135, 30)
            Me.btnLineAdd.TabIndex = 4
            Me.btnLineAdd.Text = "線路追加"
            Me.btnLineAdd.UseVisualStyleBackColor = True
            '
            'btnLineDelete
            '
            Me.btnLineDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.btnLineDelete.Location = New System.Drawing.Point(157, 468)
            Me.btnLineDelete.Name = "btnLineDelete"
            Me.btnLineDelete.Size = New System.Drawing.Size(135, 30)
            Me.btnLineDelete.TabIndex = 5
            Me.btnLineDelete.Text = "選択線路の削除"
            Me.btnLineDelete.UseVisualStyleBackColor = True
            '
            'lblTower
            '
            Me.lblTower.AutoSize = True
            Me.lblTower.Location = New System.Drawing.Point(304, 12)
            Me.lblTower.Name = "lblTower"
            Me.lblTower.Size = New System.Drawing.Size(300, 12)
            Me.lblTower.TabIndex = 6
            Me.lblTower.Text = "鉄塔データ（上から鉄塔順）"
            '
            'dgvTower
            '
            Me.dgvTower.AllowUserToAddRows = False
            Me.dgvTower.AllowUserToDeleteRows = True
            Me.dgvTower.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
            Me.dgvTower.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.dgvTower.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
            Me.dgvTower.Location = New System.Drawing.Point(304, 32)
            Me.dgvTower.MultiSelect = False
            Me.dgvTower.Name = "dgvTower"
            Me.dgvTower.RowTemplate.Height = 21
            Me.dgvTower.Size = New System.Drawing.Size(744, 427)
            Me.dgvTower.TabIndex = 7
            '
            'btnTowerAdd
            '
            Me.btnTowerAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.btnTowerAdd.Location = New System.Drawing.Point(304, 468)
            Me.btnTowerAdd.Name = "btnTowerAdd"
            Me.btnTowerAdd.Size = New System.Drawing.Size(93, 30)
            Me.btnTowerAdd.TabIndex = 10
            Me.btnTowerAdd.Text = "行追加"
            Me.btnTowerAdd.UseVisualStyleBackColor = True
            '
            'btnTowerInsert
            '
            Me.btnTowerInsert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.btnTowerInsert.Location = New System.Drawing.Point(403, 468)
            Me.btnTowerInsert.Name = "btnTowerInsert"
            Me.btnTowerInsert.Size = New System.Drawing.Size(93, 30)
            Me.btnTowerInsert.TabIndex = 11
            Me.btnTowerInsert.Text = "行挿入"
            Me.btnTowerInsert.UseVisualStyleBackColor = True
            '
            'btnTowerDelete
            '
            Me.btnTowerDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.btnTowerDelete.Location = New System.Drawing.Point(502, 468)
            Me.btnTowerDelete.Name = "btnTowerDelete"
            Me.btnTowerDelete.Size = New System.Drawing.Size(93, 30)
            Me.btnTowerDelete.TabIndex = 12
            Me.btnTowerDelete.Text = "行削除"
            Me.btnTowerDelete.UseVisualStyleBackColor = True
            '
            'btnSave
            '
            Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnSave.Location = New System.Drawing.Point(852, 468)
            Me.btnSave.Name = "btnSave"
            Me.btnSave.Size = New System.Drawing.Size(93, 30)
            Me.btnSave.TabIndex = 8
            Me.btnSave.Text = "保存"
            Me.btnSave.UseVisualStyleBackColor = True
            '
            'btnClose
            '
            Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.No
            Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnClose.Location = New System.Drawing.Point(955, 468)
            Me.btnClose.Name = "btnClose"
            Me.btnClose.Size = New System.Drawing.Size(93, 30)
            Me.btnClose.TabIndex = 9
            Me.btnClose.Text = "閉じる"
            Me.btnClose.UseVisualStyleBackColor = True
            '
            'FrmKinsenTop
            '
            ' Mono では ＭＳ ゴシック が幅の広いフォントに置き換わり、Font で拡大すると画面に収まらないため拡大しない。
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
            Me.ClientSize = New System.Drawing.Size(1060, 510)
            Me.Controls.Add(Me.lblLine)
            Me.Controls.Add(Me.dgvLine)
            Me.Controls.Add(Me.lblLineName)
            Me.Controls.Add(Me.txtLineName)
            Me.Controls.Add(Me.btnLineAdd)
            Me.Controls.Add(Me.btnLineDelete)
            Me.Controls.Add(Me.lblTower)
            Me.Controls.Add(Me.dgvTower)
            Me.Controls.Add(Me.btnTowerAdd)
            Me.Controls.Add(Me.btnTowerInsert)
            Me.Controls.Add(Me.btnTowerDelete)
            Me.Controls.Add(Me.btnSave)
            Me.Controls.Add(Me.btnClose)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "FrmKinsenTop"
            Me.ShowInTaskbar = False
            ' Mono は所有者を渡さない ShowDialog では CenterParent でも中央に置かないため、画面の中央に出す。
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "緊線施工データメンテナンス"
            CType(Me.dgvLine, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dgvTower, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents lblLine As System.Windows.Forms.Label
        Friend WithEvents dgvLine As System.Windows.Forms.DataGridView
        Friend WithEvents lblLineName As System.Windows.Forms.Label
        Friend WithEvents txtLineName As System.Windows.Forms.TextBox
        Friend WithEvents btnLineAdd As System.Windows.Forms.Button
        Friend WithEvents btnLineDelete As System.Windows.Forms.Button
        Friend WithEvents lblTower As System.Windows.Forms.Label
        Friend WithEvents dgvTower As System.Windows.Forms.DataGridView
        Friend WithEvents btnTowerAdd As System.Windows.Forms.Button
        Friend WithEvents btnTowerInsert As System.Windows.Forms.Button
        Friend WithEvents btnTowerDelete As System.Windows.Forms.Button
        Friend WithEvents btnSave As System.Windows.Forms.Button
        Friend WithEvents btnClose As System.Windows.Forms.Button
    End Class

End Namespace
