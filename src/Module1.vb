''' <summary>
''' Shared state of the calculation and its reports. Arrays are 1-based where the calculation
''' counts towers, spans and temperatures from 1; index 0 stays unused there.
''' </summary>
Module Module1

    '計算用データテーブル
    Public dtCal As New DataTable
    '電力線データ、選択中の電力線(1行)
    Public dtPowerLine As DataTable
    Public dtSelectPowerLine As DataTable
    '線路名とコントロールコード(Masterの並び順)
    Public dtKinsencmd As New DataTable

    '径間長、高低差、ルーリングスパン、設定温度
    Public S_cgs() As Decimal
    Public S_si() As Decimal
    Public H() As Decimal
    Public SR() As Decimal
    Public Ondo() As Decimal
    Public RenOndo() As Decimal

    '張力、弛度、導体長 (径間, 温度)
    Public T_cgs(,) As Decimal
    Public D_cgs(,) As Decimal
    Public T_si(,) As Decimal
    Public D_si(,) As Decimal
    Public L(,) As Decimal

    '鉄塔数、鉄塔種別(1:耐張 0:懸垂)、単独径間の区間
    Public TK As Integer
    Public TKS() As Integer
    Public PSW() As Integer
    Public TKS_NAME() As String
    Public NO() As String
    Public NOtoNO() As String

    '風圧(高温季、低温季)
    Public kouFuatu As Decimal
    Public teiFuatu As Decimal
    '注釈
    Public strTyuusyaku As String

    '選択中の電力線、線路のインデックス
    Public intPLindex As Integer
    Public intLineindex As Integer

    '使用版フラグ(立っている時は終了確認を行わない)
    Public ShiyouBanFlag As Boolean

End Module
