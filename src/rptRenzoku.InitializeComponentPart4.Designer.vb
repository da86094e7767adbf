Partial Public Class rptRenzoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'KeisanTyakuhyou
        '
        Me.KeisanTyakuhyou.Border.LeftColor = System.Drawing.Color.Black
        Me.KeisanTyakuhyou.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.KeisanTyakuhyou.Border.RightColor = System.Drawing.Color.Black
        Me.KeisanTyakuhyou.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.KeisanTyakuhyou.Border.TopColor = System.Drawing.Color.Black
        Me.KeisanTyakuhyou.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.KeisanTyakuhyou.Height = 0.1979167!
        Me.KeisanTyakuhyou.HyperLink = Nothing
        Me.KeisanTyakuhyou.Left = 5.364584!
        Me.KeisanTyakuhyou.Name = "KeisanTyakuhyou"
        Me.KeisanTyakuhyou.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.KeisanTyakuhyou.Text = ""
        Me.KeisanTyakuhyou.Top = 3.417075!
        Me.KeisanTyakuhyou.Width = 0.7395833!
        '
        'T_OndoMin
        '
        Me.T_OndoMin.Border.BottomColor = System.Drawing.Color.Black
        Me.T_OndoMin.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_OndoMin.Border.LeftColor = System.Drawing.Color.Black
        Me.T_OndoMin.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_OndoMin.Border.RightColor = System.Drawing.Color.Black
        Me.T_OndoMin.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_OndoMin.Border.TopColor = System.Drawing.Color.Black
        Me.T_OndoMin.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_OndoMin.Height = 0.1979167!
        Me.T_OndoMin.HyperLink = Nothing
        Me.T_OndoMin.Left = 0.3958334!
        Me.T_OndoMin.Name = "T_OndoMin"
        Me.T_OndoMin.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_OndoMin.Text = ""
        Me.T_OndoMin.Top = 3.646243!
        Me.T_OndoMin.Width = 0.4479167!
        '
        'T_OndoMax
        '
        Me.T_OndoMax.Border.BottomColor = System.Drawing.Color.Black
        Me.T_OndoMax.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_OndoMax.Border.LeftColor = System.Drawing.Color.Black
        Me.T_OndoMax.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_OndoMax.Border.RightColor = System.Drawing.Color.Black
        Me.T_OndoMax.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_OndoMax.Border.TopColor = System.Drawing.Color.Black
        Me.T_OndoMax.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_OndoMax.Height = 0.1979167!
        Me.T_OndoMax.HyperLink = Nothing
        Me.T_OndoMax.Left = 1.197917!
        Me.T_OndoMax.Name = "T_OndoMax"
        Me.T_OndoMax.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_OndoMax.Text = ""
        Me.T_OndoMax.Top = 3.646243!
        Me.T_OndoMax.Width = 0.4479167!
        '
        'T_OndoStep
        '
        Me.T_OndoStep.Border.BottomColor = System.Drawing.Color.Black
        Me.T_OndoStep.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_OndoStep.Border.LeftColor = System.Drawing.Color.Black
        Me.T_OndoStep.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_OndoStep.Border.RightColor = System.Drawing.Color.Black
        Me.T_OndoStep.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_OndoStep.Border.TopColor = System.Drawing.Color.Black
        Me.T_OndoStep.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_OndoStep.Height = 0.1979167!
        Me.T_OndoStep.HyperLink = Nothing
        Me.T_OndoStep.Left = 2.010418!
        Me.T_OndoStep.Name = "T_OndoStep"
        Me.T_OndoStep.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_OndoStep.Text = ""
        Me.T_OndoStep.Top = 3.646243!
        Me.T_OndoStep.Width = 0.4479167!
        '
        'T_KeisanTyakuhyou
        '
        Me.T_KeisanTyakuhyou.Border.BottomColor = System.Drawing.Color.Black
        Me.T_KeisanTyakuhyou.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_KeisanTyakuhyou.Border.LeftColor = System.Drawing.Color.Black
        Me.T_KeisanTyakuhyou.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_KeisanTyakuhyou.Border.RightColor = System.Drawing.Color.Black
        Me.T_KeisanTyakuhyou.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_KeisanTyakuhyou.Border.TopColor = System.Drawing.Color.Black
        Me.T_KeisanTyakuhyou.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_KeisanTyakuhyou.Height = 0.1979167!
        Me.T_KeisanTyakuhyou.HyperLink = Nothing
        Me.T_KeisanTyakuhyou.Left = 5.364584!
        Me.T_KeisanTyakuhyou.Name = "T_KeisanTyakuhyou"
        Me.T_KeisanTyakuhyou.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_KeisanTyakuhyou.Text = ""
        Me.T_KeisanTyakuhyou.Top = 3.646243!
        Me.T_KeisanTyakuhyou.Width = 0.7395833!
        '
        'Label49
        '
        Me.Label49.Border.BottomColor = System.Drawing.Color.Black
        Me.Label49.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label49.Border.LeftColor = System.Drawing.Color.Black
        Me.Label49.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label49.Border.RightColor = System.Drawing.Color.Black
        Me.Label49.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label49.Border.TopColor = System.Drawing.Color.Black
        Me.Label49.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label49.Height = 0.1979167!
        Me.Label49.HyperLink = Nothing
        Me.Label49.Left = 0.3958334!
        Me.Label49.Name = "Label49"
        Me.Label49.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label49.Text = ""
        Me.Label49.Top = 3.417075!
        Me.Label49.Width = 0.4479167!
        '
        'Label50
        '
        Me.Label50.Border.BottomColor = System.Drawing.Color.Black
        Me.Label50.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label50.Border.LeftColor = System.Drawing.Color.Black
        Me.Label50.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label50.Border.RightColor = System.Drawing.Color.Black
        Me.Label50.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label50.Border.TopColor = System.Drawing.Color.Black
        Me.Label50.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label50.Height = 0.1979167!
        Me.Label50.HyperLink = Nothing
        Me.Label50.Left = 1.197917!
        Me.Label50.Name = "Label50"
        Me.Label50.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label50.Text = ""
        Me.Label50.Top = 3.417075!
        Me.Label50.Width = 0.4479167!
        '
        'Label51
        '
        Me.Label51.Border.BottomColor = System.Drawing.Color.Black
        Me.Label51.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label51.Border.LeftColor = System.Drawing.Color.Black
        Me.Label51.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label51.Border.RightColor = System.Drawing.Color.Black
        Me.Label51.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label51.Border.TopColor = System.Drawing.Color.Black
        Me.Label51.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label51.Height = 0.1979167!
        Me.Label51.HyperLink = Nothing
        Me.Label51.Left = 2.010418!
        Me.Label51.Name = "Label51"
        Me.Label51.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label51.Text = ""
        Me.Label51.Top = 3.417075!
        Me.Label51.Width = 0.4479167!
        '
        'Label52
        '
        Me.Label52.Border.BottomColor = System.Drawing.Color.Black
        Me.Label52.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label52.Border.LeftColor = System.Drawing.Color.Black
        Me.Label52.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label52.Border.RightColor = System.Drawing.Color.Black
        Me.Label52.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label52.Border.TopColor = System.Drawing.Color.Black
        Me.Label52.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label52.Height = 0.1979167!
        Me.Label52.HyperLink = Nothing
        Me.Label52.Left = 0.3958334!
        Me.Label52.Name = "Label52"
        Me.Label52.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label52.Text = ""
        Me.Label52.Top = 3.417075!
        Me.Label52.Width = 0.4479167!
        '
        'Label53
        '
        Me.Label53.Border.BottomColor = System.Drawing.Color.Black
        Me.Label53.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label53.Border.LeftColor = System.Drawing.Color.Black
        Me.Label53.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label53.Border.RightColor = System.Drawing.Color.Black
        Me.Label53.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label53.Border.TopColor = System.Drawing.Color.Black
        Me.Label53.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label53.Height = 0.1979167!
        Me.Label53.HyperLink = Nothing
        Me.Label53.Left = 1.197917!
        Me.Label53.Name = "Label53"
        Me.Label53.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label53.Text = ""
        Me.Label53.Top = 3.417075!
        Me.Label53.Width = 0.4479167!
        '
        'Label54
        '
        Me.Label54.Border.BottomColor = System.Drawing.Color.Black
        Me.Label54.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label54.Border.LeftColor = System.Drawing.Color.Black
        Me.Label54.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label54.Border.RightColor = System.Drawing.Color.Black
        Me.Label54.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label54.Border.TopColor = System.Drawing.Color.Black
        Me.Label54.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label54.Height = 0.1979167!
        Me.Label54.HyperLink = Nothing
        Me.Label54.Left = 2.010418!
        Me.Label54.Name = "Label54"
        Me.Label54.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label54.Text = ""
        Me.Label54.Top = 3.417075!
        Me.Label54.Width = 0.4479167!
        '
        'OndoMin
        '
        Me.OndoMin.Border.BottomColor = System.Drawing.Color.Black
        Me.OndoMin.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.OndoMin.Border.LeftColor = System.Drawing.Color.Black
        Me.OndoMin.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.OndoMin.Border.RightColor = System.Drawing.Color.Black
        Me.OndoMin.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.OndoMin.Border.TopColor = System.Drawing.Color.Black
        Me.OndoMin.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.OndoMin.Height = 0.1979167!
        Me.OndoMin.HyperLink = Nothing
        Me.OndoMin.Left = 0.3958334!
        Me.OndoMin.Name = "OndoMin"
        Me.OndoMin.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.OndoMin.Text = ""
        Me.OndoMin.Top = 3.417075!
        Me.OndoMin.Width = 0.4479167!
        '
        'OndoMax
        '
        Me.OndoMax.Border.BottomColor = System.Drawing.Color.Black
        Me.OndoMax.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.OndoMax.Border.LeftColor = System.Drawing.Color.Black
        Me.OndoMax.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.OndoMax.Border.RightColor = System.Drawing.Color.Black
        Me.OndoMax.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.OndoMax.Border.TopColor = System.Drawing.Color.Black
        Me.OndoMax.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.OndoMax.Height = 0.1979167!
        Me.OndoMax.HyperLink = Nothing
        Me.OndoMax.Left = 1.197917!
        Me.OndoMax.Name = "OndoMax"
        Me.OndoMax.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.OndoMax.Text = ""
        Me.OndoMax.Top = 3.417075!
        Me.OndoMax.Width = 0.4479167!
        '
        'OndoStep
        '
        Me.OndoStep.Border.BottomColor = System.Drawing.Color.Black
        Me.OndoStep.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.OndoStep.Border.LeftColor = System.Drawing.Color.Black
        Me.OndoStep.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.OndoStep.Border.RightColor = System.Drawing.Color.Black
        Me.OndoStep.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.OndoStep.Border.TopColor = System.Drawing.Color.Black
        Me.OndoStep.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.OndoStep.Height = 0.1979167!
        Me.OndoStep.HyperLink = Nothing
        Me.OndoStep.Left = 2.010418!
        Me.OndoStep.Name = "OndoStep"
        Me.OndoStep.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.OndoStep.Text = ""
        Me.OndoStep.Top = 3.417075!
        Me.OndoStep.Width = 0.4479167!
        '
        'Fusoku
        '
        Me.Fusoku.Border.BottomColor = System.Drawing.Color.Black
        Me.Fusoku.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Fusoku.Border.LeftColor = System.Drawing.Color.Black
        Me.Fusoku.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Fusoku.Border.RightColor = System.Drawing.Color.Black
        Me.Fusoku.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Fusoku.Border.TopColor = System.Drawing.Color.Black
        Me.Fusoku.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Fusoku.Height = 0.1979167!
        Me.Fusoku.HyperLink = Nothing
        Me.Fusoku.Left = 3.604169!
        Me.Fusoku.Name = "Fusoku"
        Me.Fusoku.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Fusoku.Text = ""
        Me.Fusoku.Top = 3.417075!
        Me.Fusoku.Width = 0.5729167!
        '
        'T_Size
        '
        Me.T_Size.Border.BottomColor = System.Drawing.Color.Black
        Me.T_Size.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Size.Border.LeftColor = System.Drawing.Color.Black
        Me.T_Size.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Size.Border.RightColor = System.Drawing.Color.Black
        Me.T_Size.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Size.Border.TopColor = System.Drawing.Color.Black
        Me.T_Size.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Size.Height = 0.1979167!
        Me.T_Size.HyperLink = Nothing
        Me.T_Size.Left = 0.7812503!
        Me.T_Size.Name = "T_Size"
        Me.T_Size.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_Size.Text = ""
        Me.T_Size.Top = 1.083742!
        Me.T_Size.Width = 0.53125!
        '
        'T_Dansei
        '
        Me.T_Dansei.Border.BottomColor = System.Drawing.Color.Black
        Me.T_Dansei.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Dansei.Border.LeftColor = System.Drawing.Color.Black
        Me.T_Dansei.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Dansei.Border.RightColor = System.Drawing.Color.Black
        Me.T_Dansei.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Dansei.Border.TopColor = System.Drawing.Color.Black
        Me.T_Dansei.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Dansei.Height = 0.1979167!
        Me.T_Dansei.HyperLink = Nothing
        Me.T_Dansei.Left = 1.447916!
        Me.T_Dansei.Name = "T_Dansei"
        Me.T_Dansei.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_Dansei.Text = ""
        Me.T_Dansei.Top = 1.083742!
        Me.T_Dansei.Width = 0.7708333!
        '
        'T_Boucyo
        '
        Me.T_Boucyo.Border.BottomColor = System.Drawing.Color.Black
        Me.T_Boucyo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Boucyo.Border.LeftColor = System.Drawing.Color.Black
        Me.T_Boucyo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Boucyo.Border.RightColor = System.Drawing.Color.Black
        Me.T_Boucyo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Boucyo.Border.TopColor = System.Drawing.Color.Black
        Me.T_Boucyo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Boucyo.Height = 0.1979167!
        Me.T_Boucyo.HyperLink = Nothing
        Me.T_Boucyo.Left = 2.822916!
        Me.T_Boucyo.Name = "T_Boucyo"
        Me.T_Boucyo.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_Boucyo.Text = ""
        Me.T_Boucyo.Top = 1.083742!
        Me.T_Boucyo.Width = 0.7916667!
        '
        'T_GoukeiDanmen
        '
        Me.T_GoukeiDanmen.Border.BottomColor = System.Drawing.Color.Black
        Me.T_GoukeiDanmen.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_GoukeiDanmen.Border.LeftColor = System.Drawing.Color.Black
        Me.T_GoukeiDanmen.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_GoukeiDanmen.Border.RightColor = System.Drawing.Color.Black
        Me.T_GoukeiDanmen.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_GoukeiDanmen.Border.TopColor = System.Drawing.Color.Black
        Me.T_GoukeiDanmen.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_GoukeiDanmen.Height = 0.1979167!
        Me.T_GoukeiDanmen.HyperLink = Nothing
        Me.T_GoukeiDanmen.Left = 4.052084!
        Me.T_GoukeiDanmen.Name = "T_GoukeiDanmen"
        Me.T_GoukeiDanmen.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_GoukeiDanmen.Text = ""
        Me.T_GoukeiDanmen.Top = 1.083742!
        Me.T_GoukeiDanmen.Width = 0.5208333!
        '
        'T_tyokkei
        '
        Me.T_tyokkei.Border.BottomColor = System.Drawing.Color.Black
        Me.T_tyokkei.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_tyokkei.Border.LeftColor = System.Drawing.Color.Black
        Me.T_tyokkei.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_tyokkei.Border.RightColor = System.Drawing.Color.Black
        Me.T_tyokkei.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_tyokkei.Border.TopColor = System.Drawing.Color.Black
        Me.T_tyokkei.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_tyokkei.Height = 0.1979167!
        Me.T_tyokkei.HyperLink = Nothing
        Me.T_tyokkei.Left = 4.895833!
        Me.T_tyokkei.Name = "T_tyokkei"
        Me.T_tyokkei.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_tyokkei.Text = ""
        Me.T_tyokkei.Top = 1.083742!
        Me.T_tyokkei.Width = 0.4375!
        '
        'T_Jyuuryou
        '
        Me.T_Jyuuryou.Border.BottomColor = System.Drawing.Color.Black
        Me.T_Jyuuryou.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Jyuuryou.Border.LeftColor = System.Drawing.Color.Black
        Me.T_Jyuuryou.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Jyuuryou.Border.RightColor = System.Drawing.Color.Black
        Me.T_Jyuuryou.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Jyuuryou.Border.TopColor = System.Drawing.Color.Black
        Me.T_Jyuuryou.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Jyuuryou.Height = 0.2083334!
        Me.T_Jyuuryou.HyperLink = Nothing
        Me.T_Jyuuryou.Left = 5.510417!
        Me.T_Jyuuryou.Name = "T_Jyuuryou"
        Me.T_Jyuuryou.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_Jyuuryou.Text = ""
        Me.T_Jyuuryou.Top = 1.083742!
        Me.T_Jyuuryou.Width = 0.53125!
        '
        'T_Tyouryoku
        '
        Me.T_Tyouryoku.Border.BottomColor = System.Drawing.Color.Black
        Me.T_Tyouryoku.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Tyouryoku.Border.LeftColor = System.Drawing.Color.Black
        Me.T_Tyouryoku.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Tyouryoku.Border.RightColor = System.Drawing.Color.Black
        Me.T_Tyouryoku.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Tyouryoku.Border.TopColor = System.Drawing.Color.Black
        Me.T_Tyouryoku.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.T_Tyouryoku.Height = 0.1979167!
        Me.T_Tyouryoku.HyperLink = Nothing
        Me.T_Tyouryoku.Left = 6.229167!
        Me.T_Tyouryoku.Name = "T_Tyouryoku"
        Me.T_Tyouryoku.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_Tyouryoku.Text = ""
        Me.T_Tyouryoku.Top = 1.083742!
        Me.T_Tyouryoku.Width = 0.6041667!
        '
        'Label293
        '
        Me.Label293.Border.BottomColor = System.Drawing.Color.Black
        Me.Label293.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label293.Border.LeftColor = System.Drawing.Color.Black
        Me.Label293.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label293.Border.RightColor = System.Drawing.Color.Black
        Me.Label293.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label293.Border.TopColor = System.Drawing.Color.Black
        Me.Label293.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label293.Height = 0.125!
        Me.Label293.HyperLink = Nothing
        Me.Label293.Left = 2.037975!
        Me.Label293.Name = "Label293"
        Me.Label293.Style = "ddo-char-set: 128; font-size: 6.75pt; font-family: ＭＳ 明朝; "
        Me.Label293.Text = "2"
        Me.Label293.Top = 1.061022!
        Me.Label293.Width = 0.125!
        '
        'Label48
        '
        Me.Label48.Border.BottomColor = System.Drawing.Color.Black
        Me.Label48.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label48.Border.LeftColor = System.Drawing.Color.Black
        Me.Label48.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label48.Border.RightColor = System.Drawing.Color.Black
        Me.Label48.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label48.Border.TopColor = System.Drawing.Color.Black
        Me.Label48.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label48.Height = 0.125!
        Me.Label48.HyperLink = Nothing
        Me.Label48.Left = 4.381725!
        Me.Label48.Name = "Label48"
        Me.Label48.Style = "ddo-char-set: 128; font-size: 6.75pt; font-family: ＭＳ 明朝; "
        Me.Label48.Text = "2"
        Me.Label48.Top = 1.061022!
        Me.Label48.Width = 0.125!
        '
        'Label58
        '
        Me.Label58.Border.BottomColor = System.Drawing.Color.Black
        Me.Label58.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label58.Border.LeftColor = System.Drawing.Color.Black
        Me.Label58.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label58.Border.RightColor = System.Drawing.Color.Black
        Me.Label58.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label58.Border.TopColor = System.Drawing.Color.Black
        Me.Label58.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label58.Height = 0.125!
        Me.Label58.HyperLink = Nothing
        Me.Label58.Left = 3.704642!
        Me.Label58.Name = "Label58"
        Me.Label58.Style = "ddo-char-set: 128; font-size: 6.75pt; font-family: ＭＳ 明朝; "
        Me.Label58.Text = "2"
        Me.Label58.Top = 2.436023!
        Me.Label58.Width = 0.125!
        '
        'Label59
        '
        Me.Label59.Border.BottomColor = System.Drawing.Color.Black
        Me.Label59.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label59.Border.LeftColor = System.Drawing.Color.Black
        Me.Label59.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label59.Border.RightColor = System.Drawing.Color.Black
        Me.Label59.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label59.Border.TopColor = System.Drawing.Color.Black
        Me.Label59.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label59.Height = 0.125!
        Me.Label59.HyperLink = Nothing
        Me.Label59.Left = 5.652559!
        Me.Label59.Name = "Label59"
        Me.Label59.Style = "ddo-char-set: 128; font-size: 6.75pt; font-family: ＭＳ 明朝; "
        Me.Label59.Text = "2"
        Me.Label59.Top = 2.436023!
        Me.Label59.Width = 0.1041667!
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
        Me.Label60.Height = 0.1666667!
        Me.Label60.HyperLink = Nothing
        Me.Label60.Left = 0.1145833!
        Me.Label60.Name = "Label60"
        Me.Label60.Style = "font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.Label60.Text = "** 初期計算結果 **"
        Me.Label60.Top = 4.260828!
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
        Me.Label61.Left = 0.1145836!
        Me.Label61.Name = "Label61"
        Me.Label61.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label61.Text = "単位断面積長さ当り重量 δ："
        Me.Label61.Top = 4.562912!
        Me.Label61.Width = 1.71875!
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
        Me.TaniJyuryo.Left = 1.833333!
        Me.TaniJyuryo.Name = "TaniJyuryo"
        Me.TaniJyuryo.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.TaniJyuryo.Text = ""
        Me.TaniJyuryo.Top = 4.562912!
        Me.TaniJyuryo.Width = 0.6458333!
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
        Me.T_Tanijyuryo.Left = 2.500002!
        Me.T_Tanijyuryo.Name = "T_Tanijyuryo"
        Me.T_Tanijyuryo.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_Tanijyuryo.Text = ""
        Me.T_Tanijyuryo.Top = 4.562912!
        Me.T_Tanijyuryo.Width = 0.8229167!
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
        Me.Label69.Left = 3.635418!
        Me.Label69.Name = "Label69"
        Me.Label69.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label69.Text = "単位断面積当り張力 f1 ："
        Me.Label69.Top = 4.562912!
        Me.Label69.Width = 1.5625!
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
        Me.TaniTyouryoku.Left = 5.197918!
        Me.TaniTyouryoku.Name = "TaniTyouryoku"
        Me.TaniTyouryoku.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.TaniTyouryoku.Text = ""
        Me.TaniTyouryoku.Top = 4.562912!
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
        Me.T_TaniTyouryoku.Left = 5.989584!
        Me.T_TaniTyouryoku.Name = "T_TaniTyouryoku"
        Me.T_TaniTyouryoku.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.T_TaniTyouryoku.Text = ""
        Me.T_TaniTyouryoku.Top = 4.562912!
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
        Me.Label77.Left = 0.1145836!
        Me.Label77.Name = "Label77"
        Me.Label77.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label77.Text = "(初期設定負荷係数)"
        Me.Label77.Top = 4.833745!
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
        Me.Label78.Left = 0.1145836!
        Me.Label78.Name = "Label78"
        Me.Label78.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label78.Text = "(計算状態負荷係数)"
        Me.Label78.Top = 5.031661!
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
        Me.Label79.Left = 1.541666!
        Me.Label79.Name = "Label79"
        Me.Label79.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label79.Text = "高温季 qh ："
        Me.Label79.Top = 4.833745!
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
        Me.Label80.Left = 1.541666!
        Me.Label80.Name = "Label80"
        Me.Label80.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label80.Text = "       qk ："
        Me.Label80.Top = 5.021245!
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
        Me.KouonkiQh.Left = 2.34375!
        Me.KouonkiQh.Name = "KouonkiQh"
        Me.KouonkiQh.Style = "text-align: left; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.KouonkiQh.Text = ""
        Me.KouonkiQh.Top = 4.833745!
        Me.KouonkiQh.Width = 0.7291667!
        '
        'FukaQk
        '
        Me.FukaQk.Border.BottomColor = System.Drawing.Color.Black
        Me.FukaQk.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.FukaQk.Border.LeftColor = System.Drawing.Color.Black
        Me.FukaQk.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.FukaQk.Border.RightColor = System.Drawing.Color.Black
    End Sub

End Class
