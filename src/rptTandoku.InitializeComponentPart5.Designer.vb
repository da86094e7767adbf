Imports DataDynamics.ActiveReports
Partial Public Class rptTandoku
  Inherits DataDynamics.ActiveReports.ActiveReport3

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart5()
      '
      'Line4
      '
      Me.Line4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Line4.Height = 0!
      Me.Line4.Left = 0.118274!
      Me.Line4.LineWeight = 1!
      Me.Line4.Name = "Line4"
      Me.Line4.Top = 3.937501!
      Me.Line4.Width = 6.787976!
      Me.Line4.X1 = 0.118274!
      Me.Line4.X2 = 6.90625!
      Me.Line4.Y1 = 3.937501!
      Me.Line4.Y2 = 3.937501!
      '
      'Label60
      '
      Me.Label60.Border.BottomColor = System.Drawing.Color.Black
      Me.Label60.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label60.Border.LeftColor = System.Drawing.Color.Black
      Me.Label60.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label60.Border.RightColor = System.Drawing.Color.Black
      Me.Label60.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label60.Border.TopColor = System.Drawing.Color.Black
      Me.Label60.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label60.Height = 0.1979167!
      Me.Label60.HyperLink = Nothing
      Me.Label60.Left = 0.1078573!
      Me.Label60.Name = "Label60"
      Me.Label60.Style = "font-size: 9.75pt; font-family: ＭＳ 明朝; "
      Me.Label60.Text = "** 初期計算結果 **"
      Me.Label60.Top = 3.731052!
      Me.Label60.Width = 1.291667!
      '
      'Label61
      '
      Me.Label61.Border.BottomColor = System.Drawing.Color.Black
      Me.Label61.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label61.Border.LeftColor = System.Drawing.Color.Black
      Me.Label61.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label61.Border.RightColor = System.Drawing.Color.Black
      Me.Label61.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label61.Border.TopColor = System.Drawing.Color.Black
      Me.Label61.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label61.Height = 0.1770833!
      Me.Label61.HyperLink = Nothing
      Me.Label61.Left = 0.1182743!
      Me.Label61.Name = "Label61"
      Me.Label61.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label61.Text = "単位断面積長さ当り重量 δ："
      Me.Label61.Top = 3.99147!
      Me.Label61.Width = 1.718751!
      '
      'TaniJyuryo
      '
      Me.TaniJyuryo.Border.BottomColor = System.Drawing.Color.Black
      Me.TaniJyuryo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TaniJyuryo.Border.LeftColor = System.Drawing.Color.Black
      Me.TaniJyuryo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TaniJyuryo.Border.RightColor = System.Drawing.Color.Black
      Me.TaniJyuryo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TaniJyuryo.Border.TopColor = System.Drawing.Color.Black
      Me.TaniJyuryo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TaniJyuryo.Height = 0.1770833!
      Me.TaniJyuryo.HyperLink = Nothing
      Me.TaniJyuryo.Left = 1.837024!
      Me.TaniJyuryo.Name = "TaniJyuryo"
      Me.TaniJyuryo.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.TaniJyuryo.Text = ""
      Me.TaniJyuryo.Top = 3.99147!
      Me.TaniJyuryo.Width = 0.65625!
      '
      'T_Tanijyuryo
      '
      Me.T_Tanijyuryo.Border.BottomColor = System.Drawing.Color.Black
      Me.T_Tanijyuryo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_Tanijyuryo.Border.LeftColor = System.Drawing.Color.Black
      Me.T_Tanijyuryo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_Tanijyuryo.Border.RightColor = System.Drawing.Color.Black
      Me.T_Tanijyuryo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_Tanijyuryo.Border.TopColor = System.Drawing.Color.Black
      Me.T_Tanijyuryo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_Tanijyuryo.Height = 0.1770833!
      Me.T_Tanijyuryo.HyperLink = Nothing
      Me.T_Tanijyuryo.Left = 2.493277!
      Me.T_Tanijyuryo.Name = "T_Tanijyuryo"
      Me.T_Tanijyuryo.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.T_Tanijyuryo.Text = ""
      Me.T_Tanijyuryo.Top = 3.99147!
      Me.T_Tanijyuryo.Width = 0.8541667!
      '
      'Label69
      '
      Me.Label69.Border.BottomColor = System.Drawing.Color.Black
      Me.Label69.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label69.Border.LeftColor = System.Drawing.Color.Black
      Me.Label69.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label69.Border.RightColor = System.Drawing.Color.Black
      Me.Label69.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label69.Border.TopColor = System.Drawing.Color.Black
      Me.Label69.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label69.Height = 0.1770833!
      Me.Label69.HyperLink = Nothing
      Me.Label69.Left = 3.649527!
      Me.Label69.Name = "Label69"
      Me.Label69.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label69.Text = "単位断面積当り張力 f1 ："
      Me.Label69.Top = 3.99147!
      Me.Label69.Width = 1.541667!
      '
      'TaniTyouryoku
      '
      Me.TaniTyouryoku.Border.BottomColor = System.Drawing.Color.Black
      Me.TaniTyouryoku.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TaniTyouryoku.Border.LeftColor = System.Drawing.Color.Black
      Me.TaniTyouryoku.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TaniTyouryoku.Border.RightColor = System.Drawing.Color.Black
      Me.TaniTyouryoku.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TaniTyouryoku.Border.TopColor = System.Drawing.Color.Black
      Me.TaniTyouryoku.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TaniTyouryoku.Height = 0.1770833!
      Me.TaniTyouryoku.HyperLink = Nothing
      Me.TaniTyouryoku.Left = 5.191194!
      Me.TaniTyouryoku.Name = "TaniTyouryoku"
      Me.TaniTyouryoku.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.TaniTyouryoku.Text = ""
      Me.TaniTyouryoku.Top = 3.99147!
      Me.TaniTyouryoku.Width = 0.7291667!
      '
      'T_TaniTyouryoku
      '
      Me.T_TaniTyouryoku.Border.BottomColor = System.Drawing.Color.Black
      Me.T_TaniTyouryoku.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_TaniTyouryoku.Border.LeftColor = System.Drawing.Color.Black
      Me.T_TaniTyouryoku.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_TaniTyouryoku.Border.RightColor = System.Drawing.Color.Black
      Me.T_TaniTyouryoku.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_TaniTyouryoku.Border.TopColor = System.Drawing.Color.Black
      Me.T_TaniTyouryoku.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_TaniTyouryoku.Height = 0.1770833!
      Me.T_TaniTyouryoku.HyperLink = Nothing
      Me.T_TaniTyouryoku.Left = 5.920359!
      Me.T_TaniTyouryoku.Name = "T_TaniTyouryoku"
      Me.T_TaniTyouryoku.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.T_TaniTyouryoku.Text = ""
      Me.T_TaniTyouryoku.Top = 3.99147!
      Me.T_TaniTyouryoku.Width = 0.7708333!
      '
      'Label77
      '
      Me.Label77.Border.BottomColor = System.Drawing.Color.Black
      Me.Label77.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label77.Border.LeftColor = System.Drawing.Color.Black
      Me.Label77.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label77.Border.RightColor = System.Drawing.Color.Black
      Me.Label77.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label77.Border.TopColor = System.Drawing.Color.Black
      Me.Label77.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label77.Height = 0.1979167!
      Me.Label77.HyperLink = Nothing
      Me.Label77.Left = 0.1182743!
      Me.Label77.Name = "Label77"
      Me.Label77.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label77.Text = "(初期設定負荷係数)"
      Me.Label77.Top = 4.262302!
      Me.Label77.Width = 1.291667!
      '
      'Label78
      '
      Me.Label78.Border.BottomColor = System.Drawing.Color.Black
      Me.Label78.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label78.Border.LeftColor = System.Drawing.Color.Black
      Me.Label78.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label78.Border.RightColor = System.Drawing.Color.Black
      Me.Label78.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label78.Border.TopColor = System.Drawing.Color.Black
      Me.Label78.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label78.Height = 0.1979167!
      Me.Label78.HyperLink = Nothing
      Me.Label78.Left = 0.1182743!
      Me.Label78.Name = "Label78"
      Me.Label78.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label78.Text = "(計算状態負荷係数)"
      Me.Label78.Top = 4.491468!
      Me.Label78.Width = 1.291667!
      '
      'Label79
      '
      Me.Label79.Border.BottomColor = System.Drawing.Color.Black
      Me.Label79.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label79.Border.LeftColor = System.Drawing.Color.Black
      Me.Label79.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label79.Border.RightColor = System.Drawing.Color.Black
      Me.Label79.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label79.Border.TopColor = System.Drawing.Color.Black
      Me.Label79.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label79.Height = 0.1979167!
      Me.Label79.HyperLink = Nothing
      Me.Label79.Left = 1.545358!
      Me.Label79.Name = "Label79"
      Me.Label79.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label79.Text = "高温季 qh ："
      Me.Label79.Top = 4.262302!
      Me.Label79.Width = 0.8020833!
      '
      'Label80
      '
      Me.Label80.Border.BottomColor = System.Drawing.Color.Black
      Me.Label80.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label80.Border.LeftColor = System.Drawing.Color.Black
      Me.Label80.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label80.Border.RightColor = System.Drawing.Color.Black
      Me.Label80.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label80.Border.TopColor = System.Drawing.Color.Black
      Me.Label80.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label80.Height = 0.1979167!
      Me.Label80.HyperLink = Nothing
      Me.Label80.Left = 1.545358!
      Me.Label80.Name = "Label80"
      Me.Label80.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label80.Text = "       qk ："
      Me.Label80.Top = 4.481052!
      Me.Label80.Width = 0.8020833!
      '
      'KouonkiQh
      '
      Me.KouonkiQh.Border.BottomColor = System.Drawing.Color.Black
      Me.KouonkiQh.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.KouonkiQh.Border.LeftColor = System.Drawing.Color.Black
      Me.KouonkiQh.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.KouonkiQh.Border.RightColor = System.Drawing.Color.Black
      Me.KouonkiQh.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.KouonkiQh.Border.TopColor = System.Drawing.Color.Black
      Me.KouonkiQh.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.KouonkiQh.Height = 0.1875!
      Me.KouonkiQh.HyperLink = Nothing
      Me.KouonkiQh.Left = 2.347442!
      Me.KouonkiQh.Name = "KouonkiQh"
      Me.KouonkiQh.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.KouonkiQh.Text = ""
      Me.KouonkiQh.Top = 4.262302!
      Me.KouonkiQh.Width = 0.7291667!
      '
      'FukaQk
      '
      Me.FukaQk.Border.BottomColor = System.Drawing.Color.Black
      Me.FukaQk.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.FukaQk.Border.LeftColor = System.Drawing.Color.Black
      Me.FukaQk.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.FukaQk.Border.RightColor = System.Drawing.Color.Black
      Me.FukaQk.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.FukaQk.Border.TopColor = System.Drawing.Color.Black
      Me.FukaQk.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.FukaQk.Height = 0.1979167!
      Me.FukaQk.HyperLink = Nothing
      Me.FukaQk.Left = 2.347442!
      Me.FukaQk.Name = "FukaQk"
      Me.FukaQk.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.FukaQk.Text = ""
      Me.FukaQk.Top = 4.481052!
      Me.FukaQk.Width = 0.7291667!
      '
      'Label83
      '
      Me.Label83.Border.BottomColor = System.Drawing.Color.Black
      Me.Label83.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label83.Border.LeftColor = System.Drawing.Color.Black
      Me.Label83.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label83.Border.RightColor = System.Drawing.Color.Black
      Me.Label83.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label83.Border.TopColor = System.Drawing.Color.Black
      Me.Label83.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label83.Height = 0.1979167!
      Me.Label83.HyperLink = Nothing
      Me.Label83.Left = 3.628692!
      Me.Label83.Name = "Label83"
      Me.Label83.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label83.Text = "低温季 ql ："
      Me.Label83.Top = 4.262302!
      Me.Label83.Width = 0.8020833!
      '
      'TeionkiQl
      '
      Me.TeionkiQl.Border.BottomColor = System.Drawing.Color.Black
      Me.TeionkiQl.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TeionkiQl.Border.LeftColor = System.Drawing.Color.Black
      Me.TeionkiQl.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TeionkiQl.Border.RightColor = System.Drawing.Color.Black
      Me.TeionkiQl.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TeionkiQl.Border.TopColor = System.Drawing.Color.Black
      Me.TeionkiQl.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TeionkiQl.Height = 0.1979167!
      Me.TeionkiQl.HyperLink = Nothing
      Me.TeionkiQl.Left = 4.430776!
      Me.TeionkiQl.Name = "TeionkiQl"
      Me.TeionkiQl.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.TeionkiQl.Text = ""
      Me.TeionkiQl.Top = 4.262302!
      Me.TeionkiQl.Width = 0.7291667!
      '
      'Label85
      '
      Me.Label85.Border.BottomColor = System.Drawing.Color.Black
      Me.Label85.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label85.Border.LeftColor = System.Drawing.Color.Black
      Me.Label85.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label85.Border.RightColor = System.Drawing.Color.Black
      Me.Label85.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label85.Border.TopColor = System.Drawing.Color.Black
      Me.Label85.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label85.Height = 0.1979167!
      Me.Label85.HyperLink = Nothing
      Me.Label85.Left = 0.1182743!
      Me.Label85.Name = "Label85"
      Me.Label85.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label85.Text = "(臨界径間 SC)"
      Me.Label85.Top = 4.772718!
      Me.Label85.Width = 0.9791667!
      '
      'Label86
      '
      Me.Label86.Border.BottomColor = System.Drawing.Color.Black
      Me.Label86.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label86.Border.LeftColor = System.Drawing.Color.Black
      Me.Label86.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label86.Border.RightColor = System.Drawing.Color.Black
      Me.Label86.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label86.Border.TopColor = System.Drawing.Color.Black
      Me.Label86.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label86.Height = 0.1979167!
      Me.Label86.HyperLink = Nothing
      Me.Label86.Left = 0.1182743!
      Me.Label86.Name = "Label86"
      Me.Label86.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label86.Text = "(臨界温度 tC)"
      Me.Label86.Top = 4.991468!
      Me.Label86.Width = 0.9895833!
      '
      'Label87
      '
      Me.Label87.Border.BottomColor = System.Drawing.Color.Black
      Me.Label87.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label87.Border.LeftColor = System.Drawing.Color.Black
      Me.Label87.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label87.Border.RightColor = System.Drawing.Color.Black
      Me.Label87.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label87.Border.TopColor = System.Drawing.Color.Black
      Me.Label87.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label87.Height = 0.1979167!
      Me.Label87.HyperLink = Nothing
      Me.Label87.Left = 0.1182743!
      Me.Label87.Name = "Label87"
      Me.Label87.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label87.Text = "(臨界張力 TC)"
      Me.Label87.Top = 5.220636!
      Me.Label87.Width = 0.9895833!
      '
      'Label88
      '
      Me.Label88.Border.BottomColor = System.Drawing.Color.Black
      Me.Label88.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label88.Border.LeftColor = System.Drawing.Color.Black
      Me.Label88.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label88.Border.RightColor = System.Drawing.Color.Black
      Me.Label88.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label88.Border.TopColor = System.Drawing.Color.Black
      Me.Label88.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label88.Height = 0.1979167!
      Me.Label88.HyperLink = Nothing
      Me.Label88.Left = 1.566191!
      Me.Label88.Name = "Label88"
      Me.Label88.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label88.Text = "高温季 tC1："
      Me.Label88.Top = 4.991468!
      Me.Label88.Width = 0.8020833!
      '
      'Label89
      '
      Me.Label89.Border.BottomColor = System.Drawing.Color.Black
      Me.Label89.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label89.Border.LeftColor = System.Drawing.Color.Black
      Me.Label89.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label89.Border.RightColor = System.Drawing.Color.Black
      Me.Label89.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label89.Border.TopColor = System.Drawing.Color.Black
      Me.Label89.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label89.Height = 0.1979167!
      Me.Label89.HyperLink = Nothing
      Me.Label89.Left = 1.566191!
      Me.Label89.Name = "Label89"
      Me.Label89.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label89.Text = "       SC ："
      Me.Label89.Top = 4.772718!
      Me.Label89.Width = 0.8020833!
      '
      'Label90
      '
      Me.Label90.Border.BottomColor = System.Drawing.Color.Black
      Me.Label90.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label90.Border.LeftColor = System.Drawing.Color.Black
      Me.Label90.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label90.Border.RightColor = System.Drawing.Color.Black
      Me.Label90.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label90.Border.TopColor = System.Drawing.Color.Black
      Me.Label90.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label90.Height = 0.1979167!
      Me.Label90.HyperLink = Nothing
      Me.Label90.Left = 1.566191!
      Me.Label90.Name = "Label90"
      Me.Label90.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label90.Text = "高温季 TC1："
      Me.Label90.Top = 5.220636!
      Me.Label90.Width = 0.8020833!
      '
      'RinkaiSC
      '
      Me.RinkaiSC.Border.BottomColor = System.Drawing.Color.Black
      Me.RinkaiSC.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.RinkaiSC.Border.LeftColor = System.Drawing.Color.Black
      Me.RinkaiSC.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.RinkaiSC.Border.RightColor = System.Drawing.Color.Black
      Me.RinkaiSC.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.RinkaiSC.Border.TopColor = System.Drawing.Color.Black
      Me.RinkaiSC.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.RinkaiSC.Height = 0.1979167!
      Me.RinkaiSC.HyperLink = Nothing
      Me.RinkaiSC.Left = 2.368274!
      Me.RinkaiSC.Name = "RinkaiSC"
      Me.RinkaiSC.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.RinkaiSC.Text = ""
      Me.RinkaiSC.Top = 4.772718!
      Me.RinkaiSC.Width = 0.6666667!
      '
      'KouonkiOndo1
      '
      Me.KouonkiOndo1.Border.BottomColor = System.Drawing.Color.Black
      Me.KouonkiOndo1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.KouonkiOndo1.Border.LeftColor = System.Drawing.Color.Black
      Me.KouonkiOndo1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.KouonkiOndo1.Border.RightColor = System.Drawing.Color.Black
      Me.KouonkiOndo1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.KouonkiOndo1.Border.TopColor = System.Drawing.Color.Black
      Me.KouonkiOndo1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.KouonkiOndo1.Height = 0.1979167!
      Me.KouonkiOndo1.HyperLink = Nothing
      Me.KouonkiOndo1.Left = 2.368274!
      Me.KouonkiOndo1.Name = "KouonkiOndo1"
      Me.KouonkiOndo1.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.KouonkiOndo1.Text = ""
      Me.KouonkiOndo1.Top = 4.991468!
      Me.KouonkiOndo1.Width = 0.6666667!
      '
      'KouonkiTyou1
      '
      Me.KouonkiTyou1.Border.BottomColor = System.Drawing.Color.Black
      Me.KouonkiTyou1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.KouonkiTyou1.Border.LeftColor = System.Drawing.Color.Black
      Me.KouonkiTyou1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.KouonkiTyou1.Border.RightColor = System.Drawing.Color.Black
      Me.KouonkiTyou1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.KouonkiTyou1.Border.TopColor = System.Drawing.Color.Black
      Me.KouonkiTyou1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.KouonkiTyou1.Height = 0.1979167!
      Me.KouonkiTyou1.HyperLink = Nothing
      Me.KouonkiTyou1.Left = 2.368274!
      Me.KouonkiTyou1.Name = "KouonkiTyou1"
      Me.KouonkiTyou1.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.KouonkiTyou1.Text = ""
      Me.KouonkiTyou1.Top = 5.220636!
      Me.KouonkiTyou1.Width = 0.6666667!
      '
      'T_RinkaiSC
      '
      Me.T_RinkaiSC.Border.BottomColor = System.Drawing.Color.Black
      Me.T_RinkaiSC.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_RinkaiSC.Border.LeftColor = System.Drawing.Color.Black
      Me.T_RinkaiSC.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_RinkaiSC.Border.RightColor = System.Drawing.Color.Black
      Me.T_RinkaiSC.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_RinkaiSC.Border.TopColor = System.Drawing.Color.Black
      Me.T_RinkaiSC.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_RinkaiSC.Height = 0.1979167!
      Me.T_RinkaiSC.HyperLink = Nothing
      Me.T_RinkaiSC.Left = 3.034943!
      Me.T_RinkaiSC.Name = "T_RinkaiSC"
      Me.T_RinkaiSC.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.T_RinkaiSC.Text = ""
      Me.T_RinkaiSC.Top = 4.772718!
      Me.T_RinkaiSC.Width = 0.40625!
      '
      'T_KouonkiOndo1
      '
      Me.T_KouonkiOndo1.Border.BottomColor = System.Drawing.Color.Black
      Me.T_KouonkiOndo1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_KouonkiOndo1.Border.LeftColor = System.Drawing.Color.Black
      Me.T_KouonkiOndo1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_KouonkiOndo1.Border.RightColor = System.Drawing.Color.Black
      Me.T_KouonkiOndo1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_KouonkiOndo1.Border.TopColor = System.Drawing.Color.Black
      Me.T_KouonkiOndo1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_KouonkiOndo1.Height = 0.1979167!
      Me.T_KouonkiOndo1.HyperLink = Nothing
      Me.T_KouonkiOndo1.Left = 3.034943!
      Me.T_KouonkiOndo1.Name = "T_KouonkiOndo1"
      Me.T_KouonkiOndo1.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.T_KouonkiOndo1.Text = ""
      Me.T_KouonkiOndo1.Top = 4.991468!
      Me.T_KouonkiOndo1.Width = 0.40625!
      '
      'T_KouonkiTyou1
      '
      Me.T_KouonkiTyou1.Border.BottomColor = System.Drawing.Color.Black
      Me.T_KouonkiTyou1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_KouonkiTyou1.Border.LeftColor = System.Drawing.Color.Black
      Me.T_KouonkiTyou1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_KouonkiTyou1.Border.RightColor = System.Drawing.Color.Black
      Me.T_KouonkiTyou1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_KouonkiTyou1.Border.TopColor = System.Drawing.Color.Black
      Me.T_KouonkiTyou1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_KouonkiTyou1.Height = 0.1979167!
      Me.T_KouonkiTyou1.HyperLink = Nothing
      Me.T_KouonkiTyou1.Left = 3.034943!
      Me.T_KouonkiTyou1.Name = "T_KouonkiTyou1"
      Me.T_KouonkiTyou1.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.T_KouonkiTyou1.Text = ""
      Me.T_KouonkiTyou1.Top = 5.220636!
      Me.T_KouonkiTyou1.Width = 0.40625!
      '
      'Label63
      '
      Me.Label63.Border.BottomColor = System.Drawing.Color.Black
      Me.Label63.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label63.Border.LeftColor = System.Drawing.Color.Black
      Me.Label63.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label63.Border.RightColor = System.Drawing.Color.Black
      Me.Label63.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label63.Border.TopColor = System.Drawing.Color.Black
      Me.Label63.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label63.Height = 0.1979167!
      Me.Label63.HyperLink = Nothing
      Me.Label63.Left = 4.159943!
      Me.Label63.Name = "Label63"
      Me.Label63.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label63.Text = "低温季 tC2："
      Me.Label63.Top = 4.991468!
      Me.Label63.Width = 0.8020833!
      '
      'TeionkiOndo2
      '
      Me.TeionkiOndo2.Border.BottomColor = System.Drawing.Color.Black
      Me.TeionkiOndo2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TeionkiOndo2.Border.LeftColor = System.Drawing.Color.Black
      Me.TeionkiOndo2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TeionkiOndo2.Border.RightColor = System.Drawing.Color.Black
      Me.TeionkiOndo2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TeionkiOndo2.Border.TopColor = System.Drawing.Color.Black
      Me.TeionkiOndo2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TeionkiOndo2.Height = 0.1979167!
      Me.TeionkiOndo2.HyperLink = Nothing
      Me.TeionkiOndo2.Left = 4.962025!
      Me.TeionkiOndo2.Name = "TeionkiOndo2"
      Me.TeionkiOndo2.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.TeionkiOndo2.Text = ""
      Me.TeionkiOndo2.Top = 4.991468!
      Me.TeionkiOndo2.Width = 0.6979167!
      '
      'T_TeionkiOndo2
      '
      Me.T_TeionkiOndo2.Border.BottomColor = System.Drawing.Color.Black
      Me.T_TeionkiOndo2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_TeionkiOndo2.Border.LeftColor = System.Drawing.Color.Black
      Me.T_TeionkiOndo2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_TeionkiOndo2.Border.RightColor = System.Drawing.Color.Black
      Me.T_TeionkiOndo2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_TeionkiOndo2.Border.TopColor = System.Drawing.Color.Black
      Me.T_TeionkiOndo2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_TeionkiOndo2.Height = 0.1979167!
      Me.T_TeionkiOndo2.HyperLink = Nothing
      Me.T_TeionkiOndo2.Left = 5.659942!
      Me.T_TeionkiOndo2.Name = "T_TeionkiOndo2"
      Me.T_TeionkiOndo2.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.T_TeionkiOndo2.Text = ""
      Me.T_TeionkiOndo2.Top = 4.991468!
      Me.T_TeionkiOndo2.Width = 0.40625!
      '
      'Label68
      '
      Me.Label68.Border.BottomColor = System.Drawing.Color.Black
      Me.Label68.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label68.Border.LeftColor = System.Drawing.Color.Black
      Me.Label68.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label68.Border.RightColor = System.Drawing.Color.Black
      Me.Label68.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label68.Border.TopColor = System.Drawing.Color.Black
      Me.Label68.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label68.Height = 0.1979167!
      Me.Label68.HyperLink = Nothing
      Me.Label68.Left = 4.159943!
      Me.Label68.Name = "Label68"
      Me.Label68.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.Label68.Text = "低温季 TC2："
      Me.Label68.Top = 5.220636!
      Me.Label68.Width = 0.8020833!
      '
      'TeionkiTyou2
      '
      Me.TeionkiTyou2.Border.BottomColor = System.Drawing.Color.Black
      Me.TeionkiTyou2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TeionkiTyou2.Border.LeftColor = System.Drawing.Color.Black
      Me.TeionkiTyou2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TeionkiTyou2.Border.RightColor = System.Drawing.Color.Black
      Me.TeionkiTyou2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TeionkiTyou2.Border.TopColor = System.Drawing.Color.Black
      Me.TeionkiTyou2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.TeionkiTyou2.Height = 0.1979167!
      Me.TeionkiTyou2.HyperLink = Nothing
      Me.TeionkiTyou2.Left = 4.962025!
      Me.TeionkiTyou2.Name = "TeionkiTyou2"
      Me.TeionkiTyou2.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.TeionkiTyou2.Text = ""
      Me.TeionkiTyou2.Top = 5.220636!
      Me.TeionkiTyou2.Width = 0.6979167!
      '
      'T_TeionkiTyou2
      '
      Me.T_TeionkiTyou2.Border.BottomColor = System.Drawing.Color.Black
      Me.T_TeionkiTyou2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_TeionkiTyou2.Border.LeftColor = System.Drawing.Color.Black
      Me.T_TeionkiTyou2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_TeionkiTyou2.Border.RightColor = System.Drawing.Color.Black
      Me.T_TeionkiTyou2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_TeionkiTyou2.Border.TopColor = System.Drawing.Color.Black
      Me.T_TeionkiTyou2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.T_TeionkiTyou2.Height = 0.1979167!
      Me.T_TeionkiTyou2.HyperLink = Nothing
      Me.T_TeionkiTyou2.Left = 5.659942!
      Me.T_TeionkiTyou2.Name = "T_TeionkiTyou2"
      Me.T_TeionkiTyou2.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.T_TeionkiTyou2.Text = ""
      Me.T_TeionkiTyou2.Top = 5.220636!
      Me.T_TeionkiTyou2.Width = 0.40625!
      '
      'Line5
      '
      Me.Line5.Border.BottomColor = System.Drawing.Color.Black
      Me.Line5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Line5.Border.LeftColor = System.Drawing.Color.Black
      Me.Line5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Line5.Border.RightColor = System.Drawing.Color.Black
      Me.Line5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Line5.Border.TopColor = System.Drawing.Color.Black
      Me.Line5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Line5.Height = 0!
      Me.Line5.Left = 0.1182743!
      Me.Line5.LineWeight = 1!
      Me.Line5.Name = "Line5"
      Me.Line5.Top = 5.458333!
      Me.Line5.Width = 6.787976!
      Me.Line5.X1 = 0.1182743!
      Me.Line5.X2 = 6.90625!
      Me.Line5.Y1 = 5.458333!
      Me.Line5.Y2 = 5.458333!
      '
      'Label64
      '
      Me.Label64.Border.BottomColor = System.Drawing.Color.Black
      Me.Label64.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label64.Border.LeftColor = System.Drawing.Color.Black
      Me.Label64.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label64.Border.RightColor = System.Drawing.Color.Black
      Me.Label64.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label64.Border.TopColor = System.Drawing.Color.Black
      Me.Label64.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label64.Height = 0.125!
      Me.Label64.HyperLink = Nothing
      Me.Label64.Left = 3.166667!
      Me.Label64.Name = "Label64"
      Me.Label64.Style = "ddo-char-set: 128; font-size: 6.75pt; font-family: ＭＳ 明朝; "
      Me.Label64.Text = "2"
      Me.Label64.Top = 3.958334!
      Me.Label64.Width = 0.125!
      '
      'Label67
      '
      Me.Label67.Border.BottomColor = System.Drawing.Color.Black
      Me.Label67.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label67.Border.LeftColor = System.Drawing.Color.Black
      Me.Label67.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label67.Border.RightColor = System.Drawing.Color.Black
      Me.Label67.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label67.Border.TopColor = System.Drawing.Color.Black
      Me.Label67.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.Label67.Height = 0.125!
      Me.Label67.HyperLink = Nothing
      Me.Label67.Left = 6.458333!
      Me.Label67.Name = "Label67"
      Me.Label67.Style = "ddo-char-set: 128; font-size: 6.75pt; font-family: ＭＳ 明朝; "
      Me.Label67.Text = "2"
      Me.Label67.Top = 3.958334!
      Me.Label67.Width = 0.125!
      '
      'DanseiJyu
      '
      Me.DanseiJyu.Border.BottomColor = System.Drawing.Color.Black
      Me.DanseiJyu.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.DanseiJyu.Border.LeftColor = System.Drawing.Color.Black
      Me.DanseiJyu.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.DanseiJyu.Border.RightColor = System.Drawing.Color.Black
      Me.DanseiJyu.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.DanseiJyu.Border.TopColor = System.Drawing.Color.Black
      Me.DanseiJyu.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.DanseiJyu.Height = 0.1979167!
      Me.DanseiJyu.HyperLink = Nothing
      Me.DanseiJyu.Left = 2.024525!
      Me.DanseiJyu.Name = "DanseiJyu"
      Me.DanseiJyu.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
      Me.DanseiJyu.Text = "×10"
      Me.DanseiJyu.Top = 0.8248027!
      Me.DanseiJyu.Width = 0.3125!
      '
      'DanseiSanjo
      '
      Me.DanseiSanjo.Border.BottomColor = System.Drawing.Color.Black
      Me.DanseiSanjo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.DanseiSanjo.Border.LeftColor = System.Drawing.Color.Black
      Me.DanseiSanjo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.DanseiSanjo.Border.RightColor = System.Drawing.Color.Black
      Me.DanseiSanjo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.DanseiSanjo.Border.TopColor = System.Drawing.Color.Black
      Me.DanseiSanjo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
      Me.DanseiSanjo.Height = 0.125!
      Me.DanseiSanjo.HyperLink = Nothing
      Me.DanseiSanjo.Left = 2.333334!

  End Sub

End Class
