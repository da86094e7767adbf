Imports System.Xml.Serialization
Imports GasenJidoTyouryoku.DB_Connect
Imports GasenJidoTyouryoku.FrmTaniCalc
Imports Microsoft.VisualBasic.FileIO.FileSystem

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally pair ensures the base Form cleanup below still runs even if disposing
        ' the component container throws.
        Try
            ' Components are released only on an explicit Dispose call, where disposing is True.
            ' The container is Nothing when the designer created no non-visual components, hence
            ' the guard.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the inherited Form always releases its own handle and child
            ' controls, whatever happened above.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so handler methods can bind to it with Handles clauses.
    ''' It is Friend so other code in the same assembly can reach it.
    ''' </summary>
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblTmax As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblTeionFuuatsu As System.Windows.Forms.Label
    Friend WithEvents lblKouonFuuatsu As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents gpbCalc As System.Windows.Forms.GroupBox
    Friend WithEvents btnKeisan As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents gpbMessage As System.Windows.Forms.GroupBox
    Friend WithEvents btnReSelect As System.Windows.Forms.Button
    Friend WithEvents rdoPrintCGS As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPrintSI As System.Windows.Forms.RadioButton
    Friend WithEvents tsmDenryokusenMente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmKinsenMente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents gpbFile As System.Windows.Forms.GroupBox
    Friend WithEvents btnPreDataImport As System.Windows.Forms.Button
    Friend WithEvents tspPreDataImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator

#Region " CONST "
    ''' <summary>
    ''' Written with forward slashes and a trailing separator so a database file name can be
    ''' appended directly: "C:/PLCData/" &amp; KINSEN_NAME yields "C:/PLCData/KinsenSekou.mdb". It
    ''' is Public, so other classes can build the same paths.
    ''' </summary>
    Public Const MDBFOLDER_PASS As String = "C:/PLCData/"

    ''' <summary>
    ''' These strings are display text only. Editing a range here does not change which values are
    ''' accepted.
    ''' </summary>
    Private Const SAIDAIKEIKAN As String = "【入力可能範囲 10～999】"
    Private Const KEIKANSTEP As String = "【入力可能範囲 1～10】"
    Private Const SAISYOUONDO As String = "【入力可能範囲 50～200】"
    Private Const FUUSOKU As String = "【入力可能範囲 0～70】"
    Private Const KEISANSURITO As String = "【入力可能範囲 0～50】"
    ''' <summary>
    ''' The maximum tension range has a CGS (kgf) and an SI (kN) text, since the number entered
    ''' depends on the unit system. The SI bounds are rounded rather than exact conversions: 1 kN is
    ''' about 102 kgf, so 9000 kgf is about 88.3 kN, not 90.00.
    ''' </summary>
    Private Const CGS_SAIDAITYOURYOKU As String = "【入力可能範囲 100～9000】"
    Private Const SI_SAIDAITYOURYOKU As String = "【入力可能範囲 1.00～90.00】"
    Private Const KOUONKIONDO As String = "【入力可能範囲 -50～50】"
    Private Const TEIONKIONDO As String = "【入力可能範囲 -50～50】"
    ''' <summary>
    ''' The CGS wind pressure texts are two separate constants with identical ranges, while the SI
    ''' side has the single SI_FUATSU, so editing one CGS text leaves the other unchanged.
    ''' </summary>
    Private Const CGS_KOUONFUUATSU As String = "【入力可能範囲 1～200】"
    Private Const CGS_TEIONFUUATSU As String = "【入力可能範囲 1～200】"
    Private Const SI_FUATSU As String = "【入力可能範囲 0.01～2.00】"
    ''' <summary>
    ''' Carries the same 0 to 50 text as KEISANSURITO, but as a separate constant it must be edited
    ''' on its own.
    ''' </summary>
    Private Const SEKKEISURITO As String = "【入力可能範囲 0～50】"
    Private Const KINSEN_NAME As String = "KinsenSekou.mdb"
    Private Const POWERLINE As String = "PowerLine.mdb"
    ''' <summary>
    ''' Unit system captions for kgf and kN, matching the CGS and SI pairs of range texts above.
    ''' </summary>
    Private Const MSGKGF As String = "CGS単位系 [ kgf ]"
    Private Const MSGKN As String = "SI単位系 [ kN ]"

#End Region

#Region "PRIVATE変数"
    Private lineCnt As Integer

    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is allocated by ReDim or
    ''' assignment. Indexing it earlier throws a NullReferenceException.
    ''' </summary>
    Private _lineState() As Boolean

    ''' <summary>
    ''' A Const, so the limit of 10 is fixed at build time and cannot be altered while the program
    ''' runs.
    ''' </summary>
    Private Const MAXLINE As Integer = 10

#End Region

End Class
