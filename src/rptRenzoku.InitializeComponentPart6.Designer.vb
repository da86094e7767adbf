Partial Public Class rptRenzoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.Label37.Border.RightColor = System.Drawing.Color.Black
        Me.Label37.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label37.Border.TopColor = System.Drawing.Color.Black
        Me.Label37.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label37.Height = 0.1666667!
        Me.Label37.HyperLink = Nothing
        Me.Label37.Left = 3.447916!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label37.Text = "t ：温度[℃]"
        Me.Label37.Top = 0.583744!
        Me.Label37.Width = 0.7916667!
        Me.Label38.Border.BottomColor = System.Drawing.Color.Black
        Me.Label38.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label38.Border.LeftColor = System.Drawing.Color.Black
        Me.Label38.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label38.Border.RightColor = System.Drawing.Color.Black
        Me.Label38.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label38.Border.TopColor = System.Drawing.Color.Black
        Me.Label38.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label38.Height = 0.1666667!
        Me.Label38.HyperLink = Nothing
        Me.Label38.Left = 4.333333!
        Me.Label38.Name = "Label38"
        Me.Label38.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label38.Text = "d ：弛度[m]"
        Me.Label38.Top = 0.583744!
        Me.Label38.Width = 0.71875!
        Me.lbl_Tyou.Border.BottomColor = System.Drawing.Color.Black
        Me.lbl_Tyou.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lbl_Tyou.Border.LeftColor = System.Drawing.Color.Black
        Me.lbl_Tyou.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lbl_Tyou.Border.RightColor = System.Drawing.Color.Black
        Me.lbl_Tyou.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lbl_Tyou.Border.TopColor = System.Drawing.Color.Black
        Me.lbl_Tyou.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lbl_Tyou.Height = 0.1666667!
        Me.lbl_Tyou.HyperLink = Nothing
        Me.lbl_Tyou.Left = 5.145834!
        Me.lbl_Tyou.Name = "lbl_Tyou"
        Me.lbl_Tyou.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.lbl_Tyou.Text = "T ：張力[kgf]"
        Me.lbl_Tyou.Top = 0.583744!
        Me.lbl_Tyou.Width = 0.8541667!
        Me.Label41.Border.BottomColor = System.Drawing.Color.Black
        Me.Label41.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label41.Border.LeftColor = System.Drawing.Color.Black
        Me.Label41.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label41.Border.RightColor = System.Drawing.Color.Black
        Me.Label41.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label41.Border.TopColor = System.Drawing.Color.Black
        Me.Label41.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label41.Height = 0.1666667!
        Me.Label41.HyperLink = Nothing
        Me.Label41.Left = 6.083333!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label41.Text = "L ：電線実長[m]"
        Me.Label41.Top = 0.583744!
        Me.Label41.Width = 0.96875!
        Me.SubReport1.Border.BottomColor = System.Drawing.Color.Black
        Me.SubReport1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport1.Border.LeftColor = System.Drawing.Color.Black
        Me.SubReport1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport1.Border.RightColor = System.Drawing.Color.Black
        Me.SubReport1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport1.Border.TopColor = System.Drawing.Color.Black
        Me.SubReport1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport1.CloseBorder = False
        Me.SubReport1.Height = 0.8749997!
        Me.SubReport1.Left = 0.05208329!
        Me.SubReport1.Name = "SubReport1"
        Me.SubReport1.Report = Nothing
        Me.SubReport1.ReportName = "SubReport1"
        Me.SubReport1.Top = 0.7604163!
        Me.SubReport1.Width = 6.875!
        Me.Label42.Border.BottomColor = System.Drawing.Color.Black
        Me.Label42.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label42.Border.LeftColor = System.Drawing.Color.Black
        Me.Label42.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label42.Border.RightColor = System.Drawing.Color.Black
        Me.Label42.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label42.Border.TopColor = System.Drawing.Color.Black
        Me.Label42.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label42.Height = 0.1666667!
        Me.Label42.HyperLink = Nothing
        Me.Label42.Left = 0.1041669!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label42.Text = "** 弛度張力計算結果 **"
        Me.Label42.Top = 0.2608274!
        Me.Label42.Width = 1.583333!
        Me.Line7.Border.BottomColor = System.Drawing.Color.Black
        Me.Line7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.LeftColor = System.Drawing.Color.Black
        Me.Line7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.RightColor = System.Drawing.Color.Black
        Me.Line7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.TopColor = System.Drawing.Color.Black
        Me.Line7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line7.Height = 0!
        Me.Line7.Left = 0.1041666!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.04019101!
        Me.Line7.Width = 6.765913!
        Me.Line7.X1 = 0.1041666!
        Me.Line7.X2 = 6.870079!
        Me.Line7.Y1 = 0.04019101!
        Me.Line7.Y2 = 0.04019101!
        Me.Line6.Border.BottomColor = System.Drawing.Color.Black
        Me.Line6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.LeftColor = System.Drawing.Color.Black
        Me.Line6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.RightColor = System.Drawing.Color.Black
        Me.Line6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.TopColor = System.Drawing.Color.Black
        Me.Line6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Height = 0!
        Me.Line6.Left = 0.08333329!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.4985243!
        Me.Line6.Width = 6.786746!
        Me.Line6.X1 = 0.08333329!
        Me.Line6.X2 = 6.870079!
        Me.Line6.Y1 = 0.4985243!
        Me.Line6.Y2 = 0.4985243!
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.rptDateTime, Me.txtMainTitle, Me.Line8, Me.Line9})
        Me.PageHeader1.Height = 0.2913386!
        Me.PageHeader1.Name = "PageHeader1"
        Me.rptDateTime.Border.BottomColor = System.Drawing.Color.Black
        Me.rptDateTime.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.rptDateTime.Border.LeftColor = System.Drawing.Color.Black
        Me.rptDateTime.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.rptDateTime.Border.RightColor = System.Drawing.Color.Black
        Me.rptDateTime.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.rptDateTime.Border.TopColor = System.Drawing.Color.Black
        Me.rptDateTime.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.rptDateTime.Height = 0.1979167!
        Me.rptDateTime.Left = 5.665355!
        Me.rptDateTime.Name = "rptDateTime"
        Me.rptDateTime.Style = "text-align: right; font-size: 9.75pt; font-family: ＭＳ 明朝; vertical-align: midd" & _
            "le; "
        Me.rptDateTime.Text = "平成@@年@@月@@日"
        Me.rptDateTime.Top = 0!
        Me.rptDateTime.Width = 1.354167!
        Me.txtMainTitle.Border.BottomColor = System.Drawing.Color.Black
        Me.txtMainTitle.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtMainTitle.Border.LeftColor = System.Drawing.Color.Black
        Me.txtMainTitle.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtMainTitle.Border.RightColor = System.Drawing.Color.Black
        Me.txtMainTitle.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtMainTitle.Border.TopColor = System.Drawing.Color.Black
        Me.txtMainTitle.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtMainTitle.Height = 0.1979167!
        Me.txtMainTitle.Left = 0!
        Me.txtMainTitle.Name = "txtMainTitle"
        Me.txtMainTitle.Style = "ddo-char-set: 128; font-size: 9.75pt; font-family: ＭＳ 明朝; vertical-align: middl" & _
            "e; "
        Me.txtMainTitle.Text = "* 電力線、地線、弛度張力計算書 *"
        Me.txtMainTitle.Top = 0!
        Me.txtMainTitle.Width = 4.961806!
        Me.Line8.Border.BottomColor = System.Drawing.Color.Black
        Me.Line8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.LeftColor = System.Drawing.Color.Black
        Me.Line8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.RightColor = System.Drawing.Color.Black
        Me.Line8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.TopColor = System.Drawing.Color.Black
        Me.Line8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line8.Height = 0!
        Me.Line8.Left = 0!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.1979167!
        Me.Line8.Width = 7.090551!
        Me.Line8.X1 = 0!
        Me.Line8.X2 = 7.090551!
        Me.Line8.Y1 = 0.1979167!
        Me.Line8.Y2 = 0.1979167!
        Me.Line9.Border.BottomColor = System.Drawing.Color.Black
        Me.Line9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line9.Border.LeftColor = System.Drawing.Color.Black
        Me.Line9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line9.Border.RightColor = System.Drawing.Color.Black
        Me.Line9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line9.Border.TopColor = System.Drawing.Color.Black
        Me.Line9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line9.Height = 0!
        Me.Line9.Left = 0!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.2208334!
        Me.Line9.Width = 7.090551!
        Me.Line9.X1 = 0!
        Me.Line9.X2 = 7.090551!
        Me.Line9.Y1 = 0.2208334!
        Me.Line9.Y2 = 0.2208334!
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtPageNo, Me.TextBox134, Me.TextBox136})
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        Me.txtPageNo.Border.BottomColor = System.Drawing.Color.Black
        Me.txtPageNo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageNo.Border.LeftColor = System.Drawing.Color.Black
        Me.txtPageNo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageNo.Border.RightColor = System.Drawing.Color.Black
        Me.txtPageNo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageNo.Border.TopColor = System.Drawing.Color.Black
        Me.txtPageNo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageNo.CanGrow = False
        Me.txtPageNo.Height = 0.1940104!
        Me.txtPageNo.Left = 3.708333!
        Me.txtPageNo.Name = "txtPageNo"
        Me.txtPageNo.Style = "text-align: left; font-size: 9.75pt; font-family: ＭＳ 明朝; vertical-align: middle;" & _
            " "
        Me.txtPageNo.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNo.Text = "PageNo"
        Me.txtPageNo.Top = 0.02083333!
        Me.txtPageNo.Width = 1.099702!
        Me.TextBox134.Border.BottomColor = System.Drawing.Color.Black
        Me.TextBox134.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox134.Border.LeftColor = System.Drawing.Color.Black
        Me.TextBox134.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox134.Border.RightColor = System.Drawing.Color.Black
        Me.TextBox134.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox134.Border.TopColor = System.Drawing.Color.Black
        Me.TextBox134.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox134.CanGrow = False
        Me.TextBox134.Height = 0.1940104!
        Me.TextBox134.Left = 2.28125!
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.Style = "text-align: right; font-size: 9.75pt; font-family: ＭＳ 明朝; vertical-align: middl" & _
            "e; "
        Me.TextBox134.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox134.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.TextBox134.Text = "PageNo"
        Me.TextBox134.Top = 0.02083333!
        Me.TextBox134.Width = 1.183035!
        Me.TextBox136.Border.BottomColor = System.Drawing.Color.Black
        Me.TextBox136.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox136.Border.LeftColor = System.Drawing.Color.Black
        Me.TextBox136.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox136.Border.RightColor = System.Drawing.Color.Black
        Me.TextBox136.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox136.Border.TopColor = System.Drawing.Color.Black
        Me.TextBox136.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox136.CanGrow = False
        Me.TextBox136.Height = 0.1940104!
        Me.TextBox136.Left = 3.489583!
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; vertical-align: midd" & _
            "le; "
        Me.TextBox136.Text = "/"
        Me.TextBox136.Top = 0.02083333!
        Me.TextBox136.Width = 0.1994043!
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.3937008!
        Me.PageSettings.Margins.Left = 0.7874016!
        Me.PageSettings.Margins.Right = 0.3937008!
        Me.PageSettings.Margins.Top = 0.3937008!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.086614!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; c" & _
                    "olor: Black; font-family: MS UI Gothic; ddo-char-set: 128; ", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 14pt; font-weight: bold; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
        CType(Me.RenNO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SUSorSTR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RenS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RenH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TKS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.H1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TKS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.H2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TKS3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.H3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TKS4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.H4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TKS5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.H5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TKS6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.H6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TKS7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.H7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TKS8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.H8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TKS9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.H9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NO10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TKS10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.S10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.H10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tyuusyaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DenryokuCyouryoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DenryokuSyubetsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DenryokuSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DenryokuDansei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DenryokuBoucyou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DenryokuDanmenseki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DenryokuCyokkei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DenryokuJuuryou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KouonkiOndo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KouonkiFuuatsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TeionkiOndo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TeionkiFuatsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CyakuhyouFukasa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_Tmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_KouonkiOndo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_KouonkiFuatsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_TeionkiOndo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_TeionkiFuatsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_TyakuhyoFukasa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_Fusoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeisanTyakuhyou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_OndoMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_OndoMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_OndoStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_KeisanTyakuhyou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OndoMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OndoMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OndoStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fusoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_Size, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_Dansei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_Boucyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_GoukeiDanmen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_tyokkei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_Jyuuryou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_Tyouryoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label293, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaniJyuryo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_Tanijyuryo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaniTyouryoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_TaniTyouryoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KouonkiQh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FukaQk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TeionkiQl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RinkaiSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KouonkiOndo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KouonkiTyou1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_RinkaiSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_KouonkiOndo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_KouonkiTyou1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TeionkiOndo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_TeionkiOndo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TeionkiTyou2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_TeionkiTyou2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DanseiJyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DanseiSanjyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LineName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl_Tyou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rptDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMainTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox134, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox136, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
