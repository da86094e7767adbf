' Stand-in for the maker's library Gslsn08.Sys (range check, rounding, sign and binary file
' helpers), which cannot be had here. Called members only.
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Namespace Gslsn08.Sys

    Public Class Check

        ''' <summary>
        ''' Checks that ctrl holds a number from min to max. An empty box passes with no message.
        ''' Otherwise the user is told the item (ctrl.Tag) and the range, the box is cleared, the
        ''' focus goes back to it and False is returned.
        ''' </summary>
        Public Shared Function CheckValueScope(ByVal ctrl As Control, ByVal min As String, ByVal max As String, ByVal b1 As Boolean, ByVal b2 As Boolean) As Boolean
            Dim value As Decimal
            If ctrl.Text = "" Then
                Return True
            End If
            If Decimal.TryParse(ctrl.Text, value) AndAlso value >= CDec(min) AndAlso value <= CDec(max) Then
                Return True
            End If
            MessageBox.Show("【" & Convert.ToString(ctrl.Tag) & "】は" & min & "～" & max & "の範囲で入力してください。", _
                            "入力範囲エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ctrl.Text = ""
            ctrl.Focus()
            Return False
        End Function

    End Class

    Public Class MathSn

        ''' <summary>
        ''' Truncates value toward zero to the given number of decimals: 12.349 and 2 give 12.34,
        ''' -1.5 and 0 give -1. The two last arguments name a message that no caller asks for.
        ''' </summary>
        Public Shared Function MyRoundDown(ByVal value As Decimal, ByVal digits As Integer, ByVal showMessage As Boolean, ByVal itemName As String) As Decimal
            Dim scale As Decimal = CDec(10 ^ digits)
            Return Decimal.Truncate(value * scale) / scale
        End Function

        ''' <summary>
        ''' Puts "+" before a positive number: "12.5" gives "+12.5"; zero, negatives and text stay.
        ''' </summary>
        Public Shared Function StringSignPlus(ByVal s As String) As String
            Dim value As Decimal
            If Decimal.TryParse(s, value) AndAlso value > 0 Then
                Return "+" & s
            End If
            Return s
        End Function

    End Class

    Public Class FIOsn

        ''' <summary>
        ''' Writes obj to path with BinaryFormatter; False when it cannot be written.
        ''' </summary>
        Public Shared Function SaveToBinaryFile(ByVal obj As Object, ByVal path As String) As Boolean
            Try
                Using fs As New FileStream(path, FileMode.Create, FileAccess.Write)
                    Dim bf As New BinaryFormatter
                    bf.Serialize(fs, obj)
                End Using
            Catch ex As Exception
                Return False
            End Try
            Return True
        End Function

    End Class

End Namespace
