Partial Public Class rptRenzoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptRenzoku))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.RenNO = New DataDynamics.ActiveReports.Label
        Me.SUSorSTR = New DataDynamics.ActiveReports.Label
        Me.RenS = New DataDynamics.ActiveReports.Label
        Me.RenH = New DataDynamics.ActiveReports.Label
        Me.NO1 = New DataDynamics.ActiveReports.Label
        Me.TKS1 = New DataDynamics.ActiveReports.Label
        Me.S1 = New DataDynamics.ActiveReports.Label
        Me.H1 = New DataDynamics.ActiveReports.Label
        Me.S2 = New DataDynamics.ActiveReports.Label
        Me.TKS2 = New DataDynamics.ActiveReports.Label
        Me.NO2 = New DataDynamics.ActiveReports.Label
        Me.H2 = New DataDynamics.ActiveReports.Label
        Me.NO3 = New DataDynamics.ActiveReports.Label
        Me.TKS3 = New DataDynamics.ActiveReports.Label
        Me.S3 = New DataDynamics.ActiveReports.Label
        Me.H3 = New DataDynamics.ActiveReports.Label
        Me.NO4 = New DataDynamics.ActiveReports.Label
        Me.TKS4 = New DataDynamics.ActiveReports.Label
        Me.S4 = New DataDynamics.ActiveReports.Label
        Me.H4 = New DataDynamics.ActiveReports.Label
        Me.NO5 = New DataDynamics.ActiveReports.Label
        Me.TKS5 = New DataDynamics.ActiveReports.Label
        Me.S5 = New DataDynamics.ActiveReports.Label
        Me.H5 = New DataDynamics.ActiveReports.Label
        Me.NO6 = New DataDynamics.ActiveReports.Label
        Me.TKS6 = New DataDynamics.ActiveReports.Label
        Me.S6 = New DataDynamics.ActiveReports.Label
        Me.H6 = New DataDynamics.ActiveReports.Label
        Me.NO7 = New DataDynamics.ActiveReports.Label
        Me.TKS7 = New DataDynamics.ActiveReports.Label
        Me.S7 = New DataDynamics.ActiveReports.Label
        Me.H7 = New DataDynamics.ActiveReports.Label
        Me.NO8 = New DataDynamics.ActiveReports.Label
        Me.TKS8 = New DataDynamics.ActiveReports.Label
        Me.S8 = New DataDynamics.ActiveReports.Label
        Me.H8 = New DataDynamics.ActiveReports.Label
        Me.NO9 = New DataDynamics.ActiveReports.Label
        Me.TKS9 = New DataDynamics.ActiveReports.Label
        Me.S9 = New DataDynamics.ActiveReports.Label
        Me.H9 = New DataDynamics.ActiveReports.Label
        Me.NO10 = New DataDynamics.ActiveReports.Label
        Me.TKS10 = New DataDynamics.ActiveReports.Label
        Me.S10 = New DataDynamics.ActiveReports.Label
        Me.H10 = New DataDynamics.ActiveReports.Label
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Tyuusyaku = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.DenryokuCyouryoku = New DataDynamics.ActiveReports.Label
        Me.DenryokuSyubetsu = New DataDynamics.ActiveReports.Label
        Me.DenryokuSize = New DataDynamics.ActiveReports.Label
        Me.DenryokuDansei = New DataDynamics.ActiveReports.Label
        Me.DenryokuBoucyou = New DataDynamics.ActiveReports.Label
        Me.DenryokuDanmenseki = New DataDynamics.ActiveReports.Label
        Me.DenryokuCyokkei = New DataDynamics.ActiveReports.Label
        Me.DenryokuJuuryou = New DataDynamics.ActiveReports.Label
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.Label15 = New DataDynamics.ActiveReports.Label
        Me.Label16 = New DataDynamics.ActiveReports.Label
        Me.Label17 = New DataDynamics.ActiveReports.Label
        Me.Label18 = New DataDynamics.ActiveReports.Label
        Me.Label19 = New DataDynamics.ActiveReports.Label
        Me.Label20 = New DataDynamics.ActiveReports.Label
        Me.Label21 = New DataDynamics.ActiveReports.Label
        Me.Tmax = New DataDynamics.ActiveReports.Label
        Me.KouonkiOndo = New DataDynamics.ActiveReports.Label
        Me.KouonkiFuuatsu = New DataDynamics.ActiveReports.Label
        Me.TeionkiOndo = New DataDynamics.ActiveReports.Label
        Me.TeionkiFuatsu = New DataDynamics.ActiveReports.Label
        Me.CyakuhyouFukasa = New DataDynamics.ActiveReports.Label
        Me.T_Tmax = New DataDynamics.ActiveReports.Label
        Me.T_KouonkiOndo = New DataDynamics.ActiveReports.Label
        Me.T_KouonkiFuatsu = New DataDynamics.ActiveReports.Label
        Me.T_TeionkiOndo = New DataDynamics.ActiveReports.Label
        Me.T_TeionkiFuatsu = New DataDynamics.ActiveReports.Label
        Me.T_TyakuhyoFukasa = New DataDynamics.ActiveReports.Label
        Me.Label22 = New DataDynamics.ActiveReports.Label
        Me.Label23 = New DataDynamics.ActiveReports.Label
        Me.Label28 = New DataDynamics.ActiveReports.Label
        Me.Label29 = New DataDynamics.ActiveReports.Label
        Me.Label30 = New DataDynamics.ActiveReports.Label
        Me.Label31 = New DataDynamics.ActiveReports.Label
        Me.Label32 = New DataDynamics.ActiveReports.Label
        Me.Label33 = New DataDynamics.ActiveReports.Label
        Me.Label34 = New DataDynamics.ActiveReports.Label
        Me.Label35 = New DataDynamics.ActiveReports.Label
        Me.T_Fusoku = New DataDynamics.ActiveReports.Label
        Me.Label40 = New DataDynamics.ActiveReports.Label
        Me.KeisanTyakuhyou = New DataDynamics.ActiveReports.Label
        Me.T_OndoMin = New DataDynamics.ActiveReports.Label
        Me.T_OndoMax = New DataDynamics.ActiveReports.Label
        Me.T_OndoStep = New DataDynamics.ActiveReports.Label
        Me.T_KeisanTyakuhyou = New DataDynamics.ActiveReports.Label
        Me.Label49 = New DataDynamics.ActiveReports.Label
        Me.Label50 = New DataDynamics.ActiveReports.Label
        Me.Label51 = New DataDynamics.ActiveReports.Label
        Me.Label52 = New DataDynamics.ActiveReports.Label
        Me.Label53 = New DataDynamics.ActiveReports.Label
        Me.Label54 = New DataDynamics.ActiveReports.Label
        Me.OndoMin = New DataDynamics.ActiveReports.Label
        Me.OndoMax = New DataDynamics.ActiveReports.Label
        Me.OndoStep = New DataDynamics.ActiveReports.Label
        Me.Fusoku = New DataDynamics.ActiveReports.Label
        Me.T_Size = New DataDynamics.ActiveReports.Label
        Me.T_Dansei = New DataDynamics.ActiveReports.Label
        Me.T_Boucyo = New DataDynamics.ActiveReports.Label
        Me.T_GoukeiDanmen = New DataDynamics.ActiveReports.Label
        Me.T_tyokkei = New DataDynamics.ActiveReports.Label
        Me.T_Jyuuryou = New DataDynamics.ActiveReports.Label
        Me.T_Tyouryoku = New DataDynamics.ActiveReports.Label
        Me.Label293 = New DataDynamics.ActiveReports.Label
        Me.Label48 = New DataDynamics.ActiveReports.Label
        Me.Label58 = New DataDynamics.ActiveReports.Label
        Me.Label59 = New DataDynamics.ActiveReports.Label
        Me.Label60 = New DataDynamics.ActiveReports.Label
        Me.Label61 = New DataDynamics.ActiveReports.Label
        Me.TaniJyuryo = New DataDynamics.ActiveReports.Label
        Me.T_Tanijyuryo = New DataDynamics.ActiveReports.Label
        Me.Label69 = New DataDynamics.ActiveReports.Label
        Me.TaniTyouryoku = New DataDynamics.ActiveReports.Label
        Me.T_TaniTyouryoku = New DataDynamics.ActiveReports.Label
        Me.Label77 = New DataDynamics.ActiveReports.Label
        Me.Label78 = New DataDynamics.ActiveReports.Label
        Me.Label79 = New DataDynamics.ActiveReports.Label
        Me.Label80 = New DataDynamics.ActiveReports.Label
        Me.KouonkiQh = New DataDynamics.ActiveReports.Label
        Me.FukaQk = New DataDynamics.ActiveReports.Label
        Me.Label83 = New DataDynamics.ActiveReports.Label
        Me.TeionkiQl = New DataDynamics.ActiveReports.Label
        Me.Label85 = New DataDynamics.ActiveReports.Label
        Me.Label86 = New DataDynamics.ActiveReports.Label
        Me.Label87 = New DataDynamics.ActiveReports.Label
        Me.Label88 = New DataDynamics.ActiveReports.Label
        Me.Label89 = New DataDynamics.ActiveReports.Label
        Me.Label90 = New DataDynamics.ActiveReports.Label
        Me.RinkaiSC = New DataDynamics.ActiveReports.Label
        Me.KouonkiOndo1 = New DataDynamics.ActiveReports.Label
        Me.KouonkiTyou1 = New DataDynamics.ActiveReports.Label
        Me.T_RinkaiSC = New DataDynamics.ActiveReports.Label
        Me.T_KouonkiOndo1 = New DataDynamics.ActiveReports.Label
        Me.T_KouonkiTyou1 = New DataDynamics.ActiveReports.Label
        Me.Label63 = New DataDynamics.ActiveReports.Label
        Me.TeionkiOndo2 = New DataDynamics.ActiveReports.Label
        Me.T_TeionkiOndo2 = New DataDynamics.ActiveReports.Label
        Me.Label68 = New DataDynamics.ActiveReports.Label
        Me.TeionkiTyou2 = New DataDynamics.ActiveReports.Label
        Me.T_TeionkiTyou2 = New DataDynamics.ActiveReports.Label
        Me.Label64 = New DataDynamics.ActiveReports.Label
        Me.Label67 = New DataDynamics.ActiveReports.Label
        Me.DanseiJyu = New DataDynamics.ActiveReports.Label
        Me.DanseiSanjyo = New DataDynamics.ActiveReports.Label
        Me.Label76 = New DataDynamics.ActiveReports.Label
        Me.Label81 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label25 = New DataDynamics.ActiveReports.Label
        Me.LineName = New DataDynamics.ActiveReports.Label
        Me.Label43 = New DataDynamics.ActiveReports.Label
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.Label26 = New DataDynamics.ActiveReports.Label
        Me.Label27 = New DataDynamics.ActiveReports.Label
        Me.Label36 = New DataDynamics.ActiveReports.Label
        Me.Label37 = New DataDynamics.ActiveReports.Label
        Me.Label38 = New DataDynamics.ActiveReports.Label
        Me.lbl_Tyou = New DataDynamics.ActiveReports.Label
        Me.Label41 = New DataDynamics.ActiveReports.Label
        Me.SubReport1 = New DataDynamics.ActiveReports.SubReport
        Me.Label42 = New DataDynamics.ActiveReports.Label
        Me.Line7 = New DataDynamics.ActiveReports.Line
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.rptDateTime = New DataDynamics.ActiveReports.TextBox
        Me.txtMainTitle = New DataDynamics.ActiveReports.TextBox
        Me.Line8 = New DataDynamics.ActiveReports.Line
        Me.Line9 = New DataDynamics.ActiveReports.Line
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.txtPageNo = New DataDynamics.ActiveReports.TextBox
        Me.TextBox134 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox136 = New DataDynamics.ActiveReports.TextBox
        CType(Me.RenNO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SUSorSTR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RenS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RenH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TKS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.H1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TKS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.H2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TKS3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.H3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TKS4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.H4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TKS5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.H5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TKS6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.H6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TKS7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.H7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TKS8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.H8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TKS9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.H9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NO10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TKS10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.S10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.H10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tyuusyaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DenryokuCyouryoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DenryokuSyubetsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DenryokuSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DenryokuDansei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DenryokuBoucyou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DenryokuDanmenseki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DenryokuCyokkei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DenryokuJuuryou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tmax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KouonkiOndo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KouonkiFuuatsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TeionkiOndo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TeionkiFuatsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CyakuhyouFukasa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_Tmax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_KouonkiOndo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_KouonkiFuatsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_TeionkiOndo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_TeionkiFuatsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_TyakuhyoFukasa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_Fusoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeisanTyakuhyou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_OndoMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_OndoMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_OndoStep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_KeisanTyakuhyou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OndoMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OndoMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OndoStep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fusoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_Size, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_Dansei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_Boucyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_GoukeiDanmen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_tyokkei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_Jyuuryou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_Tyouryoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label293, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaniJyuryo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_Tanijyuryo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaniTyouryoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_TaniTyouryoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KouonkiQh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FukaQk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TeionkiQl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RinkaiSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KouonkiOndo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KouonkiTyou1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_RinkaiSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_KouonkiOndo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_KouonkiTyou1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TeionkiOndo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_TeionkiOndo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TeionkiTyou2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_TeionkiTyou2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DanseiJyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DanseiSanjyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LineName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl_Tyou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rptDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMainTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox134, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox136, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.RenNO, Me.SUSorSTR, Me.RenS, Me.RenH, Me.NO1, Me.TKS1, Me.S1, Me.H1, Me.S2, Me.TKS2, Me.NO2, Me.H2, Me.NO3, Me.TKS3, Me.S3, Me.H3, Me.NO4, Me.TKS4, Me.S4, Me.H4, Me.NO5, Me.TKS5, Me.S5, Me.H5, Me.NO6, Me.TKS6, Me.S6, Me.H6, Me.NO7, Me.TKS7, Me.S7, Me.H7, Me.NO8, Me.TKS8, Me.S8, Me.H8, Me.NO9, Me.TKS9, Me.S9, Me.H9, Me.NO10, Me.TKS10, Me.S10, Me.H10})
        Me.Detail.Height = 0.8541667!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'RenNO
        '
        Me.RenNO.Border.BottomColor = System.Drawing.Color.Black
        Me.RenNO.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.RenNO.Border.LeftColor = System.Drawing.Color.Black
        Me.RenNO.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.RenNO.Border.RightColor = System.Drawing.Color.Black
        Me.RenNO.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.RenNO.Border.TopColor = System.Drawing.Color.Black
        Me.RenNO.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.RenNO.Height = 0.1666667!
        Me.RenNO.HyperLink = Nothing
        Me.RenNO.Left = 0.0!
        Me.RenNO.Name = "RenNO"
        Me.RenNO.Style = "text-align: right; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.RenNO.Text = ""
        Me.RenNO.Top = 0.09415945!
        Me.RenNO.Width = 0.916667!
        '
        'SUSorSTR
        '
        Me.SUSorSTR.Border.BottomColor = System.Drawing.Color.Black
        Me.SUSorSTR.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SUSorSTR.Border.LeftColor = System.Drawing.Color.Black
        Me.SUSorSTR.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SUSorSTR.Border.RightColor = System.Drawing.Color.Black
        Me.SUSorSTR.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SUSorSTR.Border.TopColor = System.Drawing.Color.Black
        Me.SUSorSTR.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SUSorSTR.Height = 0.1666667!
        Me.SUSorSTR.HyperLink = Nothing
        Me.SUSorSTR.Left = 0.0!
        Me.SUSorSTR.Name = "SUSorSTR"
        Me.SUSorSTR.Style = "text-align: right; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.SUSorSTR.Text = ""
        Me.SUSorSTR.Top = 0.2608261!
        Me.SUSorSTR.Width = 0.916667!
        '
        'RenS
        '
        Me.RenS.Border.BottomColor = System.Drawing.Color.Black
        Me.RenS.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.RenS.Border.LeftColor = System.Drawing.Color.Black
        Me.RenS.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.RenS.Border.RightColor = System.Drawing.Color.Black
        Me.RenS.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.RenS.Border.TopColor = System.Drawing.Color.Black
        Me.RenS.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.RenS.Height = 0.1666667!
        Me.RenS.HyperLink = Nothing
        Me.RenS.Left = 0.0!
        Me.RenS.Name = "RenS"
        Me.RenS.Style = "text-align: right; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.RenS.Text = ""
        Me.RenS.Top = 0.4274928!
        Me.RenS.Width = 0.916667!
        '
        'RenH
        '
        Me.RenH.Border.BottomColor = System.Drawing.Color.Black
        Me.RenH.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.RenH.Border.LeftColor = System.Drawing.Color.Black
        Me.RenH.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.RenH.Border.RightColor = System.Drawing.Color.Black
        Me.RenH.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.RenH.Border.TopColor = System.Drawing.Color.Black
        Me.RenH.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.RenH.Height = 0.1666667!
        Me.RenH.HyperLink = Nothing
        Me.RenH.Left = 0.0!
        Me.RenH.Name = "RenH"
        Me.RenH.Style = "text-align: right; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.RenH.Text = ""
        Me.RenH.Top = 0.5941594!
        Me.RenH.Width = 0.916667!
        '
        'NO1
        '
        Me.NO1.Border.BottomColor = System.Drawing.Color.Black
        Me.NO1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO1.Border.LeftColor = System.Drawing.Color.Black
        Me.NO1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO1.Border.RightColor = System.Drawing.Color.Black
        Me.NO1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO1.Border.TopColor = System.Drawing.Color.Black
        Me.NO1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO1.Height = 0.1653543!
        Me.NO1.HyperLink = Nothing
        Me.NO1.Left = 0.9062507!
        Me.NO1.Name = "NO1"
        Me.NO1.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.NO1.Text = ""
        Me.NO1.Top = 0.09415945!
        Me.NO1.Width = 0.5905512!
        '
        'TKS1
        '
        Me.TKS1.Border.BottomColor = System.Drawing.Color.Black
        Me.TKS1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS1.Border.LeftColor = System.Drawing.Color.Black
        Me.TKS1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS1.Border.RightColor = System.Drawing.Color.Black
        Me.TKS1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS1.Border.TopColor = System.Drawing.Color.Black
        Me.TKS1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS1.Height = 0.1653543!
        Me.TKS1.HyperLink = Nothing
        Me.TKS1.Left = 0.9062507!
        Me.TKS1.Name = "TKS1"
        Me.TKS1.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.TKS1.Text = ""
        Me.TKS1.Top = 0.2608261!
        Me.TKS1.Width = 0.5905512!
        '
        'S1
        '
        Me.S1.Border.BottomColor = System.Drawing.Color.Black
        Me.S1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S1.Border.LeftColor = System.Drawing.Color.Black
        Me.S1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S1.Border.RightColor = System.Drawing.Color.Black
        Me.S1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S1.Border.TopColor = System.Drawing.Color.Black
        Me.S1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S1.Height = 0.1653543!
        Me.S1.HyperLink = Nothing
        Me.S1.Left = 0.9062507!
        Me.S1.Name = "S1"
        Me.S1.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.S1.Text = ""
        Me.S1.Top = 0.4274928!
        Me.S1.Width = 0.5905512!
        '
        'H1
        '
        Me.H1.Border.BottomColor = System.Drawing.Color.Black
        Me.H1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H1.Border.LeftColor = System.Drawing.Color.Black
        Me.H1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H1.Border.RightColor = System.Drawing.Color.Black
        Me.H1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H1.Border.TopColor = System.Drawing.Color.Black
        Me.H1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H1.Height = 0.1653543!
        Me.H1.HyperLink = Nothing
        Me.H1.Left = 0.9062507!
        Me.H1.Name = "H1"
        Me.H1.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.H1.Text = ""
        Me.H1.Top = 0.5941594!
        Me.H1.Width = 0.5905512!
        '
        'S2
        '
        Me.S2.Border.BottomColor = System.Drawing.Color.Black
        Me.S2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S2.Border.LeftColor = System.Drawing.Color.Black
        Me.S2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S2.Border.RightColor = System.Drawing.Color.Black
        Me.S2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S2.Border.TopColor = System.Drawing.Color.Black
        Me.S2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S2.Height = 0.1653543!
        Me.S2.HyperLink = Nothing
        Me.S2.Left = 1.496802!
        Me.S2.Name = "S2"
        Me.S2.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.S2.Text = ""
        Me.S2.Top = 0.4274928!
        Me.S2.Width = 0.5905512!
        '
        'TKS2
        '
        Me.TKS2.Border.BottomColor = System.Drawing.Color.Black
        Me.TKS2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS2.Border.LeftColor = System.Drawing.Color.Black
        Me.TKS2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS2.Border.RightColor = System.Drawing.Color.Black
        Me.TKS2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS2.Border.TopColor = System.Drawing.Color.Black
        Me.TKS2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS2.Height = 0.1653543!
        Me.TKS2.HyperLink = Nothing
        Me.TKS2.Left = 1.496802!
        Me.TKS2.Name = "TKS2"
        Me.TKS2.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.TKS2.Text = ""
        Me.TKS2.Top = 0.2608261!
        Me.TKS2.Width = 0.5905512!
        '
        'NO2
        '
        Me.NO2.Border.BottomColor = System.Drawing.Color.Black
        Me.NO2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO2.Border.LeftColor = System.Drawing.Color.Black
        Me.NO2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO2.Border.RightColor = System.Drawing.Color.Black
        Me.NO2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO2.Border.TopColor = System.Drawing.Color.Black
        Me.NO2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO2.Height = 0.1653543!
        Me.NO2.HyperLink = Nothing
        Me.NO2.Left = 1.496802!
        Me.NO2.Name = "NO2"
        Me.NO2.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.NO2.Text = ""
        Me.NO2.Top = 0.09415945!
        Me.NO2.Width = 0.5905512!
        '
        'H2
        '
        Me.H2.Border.BottomColor = System.Drawing.Color.Black
        Me.H2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H2.Border.LeftColor = System.Drawing.Color.Black
        Me.H2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H2.Border.RightColor = System.Drawing.Color.Black
        Me.H2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H2.Border.TopColor = System.Drawing.Color.Black
        Me.H2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H2.Height = 0.1653543!
        Me.H2.HyperLink = Nothing
        Me.H2.Left = 1.496802!
        Me.H2.Name = "H2"
        Me.H2.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.H2.Text = ""
        Me.H2.Top = 0.5941594!
        Me.H2.Width = 0.5905512!
        '
        'NO3
        '
        Me.NO3.Border.BottomColor = System.Drawing.Color.Black
        Me.NO3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO3.Border.LeftColor = System.Drawing.Color.Black
        Me.NO3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO3.Border.RightColor = System.Drawing.Color.Black
        Me.NO3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO3.Border.TopColor = System.Drawing.Color.Black
        Me.NO3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO3.Height = 0.1653543!
        Me.NO3.HyperLink = Nothing
        Me.NO3.Left = 2.087353!
        Me.NO3.Name = "NO3"
        Me.NO3.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.NO3.Text = ""
        Me.NO3.Top = 0.09415945!
        Me.NO3.Width = 0.5905512!
        '
        'TKS3
        '
        Me.TKS3.Border.BottomColor = System.Drawing.Color.Black
        Me.TKS3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS3.Border.LeftColor = System.Drawing.Color.Black
        Me.TKS3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS3.Border.RightColor = System.Drawing.Color.Black
        Me.TKS3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS3.Border.TopColor = System.Drawing.Color.Black
        Me.TKS3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS3.Height = 0.1653543!
        Me.TKS3.HyperLink = Nothing
        Me.TKS3.Left = 2.087353!
        Me.TKS3.Name = "TKS3"
        Me.TKS3.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.TKS3.Text = ""
        Me.TKS3.Top = 0.2608261!
        Me.TKS3.Width = 0.5905512!
        '
        'S3
        '
        Me.S3.Border.BottomColor = System.Drawing.Color.Black
        Me.S3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S3.Border.LeftColor = System.Drawing.Color.Black
        Me.S3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S3.Border.RightColor = System.Drawing.Color.Black
        Me.S3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S3.Border.TopColor = System.Drawing.Color.Black
        Me.S3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S3.Height = 0.1653543!
        Me.S3.HyperLink = Nothing
        Me.S3.Left = 2.087353!
        Me.S3.Name = "S3"
        Me.S3.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.S3.Text = ""
        Me.S3.Top = 0.4274928!
        Me.S3.Width = 0.5905512!
        '
        'H3
        '
        Me.H3.Border.BottomColor = System.Drawing.Color.Black
        Me.H3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H3.Border.LeftColor = System.Drawing.Color.Black
        Me.H3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H3.Border.RightColor = System.Drawing.Color.Black
        Me.H3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H3.Border.TopColor = System.Drawing.Color.Black
        Me.H3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H3.Height = 0.1653543!
        Me.H3.HyperLink = Nothing
        Me.H3.Left = 2.087353!
        Me.H3.Name = "H3"
        Me.H3.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.H3.Text = ""
        Me.H3.Top = 0.5941594!
        Me.H3.Width = 0.5905512!
        '
        'NO4
        '
        Me.NO4.Border.BottomColor = System.Drawing.Color.Black
        Me.NO4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO4.Border.LeftColor = System.Drawing.Color.Black
        Me.NO4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO4.Border.RightColor = System.Drawing.Color.Black
        Me.NO4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO4.Border.TopColor = System.Drawing.Color.Black
        Me.NO4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO4.Height = 0.1653543!
        Me.NO4.HyperLink = Nothing
        Me.NO4.Left = 2.677904!
        Me.NO4.Name = "NO4"
        Me.NO4.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.NO4.Text = ""
        Me.NO4.Top = 0.09415945!
        Me.NO4.Width = 0.5905512!
        '
        'TKS4
        '
        Me.TKS4.Border.BottomColor = System.Drawing.Color.Black
        Me.TKS4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS4.Border.LeftColor = System.Drawing.Color.Black
        Me.TKS4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS4.Border.RightColor = System.Drawing.Color.Black
        Me.TKS4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS4.Border.TopColor = System.Drawing.Color.Black
        Me.TKS4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS4.Height = 0.1653543!
        Me.TKS4.HyperLink = Nothing
        Me.TKS4.Left = 2.677904!
        Me.TKS4.Name = "TKS4"
        Me.TKS4.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.TKS4.Text = ""
        Me.TKS4.Top = 0.2608261!
        Me.TKS4.Width = 0.5905512!
        '
        'S4
        '
        Me.S4.Border.BottomColor = System.Drawing.Color.Black
        Me.S4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S4.Border.LeftColor = System.Drawing.Color.Black
        Me.S4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S4.Border.RightColor = System.Drawing.Color.Black
        Me.S4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S4.Border.TopColor = System.Drawing.Color.Black
        Me.S4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.S4.Height = 0.1653543!
        Me.S4.HyperLink = Nothing
        Me.S4.Left = 2.677904!
        Me.S4.Name = "S4"
        Me.S4.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.S4.Text = ""
        Me.S4.Top = 0.4274928!
        Me.S4.Width = 0.5905512!
        '
        'H4
        '
        Me.H4.Border.BottomColor = System.Drawing.Color.Black
        Me.H4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H4.Border.LeftColor = System.Drawing.Color.Black
        Me.H4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H4.Border.RightColor = System.Drawing.Color.Black
        Me.H4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H4.Border.TopColor = System.Drawing.Color.Black
        Me.H4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.H4.Height = 0.1653543!
        Me.H4.HyperLink = Nothing
        Me.H4.Left = 2.677904!
        Me.H4.Name = "H4"
        Me.H4.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.H4.Text = ""
        Me.H4.Top = 0.5941594!
        Me.H4.Width = 0.5905512!
        '
        'NO5
        '
        Me.NO5.Border.BottomColor = System.Drawing.Color.Black
        Me.NO5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO5.Border.LeftColor = System.Drawing.Color.Black
        Me.NO5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO5.Border.RightColor = System.Drawing.Color.Black
        Me.NO5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO5.Border.TopColor = System.Drawing.Color.Black
        Me.NO5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.NO5.Height = 0.1653543!
        Me.NO5.HyperLink = Nothing
        Me.NO5.Left = 3.268455!
        Me.NO5.Name = "NO5"
        Me.NO5.Style = "text-align: center; font-size: 9.75pt; font-family: ＭＳ 明朝; "
        Me.NO5.Text = ""
        Me.NO5.Top = 0.09415945!
        Me.NO5.Width = 0.5905512!
        '
        'TKS5
        '
        Me.TKS5.Border.BottomColor = System.Drawing.Color.Black
        Me.TKS5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS5.Border.LeftColor = System.Drawing.Color.Black
        Me.TKS5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TKS5.Border.RightColor = System.Drawing.Color.Black
        Me.TKS5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
