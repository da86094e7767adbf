' Stand-in for the maker's message library PLCMessage, which cannot be had here. Called
' members only.
Namespace PLCMessage

    Public Class Share

        ''' <summary>
        ''' Asks whether to end the program; Yes or No.
        ''' </summary>
        Public Shared Function MSG_ProgramExit() As DialogResult
            Return MessageBox.Show("プログラムを終了しますか？", "終了確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        End Function

        ''' <summary>
        ''' Tells the user to enter the named item first.
        ''' </summary>
        Public Shared Sub MSG_PreconditionNoInput(ByVal name As String)
            MessageBox.Show("先に" & name & "を入力してください。", "入力順序エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Sub

    End Class

End Namespace
