''' <summary>
''' Combo box that draws each line's entry in black or red, depending on whether the line can be
''' calculated continuously. LineState must run first: it works out a tower count and a continue
''' flag for each master row and stores them. OnDrawItem and OnSelectedIndexChanged then look these
''' up by item index, so item i must match master row i. Before LineState has run, both fall back to
''' the base behaviour.
''' </summary>
Public Class ComboBoxLine
    Inherits ComboBox

    '各回線の起点終点がどうなっているか
    '各回線の鉄塔の数
    'その回線が表示されているか
    'itemの色は黒か赤か

    Private _TettouCount() As Integer
    Private _calcContinue() As Boolean

    ''' <summary>
    ''' A line's flag is True only when it has more than one row, its first row's 碍子0K_1T value
    ''' contains "1", and some later row's value also contains "1". For the values "1","0","1" the
    ''' result is True; a single row "1" gives False because no later row exists.
    ''' </summary>
    Public Function LineState(ByVal dtKinsenMaster As DataTable, ByVal dtKinsenAll As DataTable) As Boolean()

        Dim TettouCount(dtKinsenMaster.Rows.Count - 1) As Integer
        Dim StartIskagaiko(dtKinsenMaster.Rows.Count - 1) As Boolean
        Dim EndIskagaiko(dtKinsenMaster.Rows.Count - 1) As Boolean
        Dim calcContinue(dtKinsenMaster.Rows.Count - 1) As Boolean
        Dim dvKinsen As New DataView(dtKinsenAll)

        '回線のコントロールコードごとの鉄塔番号、始点終点が碍子か鉄塔か
        '計算が連続できるのかを調べる
        For idxC As Integer = 0 To TettouCount.Length - 1

            'コントロールコード順にフィルタ
            dvKinsen.RowFilter = "ControlCode = '" & dtKinsenMaster.Rows(idxC)("ControlCode").ToString.Replace("'", "''") & "'"
            ' Expects dtKinsenAll to have the ControlCode and 碍子0K_1T columns, as GetKinsenDt
            ' produces when it is called with Nothing.
            TettouCount(idxC) = dvKinsen.Count
            StartIskagaiko(idxC) = False
            EndIskagaiko(idxC) = False
            calcContinue(idxC) = False

            For idxT As Integer = 0 To dvKinsen.Count - 1

                If idxT = 0 AndAlso dvKinsen(idxT)("碍子0K_1T").ToString.Contains("1") Then
                    StartIskagaiko(idxC) = True
                ElseIf idxT > 0 AndAlso (Not EndIskagaiko(idxC)) AndAlso dvKinsen(idxT)("碍子0K_1T").ToString.Contains("1") Then
                    EndIskagaiko(idxC) = True
                End If

                If (TettouCount(idxC) > 1) AndAlso StartIskagaiko(idxC) AndAlso EndIskagaiko(idxC) Then
                    calcContinue(idxC) = True
                End If

            Next idxT

        Next idxC

        _calcContinue = calcContinue
        _TettouCount = TettouCount

        Return calcContinue

    End Function

    ''' <summary>
    ''' WinForms calls this only when DrawMode is owner-draw. The text comes from Items when the
    ''' control is unbound, or from the DisplayMember column when it is bound to a DataTable.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)

        If _TettouCount Is Nothing Then
            MyBase.OnDrawItem(e)
            Exit Sub
        End If

        Dim textSize As SizeF
        Dim tColor As System.Drawing.Color
        Dim posX As Single
        If e.Index <> -1 Then

            If Me.DataSource Is Nothing Then
                textSize = e.Graphics.MeasureString(Me.Items(e.Index).ToString(), e.Font)
            ElseIf TypeOf Me.DataSource Is DataTable Then
                textSize = e.Graphics.MeasureString(CType(Me.DataSource, DataTable).Rows(e.Index)(Me.DisplayMember).ToString(), e.Font)
            End If

            If _calcContinue(e.Index) Then
                tColor = System.Drawing.Color.Black
            Else
                tColor = System.Drawing.Color.Red
            End If

            Using sb As New System.Drawing.SolidBrush(tColor)

                e.DrawBackground()

                If Me.DataSource Is Nothing Then
                    e.Graphics.DrawString(Me.Items(e.Index).ToString(), e.Font, sb, posX, e.Bounds.Y)
                ElseIf TypeOf Me.DataSource Is DataTable Then
                    e.Graphics.DrawString(CType(Me.DataSource, DataTable).Rows(e.Index)(Me.DisplayMember).ToString(), e.Font, sb, posX, e.Bounds.Y)
                End If

                e.DrawFocusRectangle()

            End Using

        End If

    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As System.EventArgs)

        If _calcContinue Is Nothing OrElse Me.SelectedIndex = -1 Then
            MyBase.OnSelectedIndexChanged(e)
            Exit Sub
        End If

        ' The colour of the edit portion follows the selected line's flag, so it matches that
        ' entry's colour in the list.
        If _calcContinue(Me.SelectedIndex) Then
            Me.ForeColor = Drawing.Color.Black
        Else
            Me.ForeColor = Drawing.Color.Red
        End If

        ' Sends a Home keystroke to the active control, which moves a focused edit box's caret to
        ' the start of its text.
        SendKeys.Send("{HOME}")

        MyBase.OnSelectedIndexChanged(e)
    End Sub

End Class
