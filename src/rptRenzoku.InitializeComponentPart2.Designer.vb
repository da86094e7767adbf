Partial Public Class rptRenzoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.TKS5.Height = 0.1653543!
        Me.TKS5.Left = 3.268455!
        Me.TKS5.Name = "TKS5"
        Me.TKS5.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.TKS5.Text = ""
        Me.TKS5.Top = 0.2608261!
        Me.TKS5.Width = 0.5905512!
        '
        'S5
        '
        Me.S5.Height = 0.1653543!
        Me.S5.Left = 3.268455!
        Me.S5.Name = "S5"
        Me.S5.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.S5.Text = ""
        Me.S5.Top = 0.4274928!
        Me.S5.Width = 0.5905512!
        '
        'H5
        '
        Me.H5.Height = 0.1653543!
        Me.H5.Left = 3.268455!
        Me.H5.Name = "H5"
        Me.H5.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.H5.Text = ""
        Me.H5.Top = 0.5941594!
        Me.H5.Width = 0.5905512!
        '
        'NO6
        '
        Me.NO6.Height = 0.1653543!
        Me.NO6.Left = 3.859006!
        Me.NO6.Name = "NO6"
        Me.NO6.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.NO6.Text = ""
        Me.NO6.Top = 0.09415945!
        Me.NO6.Width = 0.5905512!
        '
        'TKS6
        '
        Me.TKS6.Height = 0.1653543!
        Me.TKS6.Left = 3.859006!
        Me.TKS6.Name = "TKS6"
        Me.TKS6.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.TKS6.Text = ""
        Me.TKS6.Top = 0.2608261!
        Me.TKS6.Width = 0.5905512!
        '
        'S6
        '
        Me.S6.Height = 0.1653543!
        Me.S6.Left = 3.859006!
        Me.S6.Name = "S6"
        Me.S6.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.S6.Text = ""
        Me.S6.Top = 0.4274928!
        Me.S6.Width = 0.5905512!
        '
        'H6
        '
        Me.H6.Height = 0.1653543!
        Me.H6.Left = 3.859006!
        Me.H6.Name = "H6"
        Me.H6.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.H6.Text = ""
        Me.H6.Top = 0.5941594!
        Me.H6.Width = 0.5905512!
        '
        'NO7
        '
        Me.NO7.Height = 0.1653543!
        Me.NO7.Left = 4.449557!
        Me.NO7.Name = "NO7"
        Me.NO7.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.NO7.Text = ""
        Me.NO7.Top = 0.09415945!
        Me.NO7.Width = 0.5905512!
        '
        'TKS7
        '
        Me.TKS7.Height = 0.1653543!
        Me.TKS7.Left = 4.449557!
        Me.TKS7.Name = "TKS7"
        Me.TKS7.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.TKS7.Text = ""
        Me.TKS7.Top = 0.2608261!
        Me.TKS7.Width = 0.5905512!
        '
        'S7
        '
        Me.S7.Height = 0.1653543!
        Me.S7.Left = 4.449557!
        Me.S7.Name = "S7"
        Me.S7.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.S7.Text = ""
        Me.S7.Top = 0.4274928!
        Me.S7.Width = 0.5905512!
        '
        'H7
        '
        Me.H7.Height = 0.1653543!
        Me.H7.Left = 4.449557!
        Me.H7.Name = "H7"
        Me.H7.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.H7.Text = ""
        Me.H7.Top = 0.5941594!
        Me.H7.Width = 0.5905512!
        '
        'NO8
        '
        Me.NO8.Height = 0.1653543!
        Me.NO8.Left = 5.040108!
        Me.NO8.Name = "NO8"
        Me.NO8.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.NO8.Text = ""
        Me.NO8.Top = 0.09415945!
        Me.NO8.Width = 0.5905512!
        '
        'TKS8
        '
        Me.TKS8.Height = 0.1653543!
        Me.TKS8.Left = 5.040108!
        Me.TKS8.Name = "TKS8"
        Me.TKS8.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.TKS8.Text = ""
        Me.TKS8.Top = 0.2608261!
        Me.TKS8.Width = 0.5905512!
        '
        'S8
        '
        Me.S8.Height = 0.1653543!
        Me.S8.Left = 5.040108!
        Me.S8.Name = "S8"
        Me.S8.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.S8.Text = ""
        Me.S8.Top = 0.4274928!
        Me.S8.Width = 0.5905512!
        '
        'H8
        '
        Me.H8.Height = 0.1653543!
        Me.H8.Left = 5.040108!
        Me.H8.Name = "H8"
        Me.H8.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.H8.Text = ""
        Me.H8.Top = 0.5941594!
        Me.H8.Width = 0.5905512!
        '
        'NO9
        '
        Me.NO9.Height = 0.1653543!
        Me.NO9.Left = 5.630659!
        Me.NO9.Name = "NO9"
        Me.NO9.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.NO9.Text = ""
        Me.NO9.Top = 0.09415945!
        Me.NO9.Width = 0.5905512!
        '
        'TKS9
        '
        Me.TKS9.Height = 0.1653543!
        Me.TKS9.Left = 5.630659!
        Me.TKS9.Name = "TKS9"
        Me.TKS9.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.TKS9.Text = ""
        Me.TKS9.Top = 0.2608261!
        Me.TKS9.Width = 0.5905512!
        '
        'S9
        '
        Me.S9.Height = 0.1653543!
        Me.S9.Left = 5.630659!
        Me.S9.Name = "S9"
        Me.S9.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.S9.Text = ""
        Me.S9.Top = 0.4274928!
        Me.S9.Width = 0.5905512!
        '
        'H9
        '
        Me.H9.Height = 0.1653543!
        Me.H9.Left = 5.630659!
        Me.H9.Name = "H9"
        Me.H9.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.H9.Text = ""
        Me.H9.Top = 0.5941594!
        Me.H9.Width = 0.5905512!
        '
        'NO10
        '
        Me.NO10.Height = 0.1653543!
        Me.NO10.Left = 6.22121!
        Me.NO10.Name = "NO10"
        Me.NO10.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.NO10.Text = ""
        Me.NO10.Top = 0.09415945!
        Me.NO10.Width = 0.5905512!
        '
        'TKS10
        '
        Me.TKS10.Height = 0.1653543!
        Me.TKS10.Left = 6.22121!
        Me.TKS10.Name = "TKS10"
        Me.TKS10.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.TKS10.Text = ""
        Me.TKS10.Top = 0.2608261!
        Me.TKS10.Width = 0.5905512!
        '
        'S10
        '
        Me.S10.Height = 0.1653543!
        Me.S10.Left = 6.22121!
        Me.S10.Name = "S10"
        Me.S10.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.S10.Text = ""
        Me.S10.Top = 0.4274928!
        Me.S10.Width = 0.5905512!
        '
        'H10
        '
        Me.H10.Height = 0.1653543!
        Me.H10.Left = 6.22121!
        Me.H10.Name = "H10"
        Me.H10.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.H10.Text = ""
        Me.H10.Top = 0.5941594!
        Me.H10.Width = 0.5905512!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Tyuusyaku, Me.Label3, Me.Line1, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.DenryokuCyouryoku, Me.DenryokuSyubetsu, Me.DenryokuSize, Me.DenryokuDansei, Me.DenryokuBoucyou, Me.DenryokuDanmenseki, Me.DenryokuCyokkei, Me.DenryokuJuuryou, Me.Label13, Me.Label11, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label21, Me.Tmax, Me.KouonkiOndo, Me.KouonkiFuuatsu, Me.TeionkiOndo, Me.TeionkiFuatsu, Me.CyakuhyouFukasa, Me.T_Tmax, Me.T_KouonkiOndo, Me.T_KouonkiFuatsu, Me.T_TeionkiOndo, Me.T_TeionkiFuatsu, Me.T_TyakuhyoFukasa, Me.Label22, Me.Label23, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.T_Fusoku, Me.Label40, Me.KeisanTyakuhyou, Me.T_OndoMin, Me.T_OndoMax, Me.T_OndoStep, Me.T_KeisanTyakuhyou, Me.Label49, Me.Label50, Me.Label51, Me.Label52, Me.Label53, Me.Label54, Me.OndoMin, Me.OndoMax, Me.OndoStep, Me.Fusoku, Me.T_Size, Me.T_Dansei, Me.T_Boucyo, Me.T_GoukeiDanmen, Me.T_tyokkei, Me.T_Jyuuryou, Me.T_Tyouryoku, Me.Label293, Me.Label48, Me.Label58, Me.Label59, Me.Label60, Me.Label61, Me.TaniJyuryo, Me.T_Tanijyuryo, Me.Label69, Me.TaniTyouryoku, Me.T_TaniTyouryoku, Me.Label77, Me.Label78, Me.Label79, Me.Label80, Me.KouonkiQh, Me.FukaQk, Me.Label83, Me.TeionkiQl, Me.Label85, Me.Label86, Me.Label87, Me.Label88, Me.Label89, Me.Label90, Me.RinkaiSC, Me.KouonkiOndo1, Me.KouonkiTyou1, Me.T_RinkaiSC, Me.T_KouonkiOndo1, Me.T_KouonkiTyou1, Me.Label63, Me.TeionkiOndo2, Me.T_TeionkiOndo2, Me.Label68, Me.TeionkiTyou2, Me.T_TeionkiTyou2, Me.Label64, Me.Label67, Me.DanseiJyu, Me.DanseiSanjyo, Me.Label76, Me.Label81, Me.Label2, Me.Label25, Me.LineName, Me.Label43, Me.Line2, Me.Line4, Me.Line3, Me.Line5})
        Me.GroupHeader1.Height = 6.052083!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Tyuusyaku
        '
        Me.Tyuusyaku.Height = 0.1979167!
        Me.Tyuusyaku.Left = 0.9270833!
        Me.Tyuusyaku.Name = "Tyuusyaku"
        Me.Tyuusyaku.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Tyuusyaku.Text = ""
        Me.Tyuusyaku.Top = 0.2604167!
        Me.Tyuusyaku.Width = 5.9375!
        '
        'Label3
        '
        Me.Label3.Height = 0.1666667!
        Me.Label3.Left = 0.09375!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label3.Text = "* 電 線 仕 様 *"
        Me.Label3.Top = 0.4895833!
        Me.Label3.Width = 1.041667!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0.09375!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.46875!
        Me.Line1.Width = 6.776329!
        Me.Line1.X1 = 0.09375!
        Me.Line1.X2 = 6.870079!
        Me.Line1.Y1 = 0.46875!
        Me.Line1.Y2 = 0.46875!
        '
        'Label4
        '
        Me.Label4.Height = 0.1979167!
        Me.Label4.Left = 0.09375!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label4.Text = "種 別"
        Me.Label4.Top = 0.6879103!
        Me.Label4.Width = 0.6354167!
        '
        'Label5
        '
        Me.Label5.Height = 0.1979167!
        Me.Label5.Left = 0.7812503!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label5.Text = "サイズ"
        Me.Label5.Top = 0.6879103!
        Me.Label5.Width = 0.53125!
        '
        'Label6
        '
        Me.Label6.Height = 0.1979167!
        Me.Label6.Left = 1.447916!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label6.Text = "弾性係数"
        Me.Label6.Top = 0.6879103!
        Me.Label6.Width = 0.8854167!
        '
        'Label7
        '
        Me.Label7.Height = 0.1979167!
        Me.Label7.Left = 2.572917!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label7.Text = "線膨張係数"
        Me.Label7.Top = 0.6879103!
        Me.Label7.Width = 0.9583333!
        '
        'Label8
        '
        Me.Label8.Height = 0.1979167!
        Me.Label8.Left = 3.906251!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label8.Text = "合計断面積"
        Me.Label8.Top = 0.6879103!
        Me.Label8.Width = 0.7916667!
        '
        'Label9
        '
        Me.Label9.Height = 0.1979167!
        Me.Label9.Left = 4.895833!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label9.Text = "直 径"
        Me.Label9.Top = 0.6879103!
        Me.Label9.Width = 0.4375!
        '
        'Label10
        '
        Me.Label10.Height = 0.1979167!
        Me.Label10.Left = 5.510417!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label10.Text = "重 量"
        Me.Label10.Top = 0.6879103!
        Me.Label10.Width = 0.53125!
        '
        'DenryokuCyouryoku
        '
        Me.DenryokuCyouryoku.Height = 0.1979167!
        Me.DenryokuCyouryoku.Left = 6.229167!
        Me.DenryokuCyouryoku.Name = "DenryokuCyouryoku"
        Me.DenryokuCyouryoku.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.DenryokuCyouryoku.Text = ""
        Me.DenryokuCyouryoku.Top = 0.8858263!
        Me.DenryokuCyouryoku.Width = 0.6041667!
        '
        'DenryokuSyubetsu
        '
        Me.DenryokuSyubetsu.Height = 0.1979167!
        Me.DenryokuSyubetsu.Left = 0.09375!
        Me.DenryokuSyubetsu.Name = "DenryokuSyubetsu"
        Me.DenryokuSyubetsu.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.DenryokuSyubetsu.Text = ""
        Me.DenryokuSyubetsu.Top = 0.8858263!
        Me.DenryokuSyubetsu.Width = 0.6354167!
        '
        'DenryokuSize
        '
        Me.DenryokuSize.Height = 0.1751953!
        Me.DenryokuSize.Left = 0.7812503!
        Me.DenryokuSize.Name = "DenryokuSize"
        Me.DenryokuSize.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.DenryokuSize.Text = ""
        Me.DenryokuSize.Top = 0.8858263!
        Me.DenryokuSize.Width = 0.53125!
        '
        'DenryokuDansei
        '
        Me.DenryokuDansei.Height = 0.1979167!
        Me.DenryokuDansei.Left = 1.447916!
        Me.DenryokuDansei.Name = "DenryokuDansei"
        Me.DenryokuDansei.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.DenryokuDansei.Text = ""
        Me.DenryokuDansei.Top = 0.8858263!
        Me.DenryokuDansei.Width = 0.5766093!
    End Sub

End Class
