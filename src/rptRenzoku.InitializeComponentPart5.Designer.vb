Partial Public Class rptRenzoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'FukaQk
        '
        Me.FukaQk.Height = 0.1979167!
        Me.FukaQk.Left = 2.34375!
        Me.FukaQk.Name = "FukaQk"
        Me.FukaQk.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.FukaQk.Text = ""
        Me.FukaQk.Top = 5.021245!
        Me.FukaQk.Width = 0.7291667!
        '
        'Label83
        '
        Me.Label83.Height = 0.1979167!
        Me.Label83.Left = 3.625!
        Me.Label83.Name = "Label83"
        Me.Label83.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label83.Text = "低温季 ql ："
        Me.Label83.Top = 4.833745!
        Me.Label83.Width = 0.8020833!
        '
        'TeionkiQl
        '
        Me.TeionkiQl.Height = 0.1979167!
        Me.TeionkiQl.Left = 4.427083!
        Me.TeionkiQl.Name = "TeionkiQl"
        Me.TeionkiQl.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.TeionkiQl.Text = ""
        Me.TeionkiQl.Top = 4.833745!
        Me.TeionkiQl.Width = 0.7291667!
        '
        'Label85
        '
        Me.Label85.Height = 0.1979167!
        Me.Label85.Left = 0.1145836!
        Me.Label85.Name = "Label85"
        Me.Label85.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label85.Text = "(臨界径間 SC)"
        Me.Label85.Top = 5.3125!
        Me.Label85.Width = 0.9791667!
        '
        'Label86
        '
        Me.Label86.Height = 0.1979167!
        Me.Label86.Left = 0.1145836!
        Me.Label86.Name = "Label86"
        Me.Label86.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label86.Text = "(臨界温度 tC)"
        Me.Label86.Top = 5.53125!
        Me.Label86.Width = 0.9895833!
        '
        'Label87
        '
        Me.Label87.Height = 0.1979167!
        Me.Label87.Left = 0.1145836!
        Me.Label87.Name = "Label87"
        Me.Label87.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label87.Text = "(臨界張力 TC)"
        Me.Label87.Top = 5.760417!
        Me.Label87.Width = 0.9895833!
        '
        'Label88
        '
        Me.Label88.Height = 0.1979167!
        Me.Label88.Left = 1.541666!
        Me.Label88.Name = "Label88"
        Me.Label88.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label88.Text = "高温季 tC1："
        Me.Label88.Top = 5.53125!
        Me.Label88.Width = 0.8020833!
        '
        'Label89
        '
        Me.Label89.Height = 0.1979167!
        Me.Label89.Left = 1.541666!
        Me.Label89.Name = "Label89"
        Me.Label89.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label89.Text = "       SC ："
        Me.Label89.Top = 5.3125!
        Me.Label89.Width = 0.8020833!
        '
        'Label90
        '
        Me.Label90.Height = 0.1979167!
        Me.Label90.Left = 1.541666!
        Me.Label90.Name = "Label90"
        Me.Label90.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label90.Text = "高温季 TC1："
        Me.Label90.Top = 5.760417!
        Me.Label90.Width = 0.8020833!
        '
        'RinkaiSC
        '
        Me.RinkaiSC.Height = 0.1979167!
        Me.RinkaiSC.Left = 2.34375!
        Me.RinkaiSC.Name = "RinkaiSC"
        Me.RinkaiSC.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.RinkaiSC.Text = ""
        Me.RinkaiSC.Top = 5.3125!
        Me.RinkaiSC.Width = 0.6666667!
        '
        'KouonkiOndo1
        '
        Me.KouonkiOndo1.Height = 0.1979167!
        Me.KouonkiOndo1.Left = 2.34375!
        Me.KouonkiOndo1.Name = "KouonkiOndo1"
        Me.KouonkiOndo1.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.KouonkiOndo1.Text = ""
        Me.KouonkiOndo1.Top = 5.53125!
        Me.KouonkiOndo1.Width = 0.6666667!
        '
        'KouonkiTyou1
        '
        Me.KouonkiTyou1.Height = 0.1979167!
        Me.KouonkiTyou1.Left = 2.34375!
        Me.KouonkiTyou1.Name = "KouonkiTyou1"
        Me.KouonkiTyou1.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.KouonkiTyou1.Text = ""
        Me.KouonkiTyou1.Top = 5.760417!
        Me.KouonkiTyou1.Width = 0.6666667!
        '
        'T_RinkaiSC
        '
        Me.T_RinkaiSC.Height = 0.1979167!
        Me.T_RinkaiSC.Left = 3.010417!
        Me.T_RinkaiSC.Name = "T_RinkaiSC"
        Me.T_RinkaiSC.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_RinkaiSC.Text = ""
        Me.T_RinkaiSC.Top = 5.3125!
        Me.T_RinkaiSC.Width = 0.40625!
        '
        'T_KouonkiOndo1
        '
        Me.T_KouonkiOndo1.Height = 0.1979167!
        Me.T_KouonkiOndo1.Left = 3.010417!
        Me.T_KouonkiOndo1.Name = "T_KouonkiOndo1"
        Me.T_KouonkiOndo1.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_KouonkiOndo1.Text = ""
        Me.T_KouonkiOndo1.Top = 5.53125!
        Me.T_KouonkiOndo1.Width = 0.40625!
        '
        'T_KouonkiTyou1
        '
        Me.T_KouonkiTyou1.Height = 0.1979167!
        Me.T_KouonkiTyou1.Left = 3.010417!
        Me.T_KouonkiTyou1.Name = "T_KouonkiTyou1"
        Me.T_KouonkiTyou1.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_KouonkiTyou1.Text = ""
        Me.T_KouonkiTyou1.Top = 5.760417!
        Me.T_KouonkiTyou1.Width = 0.40625!
        '
        'Label63
        '
        Me.Label63.Height = 0.1979167!
        Me.Label63.Left = 4.135417!
        Me.Label63.Name = "Label63"
        Me.Label63.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label63.Text = "低温季 tC2："
        Me.Label63.Top = 5.53125!
        Me.Label63.Width = 0.8020833!
        '
        'TeionkiOndo2
        '
        Me.TeionkiOndo2.Height = 0.1979167!
        Me.TeionkiOndo2.Left = 4.9375!
        Me.TeionkiOndo2.Name = "TeionkiOndo2"
        Me.TeionkiOndo2.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.TeionkiOndo2.Text = ""
        Me.TeionkiOndo2.Top = 5.53125!
        Me.TeionkiOndo2.Width = 0.6979167!
        '
        'T_TeionkiOndo2
        '
        Me.T_TeionkiOndo2.Height = 0.1979167!
        Me.T_TeionkiOndo2.Left = 5.635417!
        Me.T_TeionkiOndo2.Name = "T_TeionkiOndo2"
        Me.T_TeionkiOndo2.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_TeionkiOndo2.Text = ""
        Me.T_TeionkiOndo2.Top = 5.53125!
        Me.T_TeionkiOndo2.Width = 0.40625!
        '
        'Label68
        '
        Me.Label68.Height = 0.1979167!
        Me.Label68.Left = 4.135417!
        Me.Label68.Name = "Label68"
        Me.Label68.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label68.Text = "低温季 TC2："
        Me.Label68.Top = 5.760417!
        Me.Label68.Width = 0.8020833!
        '
        'TeionkiTyou2
        '
        Me.TeionkiTyou2.Height = 0.1979167!
        Me.TeionkiTyou2.Left = 4.9375!
        Me.TeionkiTyou2.Name = "TeionkiTyou2"
        Me.TeionkiTyou2.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.TeionkiTyou2.Text = ""
        Me.TeionkiTyou2.Top = 5.760417!
        Me.TeionkiTyou2.Width = 0.6979167!
        '
        'T_TeionkiTyou2
        '
        Me.T_TeionkiTyou2.Height = 0.1979167!
        Me.T_TeionkiTyou2.Left = 5.635417!
        Me.T_TeionkiTyou2.Name = "T_TeionkiTyou2"
        Me.T_TeionkiTyou2.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_TeionkiTyou2.Text = ""
        Me.T_TeionkiTyou2.Top = 5.760417!
        Me.T_TeionkiTyou2.Width = 0.40625!
        '
        'Label64
        '
        Me.Label64.Height = 0.125!
        Me.Label64.Left = 3.143169!
        Me.Label64.Name = "Label64"
        Me.Label64.Style = "ddo-char-set: 128; font-size: 6.75pt; font-family: ＭＳ 明朝; "
        Me.Label64.Text = "2"
        Me.Label64.Top = 4.529579!
        Me.Label64.Width = 0.125!
        '
        'Label67
        '
        Me.Label67.Height = 0.125!
        Me.Label67.Left = 6.528417!
        Me.Label67.Name = "Label67"
        Me.Label67.Style = "ddo-char-set: 128; font-size: 6.75pt; font-family: ＭＳ 明朝; "
        Me.Label67.Text = "2"
        Me.Label67.Top = 4.529579!
        Me.Label67.Width = 0.125!
        '
        'DanseiJyu
        '
        Me.DanseiJyu.Height = 0.1751953!
        Me.DanseiJyu.Left = 2.024525!
        Me.DanseiJyu.Name = "DanseiJyu"
        Me.DanseiJyu.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.DanseiJyu.Text = "×10"
        Me.DanseiJyu.Top = 0.8858263!
        Me.DanseiJyu.Width = 0.3125!
        '
        'DanseiSanjyo
        '
        Me.DanseiSanjyo.Height = 0.125!
        Me.DanseiSanjyo.Left = 2.337025!
        Me.DanseiSanjyo.Name = "DanseiSanjyo"
        Me.DanseiSanjyo.Style = "ddo-char-set: 128; font-size: 6.75pt; font-family: ＭＳ 明朝; "
        Me.DanseiSanjyo.Text = "3"
        Me.DanseiSanjyo.Top = 0.8629096!
        Me.DanseiSanjyo.Width = 0.125!
        '
        'Label76
        '
        Me.Label76.Height = 0.125!
        Me.Label76.Left = 1.122142!
        Me.Label76.Name = "Label76"
        Me.Label76.Style = "ddo-char-set: 128; font-size: 6.75pt; font-family: ＭＳ 明朝; "
        Me.Label76.Text = "2"
        Me.Label76.Top = 1.061022!
        Me.Label76.Width = 0.125!
        '
        'Label81
        '
        Me.Label81.Height = 0.1979167!
        Me.Label81.Left = 3.21875!
        Me.Label81.Name = "Label81"
        Me.Label81.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label81.Text = "×10⁻⁶"
        Me.Label81.Top = 0.8858263!
        Me.Label81.Width = 0.3958333!
        '
        'Label2
        '
        Me.Label2.Height = 0.1979167!
        Me.Label2.Left = 0.09375!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label2.Text = "注    釈 ："
        Me.Label2.Top = 0.2604167!
        Me.Label2.Width = 0.8333333!
        '
        'Label25
        '
        Me.Label25.Height = 0.1979167!
        Me.Label25.Left = 5.364584!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label25.Text = "【 連 続 径 間 】"
        Me.Label25.Top = 0.05208333!
        Me.Label25.Width = 1.505495!
        '
        'LineName
        '
        Me.LineName.Height = 0.1979167!
        Me.LineName.Left = 0.9270833!
        Me.LineName.Name = "LineName"
        Me.LineName.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.LineName.Text = ""
        Me.LineName.Top = 0.05208333!
        Me.LineName.Width = 4.270833!
        '
        'Label43
        '
        Me.Label43.Height = 0.1979167!
        Me.Label43.Left = 0.09375!
        Me.Label43.Name = "Label43"
        Me.Label43.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label43.Text = "線 路 名 ："
        Me.Label43.Top = 0.05208333!
        Me.Label43.Width = 0.8333333!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 0.09375!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 1.40625!
        Me.Line2.Width = 6.776329!
        Me.Line2.X1 = 0.09375!
        Me.Line2.X2 = 6.870079!
        Me.Line2.Y1 = 1.40625!
        Me.Line2.Y2 = 1.40625!
        '
        'Line4
        '
        Me.Line4.Height = 0!
        Me.Line4.Left = 0.1145833!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 4.479167!
        Me.Line4.Width = 6.755496!
        Me.Line4.X1 = 0.1145833!
        Me.Line4.X2 = 6.870079!
        Me.Line4.Y1 = 4.479167!
        Me.Line4.Y2 = 4.479167!
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0.09375!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 4.052083!
        Me.Line3.Width = 6.776329!
        Me.Line3.X1 = 0.09375!
        Me.Line3.X2 = 6.870079!
        Me.Line3.Y1 = 4.052083!
        Me.Line3.Y2 = 4.052083!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0.1145833!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 6!
        Me.Line5.Width = 6.755496!
        Me.Line5.X1 = 0.1145833!
        Me.Line5.X2 = 6.870079!
        Me.Line5.Y1 = 6!
        Me.Line5.Y2 = 6!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label26, Me.Label27, Me.Label36, Me.Label37, Me.Label38, Me.lbl_Tyou, Me.Label41, Me.SubReport1, Me.Label42, Me.Line7, Me.Line6})
        Me.GroupFooter1.Height = 1.6875!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label26
        '
        Me.Label26.Height = 0.1666667!
        Me.Label26.Left = 2.5!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label26.Text = "S ：径間長[m]"
        Me.Label26.Top = 0.2608274!
        Me.Label26.Width = 0.8958333!
        '
        'Label27
        '
        Me.Label27.Height = 0.1666667!
        Me.Label27.Left = 3.5!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label27.Text = "H ：高低差[m]"
        Me.Label27.Top = 0.2608274!
        Me.Label27.Width = 0.875!
        '
        'Label36
        '
        Me.Label36.Height = 0.1666667!
        Me.Label36.Left = 4.5!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label36.Text = "SR：ルーリングスパン[m]"
        Me.Label36.Top = 0.2608274!
        Me.Label36.Width = 1.6!
    End Sub

End Class
