Partial Public Class rptTandoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

    'メモ: 以下のプロシージャは Windows Form デザイナで必要です。
    'Windows Form デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptTandoku))
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.Label45 = New DataDynamics.ActiveReports.Label
		Me.Keikan_S = New DataDynamics.ActiveReports.Label
		Me.Label46 = New DataDynamics.ActiveReports.Label
		Me.Label47 = New DataDynamics.ActiveReports.Label
		Me.t1 = New DataDynamics.ActiveReports.Label
		Me.t2 = New DataDynamics.ActiveReports.Label
		Me.t3 = New DataDynamics.ActiveReports.Label
		Me.t4 = New DataDynamics.ActiveReports.Label
		Me.t5 = New DataDynamics.ActiveReports.Label
		Me.t6 = New DataDynamics.ActiveReports.Label
		Me.t8 = New DataDynamics.ActiveReports.Label
		Me.t7 = New DataDynamics.ActiveReports.Label
		Me.t10 = New DataDynamics.ActiveReports.Label
		Me.t9 = New DataDynamics.ActiveReports.Label
		Me.d1 = New DataDynamics.ActiveReports.Label
		Me.d2 = New DataDynamics.ActiveReports.Label
		Me.d3 = New DataDynamics.ActiveReports.Label
		Me.d4 = New DataDynamics.ActiveReports.Label
		Me.d5 = New DataDynamics.ActiveReports.Label
		Me.d6 = New DataDynamics.ActiveReports.Label
		Me.d8 = New DataDynamics.ActiveReports.Label
		Me.d7 = New DataDynamics.ActiveReports.Label
		Me.d10 = New DataDynamics.ActiveReports.Label
		Me.d9 = New DataDynamics.ActiveReports.Label
		Me.ty1 = New DataDynamics.ActiveReports.Label
		Me.ty2 = New DataDynamics.ActiveReports.Label
		Me.ty3 = New DataDynamics.ActiveReports.Label
		Me.ty4 = New DataDynamics.ActiveReports.Label
		Me.ty5 = New DataDynamics.ActiveReports.Label
		Me.ty6 = New DataDynamics.ActiveReports.Label
		Me.ty8 = New DataDynamics.ActiveReports.Label
		Me.ty7 = New DataDynamics.ActiveReports.Label
		Me.ty10 = New DataDynamics.ActiveReports.Label
		Me.ty9 = New DataDynamics.ActiveReports.Label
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
		Me.Label24 = New DataDynamics.ActiveReports.Label
		Me.Label25 = New DataDynamics.ActiveReports.Label
		Me.Label26 = New DataDynamics.ActiveReports.Label
		Me.Label27 = New DataDynamics.ActiveReports.Label
		Me.Label28 = New DataDynamics.ActiveReports.Label
		Me.Label29 = New DataDynamics.ActiveReports.Label
		Me.Label30 = New DataDynamics.ActiveReports.Label
		Me.Label31 = New DataDynamics.ActiveReports.Label
		Me.Label32 = New DataDynamics.ActiveReports.Label
		Me.Label33 = New DataDynamics.ActiveReports.Label
		Me.Label34 = New DataDynamics.ActiveReports.Label
		Me.Label35 = New DataDynamics.ActiveReports.Label
		Me.Label36 = New DataDynamics.ActiveReports.Label
		Me.Label37 = New DataDynamics.ActiveReports.Label
		Me.Label38 = New DataDynamics.ActiveReports.Label
		Me.T_Fusoku = New DataDynamics.ActiveReports.Label
		Me.KeisanTyakuhyou = New DataDynamics.ActiveReports.Label
		Me.T_OndoMin = New DataDynamics.ActiveReports.Label
		Me.T_OndoMax = New DataDynamics.ActiveReports.Label
		Me.T_OndoStep = New DataDynamics.ActiveReports.Label
		Me.T_KeikanMin = New DataDynamics.ActiveReports.Label
		Me.T_KeikanMax = New DataDynamics.ActiveReports.Label
		Me.T_KeikanStep = New DataDynamics.ActiveReports.Label
		Me.T_KeisanTyakuhyou = New DataDynamics.ActiveReports.Label
		Me.Label49 = New DataDynamics.ActiveReports.Label
		Me.Label50 = New DataDynamics.ActiveReports.Label
		Me.Label51 = New DataDynamics.ActiveReports.Label
		Me.Label52 = New DataDynamics.ActiveReports.Label
		Me.Label53 = New DataDynamics.ActiveReports.Label
		Me.Label54 = New DataDynamics.ActiveReports.Label
		Me.Label55 = New DataDynamics.ActiveReports.Label
		Me.Label56 = New DataDynamics.ActiveReports.Label
		Me.Label57 = New DataDynamics.ActiveReports.Label
		Me.OndoMin = New DataDynamics.ActiveReports.Label
		Me.OndoMax = New DataDynamics.ActiveReports.Label
		Me.OndoStep = New DataDynamics.ActiveReports.Label
		Me.KeikanMin = New DataDynamics.ActiveReports.Label
		Me.KeikanMax = New DataDynamics.ActiveReports.Label
		Me.KeikanStep = New DataDynamics.ActiveReports.Label
		Me.Fusoku = New DataDynamics.ActiveReports.Label
		Me.Line2 = New DataDynamics.ActiveReports.Line
		Me.Line3 = New DataDynamics.ActiveReports.Line
		Me.Label39 = New DataDynamics.ActiveReports.Label
		Me.Label41 = New DataDynamics.ActiveReports.Label
		Me.Label42 = New DataDynamics.ActiveReports.Label
		Me.lblTyou = New DataDynamics.ActiveReports.Label
		Me.Label44 = New DataDynamics.ActiveReports.Label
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
		Me.Line4 = New DataDynamics.ActiveReports.Line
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
		Me.Line5 = New DataDynamics.ActiveReports.Line
		Me.Label64 = New DataDynamics.ActiveReports.Label
		Me.Label67 = New DataDynamics.ActiveReports.Label
		Me.DanseiJyu = New DataDynamics.ActiveReports.Label
		Me.DanseiSanjo = New DataDynamics.ActiveReports.Label
		Me.Label76 = New DataDynamics.ActiveReports.Label
		Me.Label81 = New DataDynamics.ActiveReports.Label
		Me.Label2 = New DataDynamics.ActiveReports.Label
		Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
		Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
		Me.rptDateTime = New DataDynamics.ActiveReports.TextBox
		Me.txtMainTitle = New DataDynamics.ActiveReports.TextBox
		Me.Line8 = New DataDynamics.ActiveReports.Line
		Me.Line9 = New DataDynamics.ActiveReports.Line
		Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
		Me.txtPageNo = New DataDynamics.ActiveReports.TextBox
		Me.TextBox134 = New DataDynamics.ActiveReports.TextBox
		Me.TextBox136 = New DataDynamics.ActiveReports.TextBox
		CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Keikan_S, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label47, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.t9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.d1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.d2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.d3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.d4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.d5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.d6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.d8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.d7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.d10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.d9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ty1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ty2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ty3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ty4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ty5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ty6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ty8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ty7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ty10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ty9, System.ComponentModel.ISupportInitialize).BeginInit()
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
		CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.T_Fusoku, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.KeisanTyakuhyou, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.T_OndoMin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.T_OndoMax, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.T_OndoStep, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.T_KeikanMin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.T_KeikanMax, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.T_KeikanStep, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.T_KeisanTyakuhyou, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label50, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label51, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label52, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label53, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label54, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label55, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label56, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label57, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.OndoMin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.OndoMax, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.OndoStep, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.KeikanMin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.KeikanMax, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.KeikanStep, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Fusoku, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblTyou, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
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
		CType(Me.DanseiSanjo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label76, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label81, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label45, Me.Keikan_S, Me.Label46, Me.Label47, Me.t1, Me.t2, Me.t3, Me.t4, Me.t5, Me.t6, Me.t8, Me.t7, Me.t10, Me.t9, Me.d1, Me.d2, Me.d3, Me.d4, Me.d5, Me.d6, Me.d8, Me.d7, Me.d10, Me.d9, Me.ty1, Me.ty2, Me.ty3, Me.ty4, Me.ty5, Me.ty6, Me.ty8, Me.ty7, Me.ty10, Me.ty9})
		Me.Detail.Height = 0.9583333!
		Me.Detail.KeepTogether = True
		Me.Detail.Name = "Detail"
		'
		'Label45
		'
		Me.Label45.Border.BottomColor = System.Drawing.Color.Black
		Me.Label45.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label45.Border.LeftColor = System.Drawing.Color.Black
		Me.Label45.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label45.Border.RightColor = System.Drawing.Color.Black
		Me.Label45.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label45.Border.TopColor = System.Drawing.Color.Black
		Me.Label45.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label45.Height = 0.1770833!
		Me.Label45.HyperLink = Nothing
		Me.Label45.Left = 0.1078573!
		Me.Label45.Name = "Label45"
		Me.Label45.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.Label45.Text = "t："
		Me.Label45.Top = 0.3456344!
		Me.Label45.Width = 0.34375!
		'
		'Keikan_S
		'
		Me.Keikan_S.Border.BottomColor = System.Drawing.Color.Black
		Me.Keikan_S.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Keikan_S.Border.LeftColor = System.Drawing.Color.Black
		Me.Keikan_S.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Keikan_S.Border.RightColor = System.Drawing.Color.Black
		Me.Keikan_S.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Keikan_S.Border.TopColor = System.Drawing.Color.Black
		Me.Keikan_S.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Keikan_S.Height = 0.1979167!
		Me.Keikan_S.HyperLink = Nothing
		Me.Keikan_S.Left = 0.034941!
		Me.Keikan_S.Name = "Keikan_S"
		Me.Keikan_S.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.Keikan_S.Text = ""
		Me.Keikan_S.Top = 0.07480367!
		Me.Keikan_S.Width = 1.416667!
		'
		'Label46
		'
		Me.Label46.Border.BottomColor = System.Drawing.Color.Black
		Me.Label46.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label46.Border.LeftColor = System.Drawing.Color.Black
		Me.Label46.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label46.Border.RightColor = System.Drawing.Color.Black
		Me.Label46.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label46.Border.TopColor = System.Drawing.Color.Black
		Me.Label46.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label46.Height = 0.1770833!
		Me.Label46.HyperLink = Nothing
		Me.Label46.Left = 0.1078573!
		Me.Label46.Name = "Label46"
		Me.Label46.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.Label46.Text = "d："
		Me.Label46.Top = 0.5227204!
		Me.Label46.Width = 0.34375!
		'
		'Label47
		'
		Me.Label47.Border.BottomColor = System.Drawing.Color.Black
		Me.Label47.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label47.Border.LeftColor = System.Drawing.Color.Black
		Me.Label47.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label47.Border.RightColor = System.Drawing.Color.Black
		Me.Label47.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label47.Border.TopColor = System.Drawing.Color.Black
		Me.Label47.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label47.Height = 0.1770833!
		Me.Label47.HyperLink = Nothing
		Me.Label47.Left = 0.1078573!
		Me.Label47.Name = "Label47"
		Me.Label47.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.Label47.Text = "T："
		Me.Label47.Top = 0.6998024!
		Me.Label47.Width = 0.34375!
		'
		't1
		'
		Me.t1.Border.BottomColor = System.Drawing.Color.Black
		Me.t1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t1.Border.LeftColor = System.Drawing.Color.Black
		Me.t1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t1.Border.RightColor = System.Drawing.Color.Black
		Me.t1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t1.Border.TopColor = System.Drawing.Color.Black
		Me.t1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t1.Height = 0.1770833!
		Me.t1.HyperLink = Nothing
		Me.t1.Left = 0.8266068!
		Me.t1.Name = "t1"
		Me.t1.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.t1.Text = ""
		Me.t1.Top = 0.3456344!
		Me.t1.Width = 0.6041667!
		'
		't2
		'
		Me.t2.Border.BottomColor = System.Drawing.Color.Black
		Me.t2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t2.Border.LeftColor = System.Drawing.Color.Black
		Me.t2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t2.Border.RightColor = System.Drawing.Color.Black
		Me.t2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t2.Border.TopColor = System.Drawing.Color.Black
		Me.t2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t2.Height = 0.1770833!
		Me.t2.HyperLink = Nothing
		Me.t2.Left = 1.430774!
		Me.t2.Name = "t2"
		Me.t2.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.t2.Text = ""
		Me.t2.Top = 0.3456344!
		Me.t2.Width = 0.6041667!
		'
		't3
		'
		Me.t3.Border.BottomColor = System.Drawing.Color.Black
		Me.t3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t3.Border.LeftColor = System.Drawing.Color.Black
		Me.t3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t3.Border.RightColor = System.Drawing.Color.Black
		Me.t3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t3.Border.TopColor = System.Drawing.Color.Black
		Me.t3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t3.Height = 0.1770833!
		Me.t3.HyperLink = Nothing
		Me.t3.Left = 2.034941!
		Me.t3.Name = "t3"
		Me.t3.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.t3.Text = ""
		Me.t3.Top = 0.3456344!
		Me.t3.Width = 0.6041667!
		'
		't4
		'
		Me.t4.Border.BottomColor = System.Drawing.Color.Black
		Me.t4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t4.Border.LeftColor = System.Drawing.Color.Black
		Me.t4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t4.Border.RightColor = System.Drawing.Color.Black
		Me.t4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t4.Border.TopColor = System.Drawing.Color.Black
		Me.t4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t4.Height = 0.1770833!
		Me.t4.HyperLink = Nothing
		Me.t4.Left = 2.639107!
		Me.t4.Name = "t4"
		Me.t4.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.t4.Text = ""
		Me.t4.Top = 0.3456344!
		Me.t4.Width = 0.6041667!
		'
		't5
		'
		Me.t5.Border.BottomColor = System.Drawing.Color.Black
		Me.t5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t5.Border.LeftColor = System.Drawing.Color.Black
		Me.t5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t5.Border.RightColor = System.Drawing.Color.Black
		Me.t5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t5.Border.TopColor = System.Drawing.Color.Black
		Me.t5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t5.Height = 0.1770833!
		Me.t5.HyperLink = Nothing
		Me.t5.Left = 3.243276!
		Me.t5.Name = "t5"
		Me.t5.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.t5.Text = ""
		Me.t5.Top = 0.3456344!
		Me.t5.Width = 0.6041667!
		'
		't6
		'
		Me.t6.Border.BottomColor = System.Drawing.Color.Black
		Me.t6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t6.Border.LeftColor = System.Drawing.Color.Black
		Me.t6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t6.Border.RightColor = System.Drawing.Color.Black
		Me.t6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t6.Border.TopColor = System.Drawing.Color.Black
		Me.t6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t6.Height = 0.1770833!
		Me.t6.HyperLink = Nothing
		Me.t6.Left = 3.847442!
		Me.t6.Name = "t6"
		Me.t6.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.t6.Text = ""
		Me.t6.Top = 0.3456344!
		Me.t6.Width = 0.6041667!
		'
		't8
		'
		Me.t8.Border.BottomColor = System.Drawing.Color.Black
		Me.t8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t8.Border.LeftColor = System.Drawing.Color.Black
		Me.t8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t8.Border.RightColor = System.Drawing.Color.Black
		Me.t8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t8.Border.TopColor = System.Drawing.Color.Black
		Me.t8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t8.Height = 0.1770833!
		Me.t8.HyperLink = Nothing
		Me.t8.Left = 5.055776!
		Me.t8.Name = "t8"
		Me.t8.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.t8.Text = ""
		Me.t8.Top = 0.3456344!
		Me.t8.Width = 0.6041667!
		'
		't7
		'
		Me.t7.Border.BottomColor = System.Drawing.Color.Black
		Me.t7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t7.Border.LeftColor = System.Drawing.Color.Black
		Me.t7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t7.Border.RightColor = System.Drawing.Color.Black
		Me.t7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t7.Border.TopColor = System.Drawing.Color.Black
		Me.t7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t7.Height = 0.1770833!
		Me.t7.HyperLink = Nothing
		Me.t7.Left = 4.45161!
		Me.t7.Name = "t7"
		Me.t7.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.t7.Text = ""
		Me.t7.Top = 0.3456344!
		Me.t7.Width = 0.6041667!
		'
		't10
		'
		Me.t10.Border.BottomColor = System.Drawing.Color.Black
		Me.t10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t10.Border.LeftColor = System.Drawing.Color.Black
		Me.t10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t10.Border.RightColor = System.Drawing.Color.Black
		Me.t10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t10.Border.TopColor = System.Drawing.Color.Black
		Me.t10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t10.Height = 0.1770833!
		Me.t10.HyperLink = Nothing
		Me.t10.Left = 6.26411!
		Me.t10.Name = "t10"
		Me.t10.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.t10.Text = ""
		Me.t10.Top = 0.3456344!
		Me.t10.Width = 0.6041667!
		'
		't9
		'
		Me.t9.Border.BottomColor = System.Drawing.Color.Black
		Me.t9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t9.Border.LeftColor = System.Drawing.Color.Black
		Me.t9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t9.Border.RightColor = System.Drawing.Color.Black
		Me.t9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t9.Border.TopColor = System.Drawing.Color.Black
		Me.t9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.t9.Height = 0.1770833!
		Me.t9.HyperLink = Nothing
		Me.t9.Left = 5.659942!
		Me.t9.Name = "t9"
		Me.t9.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.t9.Text = ""
		Me.t9.Top = 0.3456344!
		Me.t9.Width = 0.6041667!
		'
		'd1
		'
		Me.d1.Border.BottomColor = System.Drawing.Color.Black
		Me.d1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d1.Border.LeftColor = System.Drawing.Color.Black
		Me.d1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d1.Border.RightColor = System.Drawing.Color.Black
		Me.d1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d1.Border.TopColor = System.Drawing.Color.Black
		Me.d1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d1.Height = 0.1770833!
		Me.d1.HyperLink = Nothing
		Me.d1.Left = 0.8266068!
		Me.d1.Name = "d1"
		Me.d1.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.d1.Text = ""
		Me.d1.Top = 0.5227204!
		Me.d1.Width = 0.6041667!
		'
		'd2
		'
		Me.d2.Border.BottomColor = System.Drawing.Color.Black
		Me.d2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d2.Border.LeftColor = System.Drawing.Color.Black
		Me.d2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d2.Border.RightColor = System.Drawing.Color.Black
		Me.d2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d2.Border.TopColor = System.Drawing.Color.Black
		Me.d2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d2.Height = 0.1770833!
		Me.d2.HyperLink = Nothing
		Me.d2.Left = 1.430774!
		Me.d2.Name = "d2"
		Me.d2.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.d2.Text = ""
		Me.d2.Top = 0.5227204!
		Me.d2.Width = 0.6041667!
		'
		'd3
		'
		Me.d3.Border.BottomColor = System.Drawing.Color.Black
		Me.d3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d3.Border.LeftColor = System.Drawing.Color.Black
		Me.d3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d3.Border.RightColor = System.Drawing.Color.Black
		Me.d3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d3.Border.TopColor = System.Drawing.Color.Black
		Me.d3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d3.Height = 0.1770833!
		Me.d3.HyperLink = Nothing
		Me.d3.Left = 2.034941!
		Me.d3.Name = "d3"
		Me.d3.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.d3.Text = ""
		Me.d3.Top = 0.5227204!
		Me.d3.Width = 0.6041667!
		'
		'd4
		'
		Me.d4.Border.BottomColor = System.Drawing.Color.Black
		Me.d4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d4.Border.LeftColor = System.Drawing.Color.Black
		Me.d4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d4.Border.RightColor = System.Drawing.Color.Black
		Me.d4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d4.Border.TopColor = System.Drawing.Color.Black
		Me.d4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d4.Height = 0.1770833!
		Me.d4.HyperLink = Nothing
		Me.d4.Left = 2.639107!
		Me.d4.Name = "d4"
		Me.d4.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.d4.Text = ""
		Me.d4.Top = 0.5227204!
		Me.d4.Width = 0.6041667!
		'
		'd5
		'
		Me.d5.Border.BottomColor = System.Drawing.Color.Black
		Me.d5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d5.Border.LeftColor = System.Drawing.Color.Black
		Me.d5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d5.Border.RightColor = System.Drawing.Color.Black
		Me.d5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d5.Border.TopColor = System.Drawing.Color.Black
		Me.d5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d5.Height = 0.1770833!
		Me.d5.HyperLink = Nothing
		Me.d5.Left = 3.243276!
		Me.d5.Name = "d5"
		Me.d5.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.d5.Text = ""
		Me.d5.Top = 0.5227204!
		Me.d5.Width = 0.6041667!
		'
		'd6
		'
		Me.d6.Border.BottomColor = System.Drawing.Color.Black
		Me.d6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d6.Border.LeftColor = System.Drawing.Color.Black
		Me.d6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d6.Border.RightColor = System.Drawing.Color.Black
		Me.d6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d6.Border.TopColor = System.Drawing.Color.Black
		Me.d6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d6.Height = 0.1770833!
		Me.d6.HyperLink = Nothing
		Me.d6.Left = 3.847442!
		Me.d6.Name = "d6"
		Me.d6.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.d6.Text = ""
		Me.d6.Top = 0.5227204!
		Me.d6.Width = 0.6041667!
		'
		'd8
		'
		Me.d8.Border.BottomColor = System.Drawing.Color.Black
		Me.d8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d8.Border.LeftColor = System.Drawing.Color.Black
		Me.d8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d8.Border.RightColor = System.Drawing.Color.Black
		Me.d8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d8.Border.TopColor = System.Drawing.Color.Black
		Me.d8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d8.Height = 0.1770833!
		Me.d8.HyperLink = Nothing
		Me.d8.Left = 5.055776!
		Me.d8.Name = "d8"
		Me.d8.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.d8.Text = ""
		Me.d8.Top = 0.5227204!
		Me.d8.Width = 0.6041667!
		'
		'd7
		'
		Me.d7.Border.BottomColor = System.Drawing.Color.Black
		Me.d7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d7.Border.LeftColor = System.Drawing.Color.Black
		Me.d7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d7.Border.RightColor = System.Drawing.Color.Black
		Me.d7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d7.Border.TopColor = System.Drawing.Color.Black
		Me.d7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.d7.Height = 0.1770833!
		Me.d7.HyperLink = Nothing
		Me.d7.Left = 4.45161!
		Me.d7.Name = "d7"
		Me.d7.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
		Me.d7.Text = ""
		Me.d7.Top = 0.5227204!
		Me.d7.Width = 0.6041667!
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
		InitializeComponentPart6()
		End Sub

End Class
