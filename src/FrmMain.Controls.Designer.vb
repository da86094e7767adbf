Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents msp As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 編集EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAllInputClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmStrCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmStrCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmStrPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ツールTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmTaniTrans As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmTaniTransCalc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmSaveSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAutoSaveSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoKn As System.Windows.Forms.RadioButton
    Friend WithEvents rdoKgf As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoRenzoku As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTandoku As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Private WithEvents txtMinkeikan As GasenJidoTyouryoku.TextBox_Cust
    Friend WithEvents lblMinT As System.Windows.Forms.Label
    Private WithEvents txtMaxKeikan As GasenJidoTyouryoku.TextBox_Cust
    Friend WithEvents LabelKeiMin As System.Windows.Forms.Label
    Friend WithEvents ｌｂｌTsutiSyurui As System.Windows.Forms.Label
    Friend WithEvents lblTaniJyuuryou As System.Windows.Forms.Label
    Friend WithEvents lblMaxT As System.Windows.Forms.Label
    Friend WithEvents LabelKeiMax As System.Windows.Forms.Label
    Private WithEvents txtMinSetOndo As GasenJidoTyouryoku.TextBox_Cust
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblStepT As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents txtMaxSetOndo As GasenJidoTyouryoku.TextBox_Cust
    Private WithEvents txtSetOndoStep As GasenJidoTyouryoku.TextBox_Cust
    Private WithEvents txtTmax As GasenJidoTyouryoku.TextBox_Cust
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LabelKeiStep As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents txtKeisanSurito As GasenJidoTyouryoku.TextBox_Cust
    Private WithEvents txtFusoku As GasenJidoTyouryoku.TextBox_Cust
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label

End Class
