Imports System.Runtime.InteropServices
Imports DataDynamics.ActiveReports.Document

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptTandoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

    ''' <summary>
    ''' The detail section is declared Private while every other control is Friend. Only this class
    ''' can reach or handle events on the detail section, but other code in the same assembly can
    ''' set the text of the Friend labels and text boxes directly before the report runs. WithEvents
    ''' lets a method in this class attach to any of these controls with a Handles clause instead of
    ''' AddHandler.
    ''' </summary>
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Friend WithEvents Keikan_S As DataDynamics.ActiveReports.Label
    Friend WithEvents Label45 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label47 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The t, d and ty labels each form a set numbered 1 to 10, but the declarations are not in
    ''' strict numeric order (8 comes before 7, and 10 before 9). Any code that finds them by name
    ''' must match the number in the name, not the position in this list.
    ''' </summary>
    Friend WithEvents t1 As DataDynamics.ActiveReports.Label
    Friend WithEvents t2 As DataDynamics.ActiveReports.Label
    Friend WithEvents t3 As DataDynamics.ActiveReports.Label
    Friend WithEvents t4 As DataDynamics.ActiveReports.Label
    Friend WithEvents t5 As DataDynamics.ActiveReports.Label
    Friend WithEvents t6 As DataDynamics.ActiveReports.Label
    Friend WithEvents t8 As DataDynamics.ActiveReports.Label
    Friend WithEvents t7 As DataDynamics.ActiveReports.Label
    Friend WithEvents t10 As DataDynamics.ActiveReports.Label
    Friend WithEvents t9 As DataDynamics.ActiveReports.Label
    Friend WithEvents d1 As DataDynamics.ActiveReports.Label
    Friend WithEvents d2 As DataDynamics.ActiveReports.Label
    Friend WithEvents d3 As DataDynamics.ActiveReports.Label
    Friend WithEvents d4 As DataDynamics.ActiveReports.Label
    Friend WithEvents d5 As DataDynamics.ActiveReports.Label
    Friend WithEvents d6 As DataDynamics.ActiveReports.Label
    Friend WithEvents d8 As DataDynamics.ActiveReports.Label
    Friend WithEvents d7 As DataDynamics.ActiveReports.Label
    Friend WithEvents d10 As DataDynamics.ActiveReports.Label
    Friend WithEvents d9 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty1 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty2 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty3 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty4 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty5 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty6 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty8 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty7 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty10 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty9 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The group header and footer wrap the detail section. Whatever is placed in them prints once
    ''' per group rather than once per detail row.
    ''' </summary>
    Friend WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents Tyuusyaku As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents DenryokuCyouryoku As DataDynamics.ActiveReports.Label
    Friend WithEvents DenryokuSyubetsu As DataDynamics.ActiveReports.Label
    Friend WithEvents DenryokuSize As DataDynamics.ActiveReports.Label
    Friend WithEvents DenryokuDansei As DataDynamics.ActiveReports.Label
    Friend WithEvents DenryokuBoucyou As DataDynamics.ActiveReports.Label
    Friend WithEvents DenryokuDanmenseki As DataDynamics.ActiveReports.Label
    Friend WithEvents DenryokuCyokkei As DataDynamics.ActiveReports.Label
    Friend WithEvents DenryokuJuuryou As DataDynamics.ActiveReports.Label
    Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label17 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label18 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label20 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label21 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Many labels in this block have a partner with a T_ prefix, such as Tmax and T_Tmax, or
    ''' KouonkiOndo and T_KouonkiOndo. The spelling does not always match after the prefix:
    ''' KouonkiFuuatsu pairs by position with T_KouonkiFuatsu, and CyakuhyouFukasa with
    ''' T_TyakuhyoFukasa. Adding T_ to a name will not always give its partner.
    ''' </summary>
    Friend WithEvents Tmax As DataDynamics.ActiveReports.Label
    Friend WithEvents KouonkiOndo As DataDynamics.ActiveReports.Label
    Friend WithEvents KouonkiFuuatsu As DataDynamics.ActiveReports.Label
    Friend WithEvents TeionkiOndo As DataDynamics.ActiveReports.Label
    Friend WithEvents TeionkiFuatsu As DataDynamics.ActiveReports.Label
    Friend WithEvents CyakuhyouFukasa As DataDynamics.ActiveReports.Label
    Friend WithEvents T_Tmax As DataDynamics.ActiveReports.Label
    Friend WithEvents T_KouonkiOndo As DataDynamics.ActiveReports.Label
    Friend WithEvents T_KouonkiFuatsu As DataDynamics.ActiveReports.Label
    Friend WithEvents T_TeionkiOndo As DataDynamics.ActiveReports.Label
    Friend WithEvents T_TeionkiFuatsu As DataDynamics.ActiveReports.Label
    Friend WithEvents T_TyakuhyoFukasa As DataDynamics.ActiveReports.Label
    Friend WithEvents Label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label23 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label25 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label26 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label27 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label28 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label34 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label35 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label36 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label37 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label38 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' T_Fusoku and T_KeisanTyakuhyou follow the same prefix pattern as Fusoku and KeisanTyakuhyou
    ''' further down. Between them sit the T_ versions of the six OndoMin through KeikanStep labels.
    ''' </summary>
    Friend WithEvents T_Fusoku As DataDynamics.ActiveReports.Label
    Friend WithEvents KeisanTyakuhyou As DataDynamics.ActiveReports.Label
    Friend WithEvents T_OndoMin As DataDynamics.ActiveReports.Label
    Friend WithEvents T_OndoMax As DataDynamics.ActiveReports.Label
    Friend WithEvents T_OndoStep As DataDynamics.ActiveReports.Label
    Friend WithEvents T_KeikanMin As DataDynamics.ActiveReports.Label
    Friend WithEvents T_KeikanMax As DataDynamics.ActiveReports.Label
    Friend WithEvents T_KeikanStep As DataDynamics.ActiveReports.Label
    Friend WithEvents T_KeisanTyakuhyou As DataDynamics.ActiveReports.Label
    Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label50 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label51 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label52 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label53 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label54 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label55 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label56 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label57 As DataDynamics.ActiveReports.Label
    Friend WithEvents OndoMin As DataDynamics.ActiveReports.Label
    Friend WithEvents OndoMax As DataDynamics.ActiveReports.Label
    Friend WithEvents OndoStep As DataDynamics.ActiveReports.Label
    Friend WithEvents KeikanMin As DataDynamics.ActiveReports.Label
    Friend WithEvents KeikanMax As DataDynamics.ActiveReports.Label
    Friend WithEvents KeikanStep As DataDynamics.ActiveReports.Label
    Friend WithEvents Fusoku As DataDynamics.ActiveReports.Label
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label39 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label41 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label42 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTyou As DataDynamics.ActiveReports.Label
    Friend WithEvents Label44 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' These T_ labels line up with the Denryoku labels declared earlier, but by position only. For
    ''' example, T_Boucyo partners DenryokuBoucyou, and T_tyokkei partners DenryokuCyokkei.
    ''' </summary>
    Friend WithEvents T_Size As DataDynamics.ActiveReports.Label
    Friend WithEvents T_Dansei As DataDynamics.ActiveReports.Label
    Friend WithEvents T_Boucyo As DataDynamics.ActiveReports.Label
    Friend WithEvents T_GoukeiDanmen As DataDynamics.ActiveReports.Label
    Friend WithEvents T_tyokkei As DataDynamics.ActiveReports.Label
    Friend WithEvents T_Jyuuryou As DataDynamics.ActiveReports.Label
    Friend WithEvents T_Tyouryoku As DataDynamics.ActiveReports.Label
    Friend WithEvents Label293 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label48 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label58 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label59 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label60 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label61 As DataDynamics.ActiveReports.Label
    Friend WithEvents TaniJyuryo As DataDynamics.ActiveReports.Label
    Friend WithEvents T_Tanijyuryo As DataDynamics.ActiveReports.Label
    Friend WithEvents Label69 As DataDynamics.ActiveReports.Label
    Friend WithEvents TaniTyouryoku As DataDynamics.ActiveReports.Label
    Friend WithEvents T_TaniTyouryoku As DataDynamics.ActiveReports.Label
    Friend WithEvents Label77 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label78 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label79 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label80 As DataDynamics.ActiveReports.Label
    Friend WithEvents KouonkiQh As DataDynamics.ActiveReports.Label
    Friend WithEvents FukaQk As DataDynamics.ActiveReports.Label
    Friend WithEvents Label83 As DataDynamics.ActiveReports.Label
    Friend WithEvents TeionkiQl As DataDynamics.ActiveReports.Label
    Friend WithEvents Label85 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label86 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label87 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label88 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label89 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label90 As DataDynamics.ActiveReports.Label
    Friend WithEvents RinkaiSC As DataDynamics.ActiveReports.Label
    Friend WithEvents KouonkiOndo1 As DataDynamics.ActiveReports.Label
    Friend WithEvents KouonkiTyou1 As DataDynamics.ActiveReports.Label
    Friend WithEvents T_RinkaiSC As DataDynamics.ActiveReports.Label
    Friend WithEvents T_KouonkiOndo1 As DataDynamics.ActiveReports.Label
    Friend WithEvents T_KouonkiTyou1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label63 As DataDynamics.ActiveReports.Label
    Friend WithEvents TeionkiOndo2 As DataDynamics.ActiveReports.Label
    Friend WithEvents T_TeionkiOndo2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label68 As DataDynamics.ActiveReports.Label
    Friend WithEvents TeionkiTyou2 As DataDynamics.ActiveReports.Label
    Friend WithEvents T_TeionkiTyou2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label64 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label67 As DataDynamics.ActiveReports.Label
    Friend WithEvents DanseiJyu As DataDynamics.ActiveReports.Label
    Friend WithEvents DanseiSanjo As DataDynamics.ActiveReports.Label
    Friend WithEvents Label76 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label81 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The page header and footer print on every page, independent of the group sections.
    ''' </summary>
    Friend WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Friend WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' The four page-level fields below are TextBox controls rather than Label controls.
    ''' </summary>
    Friend WithEvents txtPageNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox134 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox136 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents rptDateTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMainTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line

#Region "メンバー定数"
    ''' <summary>
    ''' VB runs these field initializers inside the constructor, after MyBase.New returns and before
    ''' InitializeComponent. As a result, j starts at 0, cnt1 at 1 and _fetchCount at 1 on every new
    ''' instance. ONDOKAI and KAZ have no initializer, so they start at the Integer default of 0.
    ''' </summary>
    Private j As Integer = 0
    Private cnt1 As Integer = 1
    Private ONDOKAI As Integer
    Private KAZ As Integer
    ''' <summary>
    ''' _fetchCount starts at 1, not 0, on each new instance. Any counting that relies on it is
    ''' therefore one-based from the start.
    ''' </summary>
    Private _fetchCount As Integer = 1

    ''' <summary>
    ''' No dialog instance is created here, so m_waitDlg stays Nothing until some code assigns it.
    ''' Any use before that assignment would hit a null reference.
    ''' </summary>
    Private m_waitDlg As dlgWait        ' Dialog
    ''' <summary>
    ''' The page counter also starts at 1, so the first page is page 1 rather than page 0.
    ''' </summary>
    Private m_nowPage As Integer = 1    ' Loop上のPage数
    ''' <summary>
    ''' As a Const, PAGE_NUM is fixed at 100 at compile time and cannot change per instance or at
    ''' run time.
    ''' </summary>
    Private Const PAGE_NUM As Integer = 100

    ''' <summary>
    ''' RPT_NAME is a compile-time constant string. Every instance shares the same value, and no
    ''' code can reassign it.
    ''' </summary>
    Private Const RPT_NAME As String = "架線張力の検討"

    ''' <summary>
    ''' result has no initializer, so it holds Nothing, not an empty string, until something assigns
    ''' it.
    ''' </summary>
    Private result As String
#End Region

    ''' <summary>
    ''' The base ActiveReport3 constructor must finish first so the report object exists. After
    ''' that, the field initializers above run, and then InitializeComponent creates the sections
    ''' and controls. Until that last call returns, every WithEvents control field is still Nothing,
    ''' so no control should be touched earlier in this constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' This override adds no cleanup of its own and passes the disposing flag straight to the
        ' base report, which handles releasing its resources. If this class ever takes ownership
        ' of something disposable, such as the wait dialog, it would have to be released here
        ' before the base call.
        MyBase.Dispose(disposing)
    End Sub

End Class
