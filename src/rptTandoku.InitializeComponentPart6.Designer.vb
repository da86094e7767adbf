Partial Public Class rptTandoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.DanseiSanjo.Name = "DanseiSanjo"
        Me.DanseiSanjo.Style = "ddo-char-set: 128; font-size: 6.75pt; font-family: ＭＳ 明朝; "
        Me.DanseiSanjo.Text = "3"
        Me.DanseiSanjo.Top = 0.7916667!
        Me.DanseiSanjo.Width = 0.125!
        Me.Label76.Height = 0.1979167!
        Me.Label76.Left = 3.21875!
        Me.Label76.Name = "Label76"
        Me.Label76.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label76.Text = "×10"
        Me.Label76.Top = 0.8248027!
        Me.Label76.Width = 0.3125!
        Me.Label81.Height = 0.125!
        Me.Label81.Left = 3.53125!
        Me.Label81.Name = "Label81"
        Me.Label81.Style = "ddo-char-set: 128; font-size: 6.75pt; font-family: ＭＳ 明朝; "
        Me.Label81.Text = "-6"
        Me.Label81.Top = 0.7916667!
        Me.Label81.Width = 0.1875!
        Me.Label2.Height = 0.125!
        Me.Label2.Left = 1.121308!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "ddo-char-set: 128; font-size: 6.75pt; font-family: ＭＳ 明朝; "
        Me.Label2.Text = "2"
        Me.Label2.Top = 1.03125!
        Me.Label2.Width = 0.125!
        Me.GroupFooter1.Height = 0!
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.rptDateTime, Me.txtMainTitle, Me.Line8, Me.Line9})
        Me.PageHeader1.Height = 0.2913386!
        Me.PageHeader1.Name = "PageHeader1"
        Me.rptDateTime.Height = 0.1979167!
        Me.rptDateTime.Left = 5.665355!
        Me.rptDateTime.Name = "rptDateTime"
        Me.rptDateTime.Style = "text-align: right; font-size: 9.75pt; font-family: ＭＳ 明朝; vertical-align: midd" & _
            "le; "
        Me.rptDateTime.Text = "平成@@年@@月@@日"
        Me.rptDateTime.Top = 0!
        Me.rptDateTime.Width = 1.354167!
        Me.txtMainTitle.Height = 0.1979167!
        Me.txtMainTitle.Left = 0!
        Me.txtMainTitle.Name = "txtMainTitle"
        Me.txtMainTitle.Style = "ddo-char-set: 128; font-size: 9.75pt; font-family: ＭＳ 明朝; vertical-align: middl" & _
            "e; "
        Me.txtMainTitle.Text = "* 電力線、地線、弛度張力計算書 *"
        Me.txtMainTitle.Top = 0!
        Me.txtMainTitle.Width = 4.961806!
        Me.Line8.Height = 0!
        Me.Line8.Left = 0!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.1979167!
        Me.Line8.Width = 7.086614!
        Me.Line8.X1 = 0!
        Me.Line8.X2 = 7.086614!
        Me.Line8.Y1 = 0.1979167!
        Me.Line8.Y2 = 0.1979167!
        Me.Line9.Height = 0!
        Me.Line9.Left = 0!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.2208334!
        Me.Line9.Width = 7.086614!
        Me.Line9.X1 = 0!
        Me.Line9.X2 = 7.086614!
        Me.Line9.Y1 = 0.2208334!
        Me.Line9.Y2 = 0.2208334!
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtPageNo, Me.TextBox134, Me.TextBox136})
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        Me.txtPageNo.CanGrow = False
        Me.txtPageNo.Height = 0.1940104!
        Me.txtPageNo.Left = 3.708333!
        Me.txtPageNo.Name = "txtPageNo"
        Me.txtPageNo.Style = "text-align: left; font-size: 9.75pt; font-family: ＭＳ 明朝; vertical-align: middle;" & _
            " "
        Me.txtPageNo.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.None
        Me.txtPageNo.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNo.Text = "PageNo"
        Me.txtPageNo.Top = 0.02083333!
        Me.txtPageNo.Width = 1.099702!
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
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Keikan_S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ty1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ty2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ty3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ty4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ty5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ty6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ty8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ty7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ty10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ty9, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_Fusoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeisanTyakuhyou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_OndoMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_OndoMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_OndoStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_KeikanMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_KeikanMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_KeikanStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_KeisanTyakuhyou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OndoMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OndoMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OndoStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeikanMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeikanMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeikanStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fusoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTyou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.DanseiSanjo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rptDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMainTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox134, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox136, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
