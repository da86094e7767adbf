' Restricts a text box to real or integer numbers, optionally excluding negatives, according to
' InputValueRegulation. OnKeyPress cancels keys that cannot belong to the chosen kind of number,
' but it judges each character alone. OnTextChanged then checks the whole text and, when it is
' invalid, shows an error box and clears it. While ImeMode is Disable, WndProc also drops a paste
' whose clipboard text holds characters outside ASCII letters, digits, listed symbols and
' whitespace, and any text it lets through still meets OnTextChanged.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Gslsn08.Win.Forms

Public Class TextBox_Cust

    ''' <summary>
    ''' Members take the implicit values 0 to 4 in declaration order, which the numbering in the
    ''' property remarks follows.
    ''' </summary>
    Public Enum Inputregulation_Type
        None
        RealNumber          '実数
        RealNumberPlus      '正の実数
        IntNumber           '整数
        IntNumberPlus       '正の整数
    End Enum

    ''' <summary>
    ''' A new box applies no filtering until the property is set.
    ''' </summary>
    Private _InputValueRegulation As Inputregulation_Type = Inputregulation_Type.None
    ''' <summary>
    ''' 入力規制プロパティ。
    ''' </summary>
    ''' <remarks>
    ''' 0：初期設定値。（デフォルト）
    ''' 1：実数のみ
    ''' 2：正の実数のみ
    ''' 3：整数のみ
    ''' 4：正の整数のみ
    ''' </remarks>
    <Category("動作2"), _
     Description("入力値の規制を行います。" & vbCrLf & _
                 "None：無効" & vbCrLf & _
                 "RealNumber：実数のみ" & vbCrLf & _
                 "RealNumberPlus：正の実数のみ" & vbCrLf & _
                 "IntNumber：整数のみ" & vbCrLf & _
                 "IntNumberPlus：正の整数のみ")> _
    Public Property InputValueRegulation() As Inputregulation_Type
        Get 'プロパティの値を取得する.
            Return Me._InputValueRegulation
        End Get
        Set(ByVal Value As Inputregulation_Type) 'プロパティの値を設定する.
            Me._InputValueRegulation = Value
        End Set
    End Property
    ''' <summary>
    ''' The designer's serialization finds this by name and writes the property to generated code
    ''' only when it is not None; ResetInputValueRegulation backs the Properties window's Reset
    ''' command.
    ''' </summary>
    Private Function ShouldSerializeInputValueRegulation() As Boolean
        Return Not (InputValueRegulation.Equals(Inputregulation_Type.None))
    End Function
    Private Sub ResetInputValueRegulation()
        Me._InputValueRegulation = Inputregulation_Type.None
    End Sub

    ''' <summary>
    ''' A lone "-" is let through so that a negative number can be typed key by key. Any other text
    ''' must parse with Double.Parse under the current culture, and the parsed value is discarded.
    ''' Example: "-3.5" passes, while "3.5-" throws and is cleared.
    ''' </summary>
    Private Sub RealNum()
        Dim isValid As Boolean = True

        Try
            If Me.Text <> "-" Then
                Dim tmp As Double = Double.Parse(Me.Text)
            End If
        Catch
            isValid = False
        End Try

        If isValid = False Then
            MessageBoxCust.Show("入力形式が間違っています。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Clearing raises TextChanged again, but OnTextChanged skips empty text, so this does
            ' not recurse.
            Me.Text = ""
            Exit Sub
        End If
    End Sub
    Private Sub RealNum_test()
        Dim isValid As Boolean = True

        If Me.Text <> "-" Then
            Dim tmp As Double
            If Double.TryParse(Me.Text, tmp) = False Then
                isValid = False
            End If
        End If

        If isValid = False Then
            MessageBoxCust.Show("入力形式が間違っています。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Text = ""
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Any "-" at all throws into the same catch as a parse failure, so unlike RealNum even a lone
    ''' "-" is cleared. Example: "12.5" passes, while "-1" and "1.2.3" are cleared.
    ''' </summary>
    Private Sub RealNumPlus()
        Dim isValid As Boolean = True

        Try
            If Me.Text.IndexOf("-") >= 0 Then Throw New Exception("正の実数以外が入力されています。")

            Dim tmp As Double = Double.Parse(Me.Text)
        Catch
            isValid = False
        End Try

        If isValid = False Then
            MessageBoxCust.Show("入力形式が間違っています。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Text = ""
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' A non-digit other than "-" clears the text. For a "-", the text is cleared when the last "-"
    ''' sits past index 0, so a single leading minus is allowed. Example: "-12" gives LastIndexOf 0
    ''' and passes, while "1-2" gives 1 and is cleared. Char.IsDigit also accepts non-ASCII decimal
    ''' digits.
    ''' </summary>
    Private Sub IntNum()
        '文字列を文字配列に変換
        Dim strKeyToCharArray As Char() = Me.Text.ToCharArray()

        For Each c As Char In strKeyToCharArray
            If Not Char.IsDigit(c) Then
                If c <> "-" Then
                    MessageBoxCust.Show("入力形式が間違っています。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Text = ""
                    Exit Sub
                Else
                    If Me.Text.LastIndexOf("-") > 0 Then
                        MessageBoxCust.Show("入力形式が間違っています。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Me.Text = ""
                        Exit Sub
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Every character must satisfy Char.IsDigit, so a "-" or "." clears the text.
    ''' </summary>
    Private Sub IntNumPlus()
        '文字列を文字配列に変換
        Dim strKeyToCharArray As Char() = Me.Text.ToCharArray()

        For Each c As Char In strKeyToCharArray
            If Not Char.IsDigit(c) Then
                MessageBoxCust.Show("入力形式が間違っています。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Text = ""
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Empty text is never checked, so the box can be erased. The base call comes after any
    ''' clearing, so TextChanged subscribers see the cleared text rather than the rejected one.
    ''' </summary>
    Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
        If Me.Text <> "" Then
            If InputValueRegulation = Inputregulation_Type.RealNumber Then
                RealNum()
            ElseIf InputValueRegulation = Inputregulation_Type.RealNumberPlus Then
                RealNumPlus()
            ElseIf InputValueRegulation = Inputregulation_Type.IntNumber Then
                IntNum()
            ElseIf InputValueRegulation = Inputregulation_Type.IntNumberPlus Then
                IntNumPlus()
            End If
        End If
        MyBase.OnTextChanged(e)
    End Sub

    ''' <summary>
    ''' Chr(48) to Chr(57) are "0" to "9", and Chr(Keys.Back) is backspace. Dbl admits "." and "-"
    ''' anywhere and any number of times, leaving their placement to RealNum: typing "1", ".", "."
    ''' yields "1..", which is cleared there. DblPlus, Int and IntPlus differ only in which of "."
    ''' and "-" they admit.
    ''' </summary>
    Private Sub Dbl(ByVal e As KeyPressEventArgs)
        If (e.KeyChar < Chr(48) OrElse e.KeyChar > Chr(57)) _
                AndAlso e.KeyChar <> Chr(Keys.Back) _
                AndAlso e.KeyChar <> "."c _
                AndAlso e.KeyChar <> "-"c Then
            '押されたキーが 0～9でない場合は、イベントをキャンセルする
            e.Handled = True
        End If
    End Sub
    Private Sub DblPlus(ByVal e As KeyPressEventArgs)
        If (e.KeyChar < Chr(48) OrElse e.KeyChar > Chr(57)) _
                AndAlso e.KeyChar <> Chr(Keys.Back) _
                AndAlso e.KeyChar <> "."c Then
            '押されたキーが 0～9でない場合は、イベントをキャンセルする
            e.Handled = True
        End If
    End Sub

    Private Sub Int(ByVal e As KeyPressEventArgs)
        If (e.KeyChar < Chr(48) OrElse e.KeyChar > Chr(57)) _
                AndAlso e.KeyChar <> Chr(Keys.Back) _
                AndAlso e.KeyChar <> "-"c Then
            '何も入力されていないか、入力されたものが整数でない時は無効にする。
            '押されたキーが 0～9でない場合は、イベントをキャンセルする
            e.Handled = True
        End If
    End Sub
    Private Sub IntPlus(ByVal e As KeyPressEventArgs)
        If (e.KeyChar < Chr(48) OrElse e.KeyChar > Chr(57)) _
                AndAlso e.KeyChar <> Chr(Keys.Back) Then
            '何も入力されていないか、入力されたものが整数でない時は無効にする。
            '押されたキーが 0～9でない場合は、イベントをキャンセルする
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' With None, no key is filtered, nor is a Ctrl key (copy, paste, cut, undo). The base call
    ''' comes last, so KeyPress subscribers see Handled already set.
    ''' </summary>
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Ctrl with a letter arrives as a control character. Backspace is one too, but without
        ' Ctrl held it falls through to the filters, each of which admits it.
        If Char.IsControl(e.KeyChar) AndAlso (Control.ModifierKeys And Keys.Control) = Keys.Control Then
            ' Ctrl+C, Ctrl+V, Ctrl+X and Ctrl+Z reach the edit control as they are.
        ElseIf InputValueRegulation = Inputregulation_Type.RealNumber Then
            Dbl(e)
        ElseIf InputValueRegulation = Inputregulation_Type.RealNumberPlus Then
            DblPlus(e)
        ElseIf InputValueRegulation = Inputregulation_Type.IntNumber Then
            Int(e)
        ElseIf InputValueRegulation = Inputregulation_Type.IntNumberPlus Then
            IntPlus(e)
        End If
        MyBase.OnKeyPress(e)
    End Sub

    ''' <summary>
    ''' 全角数字を半角数字に変換する。
    ''' </summary>
    ''' <param name="str">入力文字列</param>
    ''' <returns>変更された文字列。</returns>
    ''' <remarks></remarks>
    Public Shared Function NumHalfConvert(ByVal str As String) As String
        ' Each full-width digit is replaced by its ASCII digit and all other characters are kept,
        ' e.g. "Ａ１２" becomes "Ａ12". A Nothing argument throws on the first Replace.
        Return str.Replace("０", "0").Replace("１", "1").Replace("２", "2").Replace("３", "3").Replace("４", "4").Replace("４", "4").Replace("５", "5").Replace("６", "6").Replace("７", "7").Replace("８", "8").Replace("９", "9")

    End Function
    ''' <summary>
    ''' Windows message asking an edit control to paste the clipboard text.
    ''' </summary>
    Private Const WM_PASTE As Integer = &H302
    ''' <summary>
    ''' The debugger steps over this override, which runs for every window message.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Pastes are screened only when ImeMode is Disable and the clipboard holds text; in other
        ' IME modes the paste passes through unchecked, and with no text the base pastes nothing.
        If m.Msg = WM_PASTE AndAlso Me.ImeMode = ImeMode.Disable AndAlso Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            ' 貼り付け操作(WM_PASTEメッセージがあった時) でかつ IMEがオフの場合
            ' - クリップボードのデータをString型で取得。
            ' - 最大長オーバーしていたら取り出し調整、足りなければ全て取得。
            Dim s As String
            ' Only the first MaxLength characters are screened: with MaxLength 5 and clipboard
            ' "abc12あ", the loop sees only "abc12" and the paste goes ahead.
            If Clipboard.GetDataObject().GetData( _
                    DataFormats.Text).ToString.Length > Me.MaxLength Then
                s = Clipboard.GetDataObject().GetData( _
                    DataFormats.Text).ToString.Substring(0, Me.MaxLength)
            Else
                s = Clipboard.GetDataObject().GetData( _
                    DataFormats.Text).ToString
            End If
            '半角数字ASCII以外、つまり、日本語や全角数字ならキャンセル
            For I As Integer = 0 To s.Length - 1
                Dim sChr As Char = s.Chars(I)
                '数字、英字以外で、「_」や「-」など英数字に挟まれた記号は許容
                If (sChr < "0"c OrElse "9"c < sChr) AndAlso _
                    (sChr < "a"c OrElse "z"c < sChr) AndAlso _
                    (sChr < "A"c OrElse "Z"c < sChr) AndAlso _
                    sChr <> "_"c AndAlso sChr <> "-"c AndAlso _
                    sChr <> "="c AndAlso sChr <> "!"c AndAlso _
                    sChr <> """"c AndAlso sChr <> "#"c AndAlso _
                    sChr <> "$"c AndAlso sChr <> "%"c AndAlso _
                    sChr <> "&"c AndAlso sChr <> "'"c AndAlso _
                    sChr <> "("c AndAlso sChr <> ")"c AndAlso _
                    sChr <> "^"c AndAlso sChr <> "\"c AndAlso _
                    sChr <> "["c AndAlso sChr <> "]"c AndAlso _
                    sChr <> "{"c AndAlso sChr <> "}"c AndAlso _
                    sChr <> ":"c AndAlso sChr <> ";"c AndAlso _
                    sChr <> "+"c AndAlso sChr <> "*"c AndAlso _
                    sChr <> ","c AndAlso sChr <> "."c AndAlso _
                    sChr <> "<"c AndAlso sChr <> ">"c AndAlso _
                    sChr <> "/"c AndAlso sChr <> "?"c AndAlso _
                    sChr <> "|"c AndAlso Not Char.IsWhiteSpace(sChr) Then
                    ' Leaving before MyBase.WndProc drops the paste message, so nothing is pasted
                    ' and no error box appears. Text that passes is still checked against
                    ' InputValueRegulation by OnTextChanged.
                    Exit Sub
                End If
            Next
        End If
        '普通に貼り付け(尚、半角空白は予めコントロール自体で対処する必要がある)
        MyBase.WndProc(m)
    End Sub
    ''' <summary>
    ''' e.Modifiers must equal Control exactly, so Ctrl+Shift+A does not select all. Every key still
    ''' reaches the base handler.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        'Ctrl+Aで選択をオールにする。
        If (e.KeyCode = Keys.A AndAlso e.Modifiers = Keys.Control) Then
            Me.SelectAll()
        End If
        MyBase.OnKeyDown(e)
    End Sub

End Class
