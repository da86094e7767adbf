<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptSubRenzoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

    ''' <summary>
    ''' The span printed by the next fetch (span a runs from tower a to tower a + 1). A new
    ''' instance is made for every run, so it starts at 1.
    ''' </summary>
    Private a As Integer = 1

    ''' <summary>
    ''' At most ten temperature columns; T_cgs, D_cgs and L are sized (TK, 10).
    ''' </summary>
    Private Const MAX_ONDO As Integer = 10

    'デフォルトコンストラクタ。
    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' One record per span a = 1 .. TK - 1: the span heading, then one column per temperature
    ''' RenOndo(n) with tension T, sag d and conductor length L of that span. T_cgs holds kgf when
    ''' CGS printing is chosen and N when SI printing is chosen (both calculations fill it that
    ''' way), so SI prints T / 1000 in kN. The shared arrays are cleared by rptRenzoku.ReportEnd.
    ''' </summary>
    Private Sub rptSubRenzoku_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport3.FetchEventArgs) Handles MyBase.FetchData
        If a > TK - 1 OrElse S_cgs Is Nothing Then
            eArgs.EOF = True
            Return
        End If
        eArgs.EOF = False

        '径間見出し
        Keikan_NO.Text = "*  *  " & NOtoNO(a)
        Keikan_S.Text = "S = " & Format(S_cgs(a), "####0.0") & " [m]"
        If H(a + 1) > 0 Then
            Keikan_H.Text = "H = +" & H(a + 1).ToString & " [m]"
        Else
            Keikan_H.Text = "H = " & H(a + 1).ToString & " [m]"
        End If
        Keikan_SR.Text = "SR = " & Format(SR(a), "####0.0") & " [m]  *  *"

        '温度の数 (RenOndo(1..n))
        Dim ondoKai As Integer = 0
        If RenOndo IsNot Nothing Then
            ondoKai = Math.Min(RenOndo.Length - 1, MAX_ONDO)
        End If

        Dim tLbl() As DataDynamics.ActiveReports.Label = {t1, t2, t3, t4, t5, t6, t7, t8, t9, t10}
        Dim tyLbl() As DataDynamics.ActiveReports.Label = {ty1, ty2, ty3, ty4, ty5, ty6, ty7, ty8, ty9, ty10}
        Dim dLbl() As DataDynamics.ActiveReports.Label = {d1, d2, d3, d4, d5, d6, d7, d8, d9, d10}
        Dim lLbl() As DataDynamics.ActiveReports.Label = {l1, l2, l3, l4, l5, l6, l7, l8, l9, l10}

        For n As Integer = 1 To MAX_ONDO
            If n <= ondoKai Then
                If RenOndo(n) > 0 Then
                    tLbl(n - 1).Text = "+" & RenOndo(n).ToString
                Else
                    tLbl(n - 1).Text = RenOndo(n).ToString
                End If
                If FrmMain.rdoPrintCGS.Checked = True Then
                    tyLbl(n - 1).Text = Format(T_cgs(a, n), "####0.0")
                Else
                    tyLbl(n - 1).Text = Format(T_cgs(a, n) / 1000, "###0.000")
                End If
                dLbl(n - 1).Text = Format(D_cgs(a, n), "##0.00")
                lLbl(n - 1).Text = Format(L(a, n), "###0.00")
            Else
                tLbl(n - 1).Text = ""
                tyLbl(n - 1).Text = ""
                dLbl(n - 1).Text = ""
                lLbl(n - 1).Text = ""
            End If
        Next

        '次の径間
        a = a + 1
    End Sub

End Class
