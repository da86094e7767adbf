<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptRenzoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

    ''' <summary>
    ''' The Detail section is Private, while every label below is Friend, so other code in the same
    ''' assembly can reach the labels but not the section itself. Because it is declared WithEvents,
    ''' a handler in this class can attach to its events with a Handles clause.
    ''' </summary>
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    ''' <summary>
    ''' Each label is declared Friend WithEvents, so code elsewhere in the assembly can set its text
    ''' before the report runs. Several names come in pairs, one with a T_ prefix and one without,
    ''' such as TeionkiFuatsu and T_TeionkiFuatsu, so edit both members of a pair together.
    ''' </summary>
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
    Friend WithEvents Label28 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label34 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label35 As DataDynamics.ActiveReports.Label
    Friend WithEvents T_Fusoku As DataDynamics.ActiveReports.Label
    Friend WithEvents Label40 As DataDynamics.ActiveReports.Label
    Friend WithEvents KeisanTyakuhyou As DataDynamics.ActiveReports.Label
    Friend WithEvents T_OndoMin As DataDynamics.ActiveReports.Label
    Friend WithEvents T_OndoMax As DataDynamics.ActiveReports.Label
    Friend WithEvents T_OndoStep As DataDynamics.ActiveReports.Label
    Friend WithEvents T_KeisanTyakuhyou As DataDynamics.ActiveReports.Label
    Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label50 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label51 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label52 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label53 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label54 As DataDynamics.ActiveReports.Label
    Friend WithEvents OndoMin As DataDynamics.ActiveReports.Label
    Friend WithEvents OndoMax As DataDynamics.ActiveReports.Label
    Friend WithEvents OndoStep As DataDynamics.ActiveReports.Label
    Friend WithEvents Fusoku As DataDynamics.ActiveReports.Label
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

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Field initializers run when an instance is built, after the base constructor and before the
    ''' body of Sub New. Each new report therefore starts with cnt at 0 and i at 1, and nothing
    ''' carries over from an earlier instance.
    ''' </summary>
    Private cnt As Int32 = 0
    Private i As Int32 = 1

    ''' <summary>
    ''' Overloads Overrides matches the base class's Dispose(Boolean) signature. The method only
    ''' passes the disposing flag on to the base class, so this class frees nothing of its own here.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

#End Region

    '参照渡しとして使用する場合のクラス定義。
    Private m_waitDlg As dlgWait

    'デフォルトコンストラクタ。
    Sub New()
        InitializeComponent()
    End Sub

#Region " プロパティー "

    ''' <summary>
    ''' Page counting starts at 1, not 0, and each new instance begins again at page 1.
    ''' </summary>
    Private m_nowPage As Integer = 1

    ''' <summary>
    ''' PAGE_NUM is a Private Const, fixed at compile time to 100. Changing it means rebuilding this
    ''' class, and no caller outside the class can read or override it.
    ''' </summary>
    Private Const PAGE_NUM As Integer = 100

    ''' <summary>
    ''' RPT_NAME holds the report's fixed name text as a compile-time constant, so it is the same
    ''' for every instance and cannot be changed at run time.
    ''' </summary>
    Private Const RPT_NAME As String = "架線張力の検討"

#End Region

#Region "納品書エンジンプロパティー"

    ''' <summary>
    ''' result has no initializer, so it stays Nothing until something assigns it, and any code that
    ''' reads it must allow for that.
    ''' </summary>
    Private result As String

#End Region

End Class
