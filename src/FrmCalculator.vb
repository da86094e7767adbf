Imports System.Globalization
Imports Gslsn08.Win.Forms

Namespace FrmTaniCalc

    ''' <summary>
    ''' 単位変換電卓。力 kN ⇔ kgf、風圧 kN/㎡ ⇔ kgf/㎡ を換算する。
    ''' 1 kgf = 9.80665 N なので 1 kN = 1000 / 9.80665 kgf (約 101.9716 kgf)。
    ''' 結果は小数点以下 4 桁 (書式 "0.0000") で表示する。
    ''' </summary>
    Public Class FrmCalculator

        ''' <summary>1 kgf あたりの N (標準重力加速度)</summary>
        Private Const GRAVITY As Decimal = 9.80665D

        ''' <summary>
        ''' The owner whose position and size Setting uses to centre this window. It must not be
        ''' Nothing, because Setting reads its Location, Width and Height during Load.
        ''' </summary>
        Private _istFrmOwner As Form

        Public Sub New(ByVal owner As Form)

            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' InitializeComponent() 呼び出しの後で初期化を追加します。
            _istFrmOwner = owner
            ' Runs after InitializeComponent, so the unit labels match whichever direction radio
            ' the designer leaves checked before the form is first shown.
            SetUnitLabels()
        End Sub

        Private Sub FrmCalculator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
            Setting()
        End Sub

        Private Sub Setting()
            ' 親フォームの中央に表示する
            Me.StartPosition = Windows.Forms.FormStartPosition.Manual
            ' Integer division centres this window over the owner. For example, an owner at (100,
            ' 50) sized 800 x 600 with a 300 x 200 calculator gives (100 + 250, 50 + 200) = (350,
            ' 250).
            Me.Location = New Point(_istFrmOwner.Location.X + (_istFrmOwner.Width - Me.Width) \ 2, _
                                    _istFrmOwner.Location.Y + (_istFrmOwner.Height - Me.Height) \ 2)
        End Sub

        ''' <summary>
        ''' 計算ボタンクリック時のイベント処理
        ''' </summary>
        Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
            Dim value As Decimal
            Dim result As Decimal

            Me.txtResult.Text = String.Empty

            ' NumberStyles.Number accepts a sign, a decimal point and group separators of the
            ' current culture, but no exponent, so text such as "1e3" is rejected here.
            If Not Decimal.TryParse(Me.txtInput.Text.Trim(), NumberStyles.Number, CultureInfo.CurrentCulture, value) Then
                MessageBoxCust.Show("入力値には数値を入力してください。", _
                                    "入力エラー", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Exclamation)
                Me.txtInput.Focus()
                Return
            End If

            ' Force and wind pressure share one factor because each pair differs only by kN versus
            ' kgf. The Else branch also covers the case where neither of these two radios is
            ' checked.
            If Me.rdoKnToKgf.Checked OrElse Me.rdoKnm2ToKgfm2.Checked Then
                ' kN → kgf、kN/㎡ → kgf/㎡
                result = value * 1000D / GRAVITY
            Else
                ' kgf → kN、kgf/㎡ → kN/㎡
                result = value * GRAVITY / 1000D
            End If

            ' Example: 1 kN gives 1000 / 9.80665 = 101.97162..., shown as 101.9716. 100 kgf gives
            ' 0.980665, which rounds half away from zero to 0.9807.
            Me.txtResult.Text = Math.Round(result, 4, MidpointRounding.AwayFromZero).ToString("0.0000", CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' 閉じるボタンクリック時のイベント処理
        ''' </summary>
        Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
            Me.Close()
        End Sub

        ''' <summary>
        ''' 換算方向の変更時は単位表示を切り替え、前回の結果を消す
        ''' </summary>
        Private Sub rdoDirection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles rdoKnToKgf.CheckedChanged, rdoKgfToKn.CheckedChanged, rdoKnm2ToKgfm2.CheckedChanged, rdoKgfm2ToKnm2.CheckedChanged
            ' CheckedChanged fires on the radio being cleared as well as the one being set, so
            ' this runs twice per switch, and the second run sees the final state.
            SetUnitLabels()
            Me.txtResult.Text = String.Empty
        End Sub

        ''' <summary>
        ''' 入力値の変更時は前回の結果を消す
        ''' </summary>
        Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
            Me.txtResult.Text = String.Empty
        End Sub

        Private Sub SetUnitLabels()
            If Me.rdoKnToKgf.Checked Then
                Me.lblInputUnit.Text = "kN"
                Me.lblResultUnit.Text = "kgf"
            ElseIf Me.rdoKgfToKn.Checked Then
                Me.lblInputUnit.Text = "kgf"
                Me.lblResultUnit.Text = "kN"
            ElseIf Me.rdoKnm2ToKgfm2.Checked Then
                Me.lblInputUnit.Text = "kN/㎡"
                Me.lblResultUnit.Text = "kgf/㎡"
            Else
                Me.lblInputUnit.Text = "kgf/㎡"
                Me.lblResultUnit.Text = "kN/㎡"
            End If
        End Sub

    End Class

End Namespace
