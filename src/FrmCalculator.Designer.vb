Namespace FrmTaniCalc

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class FrmCalculator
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
            Me.lblInput = New System.Windows.Forms.Label
            Me.txtInput = New System.Windows.Forms.TextBox
            Me.lblInputUnit = New System.Windows.Forms.Label
            Me.grpDirection = New System.Windows.Forms.GroupBox
            Me.rdoKnToKgf = New System.Windows.Forms.RadioButton
            Me.rdoKgfToKn = New System.Windows.Forms.RadioButton
            Me.rdoKnm2ToKgfm2 = New System.Windows.Forms.RadioButton
            Me.rdoKgfm2ToKnm2 = New System.Windows.Forms.RadioButton
            Me.lblResult = New System.Windows.Forms.Label
            Me.txtResult = New System.Windows.Forms.TextBox
            Me.lblResultUnit = New System.Windows.Forms.Label
            Me.btnCalc = New System.Windows.Forms.Button
            Me.btnClose = New System.Windows.Forms.Button
            Me.grpDirection.SuspendLayout()
            Me.SuspendLayout()
            '
            'lblInput
            '
            Me.lblInput.AutoSize = True
            Me.lblInput.Location = New System.Drawing.Point(12, 15)
            Me.lblInput.Name = "lblInput"
            Me.lblInput.Size = New System.Drawing.Size(41, 12)
            Me.lblInput.TabIndex = 0
            Me.lblInput.Text = "入力値"
            '
            'txtInput
            '
            Me.txtInput.Location = New System.Drawing.Point(80, 12)
            Me.txtInput.Name = "txtInput"
            Me.txtInput.Size = New System.Drawing.Size(150, 19)
            Me.txtInput.TabIndex = 1
            Me.txtInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'lblInputUnit
            '
            Me.lblInputUnit.AutoSize = True
            Me.lblInputUnit.Location = New System.Drawing.Point(236, 15)
            Me.lblInputUnit.Name = "lblInputUnit"
            Me.lblInputUnit.Size = New System.Drawing.Size(17, 12)
            Me.lblInputUnit.TabIndex = 2
            Me.lblInputUnit.Text = "kN"
            '
            'grpDirection
            '
            Me.grpDirection.Controls.Add(Me.rdoKnToKgf)
            Me.grpDirection.Controls.Add(Me.rdoKgfToKn)
            Me.grpDirection.Controls.Add(Me.rdoKnm2ToKgfm2)
            Me.grpDirection.Controls.Add(Me.rdoKgfm2ToKnm2)
            Me.grpDirection.Location = New System.Drawing.Point(12, 42)
            Me.grpDirection.Name = "grpDirection"
            Me.grpDirection.Size = New System.Drawing.Size(300, 118)
            Me.grpDirection.TabIndex = 3
            Me.grpDirection.TabStop = False
            Me.grpDirection.Text = "換算方向"
            '
            'rdoKnToKgf
            '
            Me.rdoKnToKgf.AutoSize = True
            Me.rdoKnToKgf.Checked = True
            Me.rdoKnToKgf.Location = New System.Drawing.Point(16, 20)
            Me.rdoKnToKgf.Name = "rdoKnToKgf"
            Me.rdoKnToKgf.Size = New System.Drawing.Size(120, 16)
            Me.rdoKnToKgf.TabIndex = 0
            Me.rdoKnToKgf.TabStop = True
            Me.rdoKnToKgf.Text = "kN → kgf"
            Me.rdoKnToKgf.UseVisualStyleBackColor = True
            '
            'rdoKgfToKn
            '
            Me.rdoKgfToKn.AutoSize = True
            Me.rdoKgfToKn.Location = New System.Drawing.Point(16, 43)
            Me.rdoKgfToKn.Name = "rdoKgfToKn"
            Me.rdoKgfToKn.Size = New System.Drawing.Size(120, 16)
            Me.rdoKgfToKn.TabIndex = 1
            Me.rdoKgfToKn.Text = "kgf → kN"
            Me.rdoKgfToKn.UseVisualStyleBackColor = True
            '
            'rdoKnm2ToKgfm2
            '
            Me.rdoKnm2ToKgfm2.AutoSize = True
            Me.rdoKnm2ToKgfm2.Location = New System.Drawing.Point(16, 66)
            Me.rdoKnm2ToKgfm2.Name = "rdoKnm2ToKgfm2"
            Me.rdoKnm2ToKgfm2.Size = New System.Drawing.Size(160, 16)
            Me.rdoKnm2ToKgfm2.TabIndex = 2
            Me.rdoKnm2ToKgfm2.Text = "kN/㎡ → kgf/㎡"
            Me.rdoKnm2ToKgfm2.UseVisualStyleBackColor = True
            '
            'rdoKgfm2ToKnm2
            '
            Me.rdoKgfm2ToKnm2.AutoSize = True
            Me.rdoKgfm2ToKnm2.Location = New System.Drawing.Point(16, 89)
            Me.rdoKgfm2ToKnm2.Name = "rdoKgfm2ToKnm2"
            Me.rdoKgfm2ToKnm2.Size = New System.Drawing.Size(160, 16)
            Me.rdoKgfm2ToKnm2.TabIndex = 3
            Me.rdoKgfm2ToKnm2.Text = "kgf/㎡ → kN/㎡"
            Me.rdoKgfm2ToKnm2.UseVisualStyleBackColor = True
            '
            'lblResult
            '
            Me.lblResult.AutoSize = True
            Me.lblResult.Location = New System.Drawing.Point(12, 175)
            Me.lblResult.Name = "lblResult"
            Me.lblResult.Size = New System.Drawing.Size(53, 12)
            Me.lblResult.TabIndex = 4
            Me.lblResult.Text = "換算結果"
            '
            'txtResult
            '
            Me.txtResult.Location = New System.Drawing.Point(80, 172)
            Me.txtResult.Name = "txtResult"
            Me.txtResult.ReadOnly = True
            Me.txtResult.Size = New System.Drawing.Size(150, 19)
            Me.txtResult.TabIndex = 5
            Me.txtResult.TabStop = False
            Me.txtResult.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'lblResultUnit
            '
            Me.lblResultUnit.AutoSize = True
            Me.lblResultUnit.Location = New System.Drawing.Point(236, 175)
            Me.lblResultUnit.Name = "lblResultUnit"
            Me.lblResultUnit.Size = New System.Drawing.Size(23, 12)
            Me.lblResultUnit.TabIndex = 6
            Me.lblResultUnit.Text = "kgf"
            '
            'btnCalc
            '
            Me.btnCalc.Location = New System.Drawing.Point(146, 205)
            Me.btnCalc.Name = "btnCalc"
            Me.btnCalc.Size = New System.Drawing.Size(80, 25)
            Me.btnCalc.TabIndex = 7
            Me.btnCalc.Text = "計算"
            Me.btnCalc.UseVisualStyleBackColor = True
            '
            'btnClose
            '
            Me.btnClose.Location = New System.Drawing.Point(232, 205)
            Me.btnClose.Name = "btnClose"
            Me.btnClose.Size = New System.Drawing.Size(80, 25)
            Me.btnClose.TabIndex = 8
            Me.btnClose.Text = "閉じる"
            Me.btnClose.UseVisualStyleBackColor = True
            '
            'FrmCalculator
            '
            Me.AcceptButton = Me.btnCalc
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.CancelButton = Me.btnClose
            Me.ClientSize = New System.Drawing.Size(324, 242)
            Me.Controls.Add(Me.lblInput)
            Me.Controls.Add(Me.txtInput)
            Me.Controls.Add(Me.lblInputUnit)
            Me.Controls.Add(Me.grpDirection)
            Me.Controls.Add(Me.lblResult)
            Me.Controls.Add(Me.txtResult)
            Me.Controls.Add(Me.lblResultUnit)
            Me.Controls.Add(Me.btnCalc)
            Me.Controls.Add(Me.btnClose)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "FrmCalculator"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
            Me.Text = "単位変換電卓"
            Me.grpDirection.ResumeLayout(False)
            Me.grpDirection.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents lblInput As System.Windows.Forms.Label
        Friend WithEvents txtInput As System.Windows.Forms.TextBox
        Friend WithEvents lblInputUnit As System.Windows.Forms.Label
        Friend WithEvents grpDirection As System.Windows.Forms.GroupBox
        Friend WithEvents rdoKnToKgf As System.Windows.Forms.RadioButton
        Friend WithEvents rdoKgfToKn As System.Windows.Forms.RadioButton
        Friend WithEvents rdoKnm2ToKgfm2 As System.Windows.Forms.RadioButton
        Friend WithEvents rdoKgfm2ToKnm2 As System.Windows.Forms.RadioButton
        Friend WithEvents lblResult As System.Windows.Forms.Label
        Friend WithEvents txtResult As System.Windows.Forms.TextBox
        Friend WithEvents lblResultUnit As System.Windows.Forms.Label
        Friend WithEvents btnCalc As System.Windows.Forms.Button
        Friend WithEvents btnClose As System.Windows.Forms.Button
    End Class

End Namespace
