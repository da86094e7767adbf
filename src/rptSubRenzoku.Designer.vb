Partial Public Class rptSubRenzoku
    Inherits DataDynamics.ActiveReports.ActiveReport3

    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Friend WithEvents Keikan_NO As DataDynamics.ActiveReports.Label
    Friend WithEvents Keikan_S As DataDynamics.ActiveReports.Label
    Friend WithEvents Keikan_H As DataDynamics.ActiveReports.Label
    Friend WithEvents Keikan_SR As DataDynamics.ActiveReports.Label
    Friend WithEvents Label45 As DataDynamics.ActiveReports.Label
    Friend WithEvents t1 As DataDynamics.ActiveReports.Label
    Friend WithEvents t2 As DataDynamics.ActiveReports.Label
    Friend WithEvents t3 As DataDynamics.ActiveReports.Label
    Friend WithEvents t4 As DataDynamics.ActiveReports.Label
    Friend WithEvents t5 As DataDynamics.ActiveReports.Label
    Friend WithEvents t6 As DataDynamics.ActiveReports.Label
    Friend WithEvents t7 As DataDynamics.ActiveReports.Label
    Friend WithEvents t8 As DataDynamics.ActiveReports.Label
    Friend WithEvents t9 As DataDynamics.ActiveReports.Label
    Friend WithEvents t10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents d1 As DataDynamics.ActiveReports.Label
    Friend WithEvents d2 As DataDynamics.ActiveReports.Label
    Friend WithEvents d3 As DataDynamics.ActiveReports.Label
    Friend WithEvents d4 As DataDynamics.ActiveReports.Label
    Friend WithEvents d5 As DataDynamics.ActiveReports.Label
    Friend WithEvents d6 As DataDynamics.ActiveReports.Label
    Friend WithEvents d7 As DataDynamics.ActiveReports.Label
    Friend WithEvents d8 As DataDynamics.ActiveReports.Label
    Friend WithEvents d9 As DataDynamics.ActiveReports.Label
    Friend WithEvents d10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label47 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty1 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty2 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty3 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty4 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty5 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty6 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty7 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty8 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty9 As DataDynamics.ActiveReports.Label
    Friend WithEvents ty10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label48 As DataDynamics.ActiveReports.Label
    Friend WithEvents l1 As DataDynamics.ActiveReports.Label
    Friend WithEvents l2 As DataDynamics.ActiveReports.Label
    Friend WithEvents l3 As DataDynamics.ActiveReports.Label
    Friend WithEvents l4 As DataDynamics.ActiveReports.Label
    Friend WithEvents l5 As DataDynamics.ActiveReports.Label
    Friend WithEvents l6 As DataDynamics.ActiveReports.Label
    Friend WithEvents l7 As DataDynamics.ActiveReports.Label
    Friend WithEvents l8 As DataDynamics.ActiveReports.Label
    Friend WithEvents l9 As DataDynamics.ActiveReports.Label
    Friend WithEvents l10 As DataDynamics.ActiveReports.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.Keikan_NO = New DataDynamics.ActiveReports.Label
        Me.Keikan_S = New DataDynamics.ActiveReports.Label
        Me.Keikan_H = New DataDynamics.ActiveReports.Label
        Me.Keikan_SR = New DataDynamics.ActiveReports.Label
        Me.Label45 = New DataDynamics.ActiveReports.Label
        Me.t1 = New DataDynamics.ActiveReports.Label
        Me.t2 = New DataDynamics.ActiveReports.Label
        Me.t3 = New DataDynamics.ActiveReports.Label
        Me.t4 = New DataDynamics.ActiveReports.Label
        Me.t5 = New DataDynamics.ActiveReports.Label
        Me.t6 = New DataDynamics.ActiveReports.Label
        Me.t7 = New DataDynamics.ActiveReports.Label
        Me.t8 = New DataDynamics.ActiveReports.Label
        Me.t9 = New DataDynamics.ActiveReports.Label
        Me.t10 = New DataDynamics.ActiveReports.Label
        Me.Label46 = New DataDynamics.ActiveReports.Label
        Me.d1 = New DataDynamics.ActiveReports.Label
        Me.d2 = New DataDynamics.ActiveReports.Label
        Me.d3 = New DataDynamics.ActiveReports.Label
        Me.d4 = New DataDynamics.ActiveReports.Label
        Me.d5 = New DataDynamics.ActiveReports.Label
        Me.d6 = New DataDynamics.ActiveReports.Label
        Me.d7 = New DataDynamics.ActiveReports.Label
        Me.d8 = New DataDynamics.ActiveReports.Label
        Me.d9 = New DataDynamics.ActiveReports.Label
        Me.d10 = New DataDynamics.ActiveReports.Label
        Me.Label47 = New DataDynamics.ActiveReports.Label
        Me.ty1 = New DataDynamics.ActiveReports.Label
        Me.ty2 = New DataDynamics.ActiveReports.Label
        Me.ty3 = New DataDynamics.ActiveReports.Label
        Me.ty4 = New DataDynamics.ActiveReports.Label
        Me.ty5 = New DataDynamics.ActiveReports.Label
        Me.ty6 = New DataDynamics.ActiveReports.Label
        Me.ty7 = New DataDynamics.ActiveReports.Label
        Me.ty8 = New DataDynamics.ActiveReports.Label
        Me.ty9 = New DataDynamics.ActiveReports.Label
        Me.ty10 = New DataDynamics.ActiveReports.Label
        Me.Label48 = New DataDynamics.ActiveReports.Label
        Me.l1 = New DataDynamics.ActiveReports.Label
        Me.l2 = New DataDynamics.ActiveReports.Label
        Me.l3 = New DataDynamics.ActiveReports.Label
        Me.l4 = New DataDynamics.ActiveReports.Label
        Me.l5 = New DataDynamics.ActiveReports.Label
        Me.l6 = New DataDynamics.ActiveReports.Label
        Me.l7 = New DataDynamics.ActiveReports.Label
        Me.l8 = New DataDynamics.ActiveReports.Label
        Me.l9 = New DataDynamics.ActiveReports.Label
        Me.l10 = New DataDynamics.ActiveReports.Label
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Keikan_NO, Me.Keikan_S, Me.Keikan_H, Me.Keikan_SR, Me.Label45, Me.t1, Me.t2, Me.t3, Me.t4, Me.t5, Me.t6, Me.t7, Me.t8, Me.t9, Me.t10, Me.Label46, Me.d1, Me.d2, Me.d3, Me.d4, Me.d5, Me.d6, Me.d7, Me.d8, Me.d9, Me.d10, Me.Label47, Me.ty1, Me.ty2, Me.ty3, Me.ty4, Me.ty5, Me.ty6, Me.ty7, Me.ty8, Me.ty9, Me.ty10, Me.Label48, Me.l1, Me.l2, Me.l3, Me.l4, Me.l5, Me.l6, Me.l7, Me.l8, Me.l9, Me.l10})
        Me.Detail.Height = 1.135417!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Keikan_NO
        '
        Me.Keikan_NO.Height = 0.1979167!
        Me.Keikan_NO.Left = 0.034941!
        Me.Keikan_NO.Name = "Keikan_NO"
        Me.Keikan_NO.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Keikan_NO.Text = ""
        Me.Keikan_NO.Top = 0.07480367!
        Me.Keikan_NO.Width = 1.75!
        '
        'Keikan_S
        '
        Me.Keikan_S.Height = 0.1979167!
        Me.Keikan_S.Left = 1.826608!
        Me.Keikan_S.Name = "Keikan_S"
        Me.Keikan_S.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Keikan_S.Text = ""
        Me.Keikan_S.Top = 0.07480367!
        Me.Keikan_S.Width = 1.375!
        '
        'Keikan_H
        '
        Me.Keikan_H.Height = 0.1979167!
        Me.Keikan_H.Left = 3.243275!
        Me.Keikan_H.Name = "Keikan_H"
        Me.Keikan_H.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Keikan_H.Text = ""
        Me.Keikan_H.Top = 0.07480367!
        Me.Keikan_H.Width = 1.375!
        '
        'Keikan_SR
        '
        Me.Keikan_SR.Height = 0.1979167!
        Me.Keikan_SR.Left = 4.659941!
        Me.Keikan_SR.Name = "Keikan_SR"
        Me.Keikan_SR.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Keikan_SR.Text = ""
        Me.Keikan_SR.Top = 0.07480367!
        Me.Keikan_SR.Width = 1.75!
        '
        'Label45
        '
        Me.Label45.Height = 0.1770833!
        Me.Label45.Left = 0.1078573!
        Me.Label45.Name = "Label45"
        Me.Label45.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label45.Text = "t："
        Me.Label45.Top = 0.3456344!
        Me.Label45.Width = 0.34375!
        '
        't1
        '
        Me.t1.Height = 0.1770833!
        Me.t1.Left = 0.8266068!
        Me.t1.Name = "t1"
        Me.t1.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.t1.Text = ""
        Me.t1.Top = 0.3456344!
        Me.t1.Width = 0.6041667!
        '
        't2
        '
        Me.t2.Height = 0.1770833!
        Me.t2.Left = 1.430773!
        Me.t2.Name = "t2"
        Me.t2.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.t2.Text = ""
        Me.t2.Top = 0.3456344!
        Me.t2.Width = 0.6041667!
        '
        't3
        '
        Me.t3.Height = 0.1770833!
        Me.t3.Left = 2.03494!
        Me.t3.Name = "t3"
        Me.t3.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.t3.Text = ""
        Me.t3.Top = 0.3456344!
        Me.t3.Width = 0.6041667!
        '
        't4
        '
        Me.t4.Height = 0.1770833!
        Me.t4.Left = 2.639107!
        Me.t4.Name = "t4"
        Me.t4.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.t4.Text = ""
        Me.t4.Top = 0.3456344!
        Me.t4.Width = 0.6041667!
        '
        't5
        '
        Me.t5.Height = 0.1770833!
        Me.t5.Left = 3.243274!
        Me.t5.Name = "t5"
        Me.t5.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.t5.Text = ""
        Me.t5.Top = 0.3456344!
        Me.t5.Width = 0.6041667!
        '
        't6
        '
        Me.t6.Height = 0.1770833!
        Me.t6.Left = 3.84744!
        Me.t6.Name = "t6"
        Me.t6.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.t6.Text = ""
        Me.t6.Top = 0.3456344!
        Me.t6.Width = 0.6041667!
        '
        't7
        '
        Me.t7.Height = 0.1770833!
        Me.t7.Left = 4.451607!
        Me.t7.Name = "t7"
        Me.t7.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.t7.Text = ""
        Me.t7.Top = 0.3456344!
        Me.t7.Width = 0.6041667!
        '
        't8
        '
        Me.t8.Height = 0.1770833!
        Me.t8.Left = 5.055774!
        Me.t8.Name = "t8"
        Me.t8.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.t8.Text = ""
        Me.t8.Top = 0.3456344!
        Me.t8.Width = 0.6041667!
        '
        't9
        '
        Me.t9.Height = 0.1770833!
        Me.t9.Left = 5.65994!
        Me.t9.Name = "t9"
        Me.t9.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.t9.Text = ""
        Me.t9.Top = 0.3456344!
        Me.t9.Width = 0.6041667!
        '
        't10
        '
        Me.t10.Height = 0.1770833!
        Me.t10.Left = 6.264107!
        Me.t10.Name = "t10"
        Me.t10.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.t10.Text = ""
        Me.t10.Top = 0.3456344!
        Me.t10.Width = 0.6041667!
        '
        'Label46
        '
        Me.Label46.Height = 0.1770833!
        Me.Label46.Left = 0.1078573!
        Me.Label46.Name = "Label46"
        Me.Label46.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label46.Text = "d："
        Me.Label46.Top = 0.5227204!
        Me.Label46.Width = 0.34375!
        '
        'd1
        '
        Me.d1.Height = 0.1770833!
        Me.d1.Left = 0.8266068!
        Me.d1.Name = "d1"
        Me.d1.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.d1.Text = ""
        Me.d1.Top = 0.5227204!
        Me.d1.Width = 0.6041667!
        '
        'd2
        '
        Me.d2.Height = 0.1770833!
        Me.d2.Left = 1.430773!
        Me.d2.Name = "d2"
        Me.d2.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.d2.Text = ""
        Me.d2.Top = 0.5227204!
        Me.d2.Width = 0.6041667!
        '
        'd3
        '
        Me.d3.Height = 0.1770833!
        Me.d3.Left = 2.03494!
        Me.d3.Name = "d3"
        Me.d3.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.d3.Text = ""
        Me.d3.Top = 0.5227204!
        Me.d3.Width = 0.6041667!
        '
        'd4
        '
        Me.d4.Height = 0.1770833!
        Me.d4.Left = 2.639107!
        Me.d4.Name = "d4"
        Me.d4.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.d4.Text = ""
        Me.d4.Top = 0.5227204!
        Me.d4.Width = 0.6041667!
        '
        'd5
        '
        Me.d5.Height = 0.1770833!
        Me.d5.Left = 3.243274!
        Me.d5.Name = "d5"
        Me.d5.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.d5.Text = ""
        Me.d5.Top = 0.5227204!
        Me.d5.Width = 0.6041667!
        '
        'd6
        '
        Me.d6.Height = 0.1770833!
        Me.d6.Left = 3.84744!
        Me.d6.Name = "d6"
        Me.d6.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.d6.Text = ""
        Me.d6.Top = 0.5227204!
        Me.d6.Width = 0.6041667!
        '
        'd7
        '
        Me.d7.Height = 0.1770833!
        Me.d7.Left = 4.451607!
        Me.d7.Name = "d7"
        Me.d7.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.d7.Text = ""
        Me.d7.Top = 0.5227204!
        Me.d7.Width = 0.6041667!
        '
        'd8
        '
        Me.d8.Height = 0.1770833!
        Me.d8.Left = 5.055774!
        Me.d8.Name = "d8"
        Me.d8.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.d8.Text = ""
        Me.d8.Top = 0.5227204!
        Me.d8.Width = 0.6041667!
        '
        'd9
        '
        Me.d9.Height = 0.1770833!
        Me.d9.Left = 5.65994!
        Me.d9.Name = "d9"
        Me.d9.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.d9.Text = ""
        Me.d9.Top = 0.5227204!
        Me.d9.Width = 0.6041667!
        '
        'd10
        '
        Me.d10.Height = 0.1770833!
        Me.d10.Left = 6.264107!
        Me.d10.Name = "d10"
        Me.d10.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.d10.Text = ""
        Me.d10.Top = 0.5227204!
        Me.d10.Width = 0.6041667!
        '
        'Label47
        '
        Me.Label47.Height = 0.1770833!
        Me.Label47.Left = 0.1078573!
        Me.Label47.Name = "Label47"
        Me.Label47.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label47.Text = "T："
        Me.Label47.Top = 0.6998064!
        Me.Label47.Width = 0.34375!
        '
        'ty1
        '
        Me.ty1.Height = 0.1770833!
        Me.ty1.Left = 0.8266068!
        Me.ty1.Name = "ty1"
        Me.ty1.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.ty1.Text = ""
        Me.ty1.Top = 0.6998064!
        Me.ty1.Width = 0.6041667!
        '
        'ty2
        '
        Me.ty2.Height = 0.1770833!
        Me.ty2.Left = 1.430773!
        Me.ty2.Name = "ty2"
        Me.ty2.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.ty2.Text = ""
        Me.ty2.Top = 0.6998064!
        Me.ty2.Width = 0.6041667!
        '
        'ty3
        '
        Me.ty3.Height = 0.1770833!
        Me.ty3.Left = 2.03494!
        Me.ty3.Name = "ty3"
        Me.ty3.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.ty3.Text = ""
        Me.ty3.Top = 0.6998064!
        Me.ty3.Width = 0.6041667!
        '
        'ty4
        '
        Me.ty4.Height = 0.1770833!
        Me.ty4.Left = 2.639107!
        Me.ty4.Name = "ty4"
        Me.ty4.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.ty4.Text = ""
        Me.ty4.Top = 0.6998064!
        Me.ty4.Width = 0.6041667!
        '
        'ty5
        '
        Me.ty5.Height = 0.1770833!
        Me.ty5.Left = 3.243274!
        Me.ty5.Name = "ty5"
        Me.ty5.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.ty5.Text = ""
        Me.ty5.Top = 0.6998064!
        Me.ty5.Width = 0.6041667!
        '
        'ty6
        '
        Me.ty6.Height = 0.1770833!
        Me.ty6.Left = 3.84744!
        Me.ty6.Name = "ty6"
        Me.ty6.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.ty6.Text = ""
        Me.ty6.Top = 0.6998064!
        Me.ty6.Width = 0.6041667!
        '
        'ty7
        '
        Me.ty7.Height = 0.1770833!
        Me.ty7.Left = 4.451607!
        Me.ty7.Name = "ty7"
        Me.ty7.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.ty7.Text = ""
        Me.ty7.Top = 0.6998064!
        Me.ty7.Width = 0.6041667!
        '
        'ty8
        '
        Me.ty8.Height = 0.1770833!
        Me.ty8.Left = 5.055774!
        Me.ty8.Name = "ty8"
        Me.ty8.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.ty8.Text = ""
        Me.ty8.Top = 0.6998064!
        Me.ty8.Width = 0.6041667!
        '
        'ty9
        '
        Me.ty9.Height = 0.1770833!
        Me.ty9.Left = 5.65994!
        Me.ty9.Name = "ty9"
        Me.ty9.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.ty9.Text = ""
        Me.ty9.Top = 0.6998064!
        Me.ty9.Width = 0.6041667!
        '
        'ty10
        '
        Me.ty10.Height = 0.1770833!
        Me.ty10.Left = 6.264107!
        Me.ty10.Name = "ty10"
        Me.ty10.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.ty10.Text = ""
        Me.ty10.Top = 0.6998064!
        Me.ty10.Width = 0.6041667!
        '
        'Label48
        '
        Me.Label48.Height = 0.1770833!
        Me.Label48.Left = 0.1078573!
        Me.Label48.Name = "Label48"
        Me.Label48.Style = "text-align: center; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.Label48.Text = "L："
        Me.Label48.Top = 0.8768924!
        Me.Label48.Width = 0.34375!
        '
        'l1
        '
        Me.l1.Height = 0.1770833!
        Me.l1.Left = 0.8266068!
        Me.l1.Name = "l1"
        Me.l1.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.l1.Text = ""
        Me.l1.Top = 0.8768924!
        Me.l1.Width = 0.6041667!
        '
        'l2
        '
        Me.l2.Height = 0.1770833!
        Me.l2.Left = 1.430773!
        Me.l2.Name = "l2"
        Me.l2.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.l2.Text = ""
        Me.l2.Top = 0.8768924!
        Me.l2.Width = 0.6041667!
        '
        'l3
        '
        Me.l3.Height = 0.1770833!
        Me.l3.Left = 2.03494!
        Me.l3.Name = "l3"
        Me.l3.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.l3.Text = ""
        Me.l3.Top = 0.8768924!
        Me.l3.Width = 0.6041667!
        '
        'l4
        '
        Me.l4.Height = 0.1770833!
        Me.l4.Left = 2.639107!
        Me.l4.Name = "l4"
        Me.l4.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.l4.Text = ""
        Me.l4.Top = 0.8768924!
        Me.l4.Width = 0.6041667!
        '
        'l5
        '
        Me.l5.Height = 0.1770833!
        Me.l5.Left = 3.243274!
        Me.l5.Name = "l5"
        Me.l5.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.l5.Text = ""
        Me.l5.Top = 0.8768924!
        Me.l5.Width = 0.6041667!
        '
        'l6
        '
        Me.l6.Height = 0.1770833!
        Me.l6.Left = 3.84744!
        Me.l6.Name = "l6"
        Me.l6.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.l6.Text = ""
        Me.l6.Top = 0.8768924!
        Me.l6.Width = 0.6041667!
        '
        'l7
        '
        Me.l7.Height = 0.1770833!
        Me.l7.Left = 4.451607!
        Me.l7.Name = "l7"
        Me.l7.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.l7.Text = ""
        Me.l7.Top = 0.8768924!
        Me.l7.Width = 0.6041667!
        '
        'l8
        '
        Me.l8.Height = 0.1770833!
        Me.l8.Left = 5.055774!
        Me.l8.Name = "l8"
        Me.l8.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.l8.Text = ""
        Me.l8.Top = 0.8768924!
        Me.l8.Width = 0.6041667!
        '
        'l9
        '
        Me.l9.Height = 0.1770833!
        Me.l9.Left = 5.65994!
        Me.l9.Name = "l9"
        Me.l9.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.l9.Text = ""
        Me.l9.Top = 0.8768924!
        Me.l9.Width = 0.6041667!
        '
        'l10
        '
        Me.l10.Height = 0.1770833!
        Me.l10.Left = 6.264107!
        Me.l10.Name = "l10"
        Me.l10.Style = "text-align: right; font-size: 9pt; font-family: ＭＳ 明朝; "
        Me.l10.Text = ""
        Me.l10.Top = 0.8768924!
        Me.l10.Width = 0.6041667!
        '
        'rptSubRenzoku
        '
        Me.MasterReport = False
        Me.PrintWidth = 7.086614!
        Me.Sections.Add(Me.Detail)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
