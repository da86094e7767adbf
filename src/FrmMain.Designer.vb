Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'メモ : 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.msp = New System.Windows.Forms.MenuStrip()
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tspPreDataImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.編集EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAllInputClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmStrCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmStrCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmStrPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ツールTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmTaniTrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmTaniTransCalc = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmDenryokusenMente = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmKinsenMente = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmSaveSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmAutoSaveSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rdoKn = New System.Windows.Forms.RadioButton()
        Me.rdoKgf = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnReSelect = New System.Windows.Forms.Button()
        Me.rdoRenzoku = New System.Windows.Forms.RadioButton()
        Me.rdoTandoku = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtKeisanSurito = New GasenJidoTyouryoku.TextBox_Cust()
        Me.txtFusoku = New GasenJidoTyouryoku.TextBox_Cust()
        Me.txtMinSetOndo = New GasenJidoTyouryoku.TextBox_Cust()
        Me.txtMinkeikan = New GasenJidoTyouryoku.TextBox_Cust()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblStepT = New System.Windows.Forms.Label()
        Me.lblMaxT = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblMinT = New System.Windows.Forms.Label()
        Me.txtMaxSetOndo = New GasenJidoTyouryoku.TextBox_Cust()
        Me.txtKeikanStep = New GasenJidoTyouryoku.TextBox_Cust()
        Me.txtSetOndoStep = New GasenJidoTyouryoku.TextBox_Cust()
        Me.txtMaxKeikan = New GasenJidoTyouryoku.TextBox_Cust()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelKeiStep = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelKeiMax = New System.Windows.Forms.Label()
        Me.LabelKeiMin = New System.Windows.Forms.Label()
        Me.ｌｂｌTsutiSyurui = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblTaniJyuuryou = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtSekkeiSurito = New GasenJidoTyouryoku.TextBox_Cust()
        Me.txtTeionkiOndo = New GasenJidoTyouryoku.TextBox_Cust()
        Me.TxtTyuusyaku = New GasenJidoTyouryoku.TextBox_Cust()
        Me.txtTeionkiFuatsu = New GasenJidoTyouryoku.TextBox_Cust()
        Me.txtKouonkiFuatsu = New GasenJidoTyouryoku.TextBox_Cust()
        Me.txtKouonkiOndo = New GasenJidoTyouryoku.TextBox_Cust()
        Me.cmbDenryokusen = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtTmax = New GasenJidoTyouryoku.TextBox_Cust()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblTeionFuuatsu = New System.Windows.Forms.Label()
        Me.lblKouonFuuatsu = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblTmax = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.gpbCalc = New System.Windows.Forms.GroupBox()
        Me.rdoPrintCGS = New System.Windows.Forms.RadioButton()
        Me.btnKeisan = New System.Windows.Forms.Button()
        Me.rdoPrintSI = New System.Windows.Forms.RadioButton()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cmbLineName = New GasenJidoTyouryoku.ComboBoxLine()
        Me.gpbMessage = New System.Windows.Forms.GroupBox()
        Me.rtxtMessage = New System.Windows.Forms.RichTextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.gpbFile = New System.Windows.Forms.GroupBox()
        Me.btnPreDataImport = New System.Windows.Forms.Button()
        Me.msp.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gpbCalc.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.gpbMessage.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.gpbFile.SuspendLayout()
        Me.SuspendLayout()
        '
        'msp
        '
        Me.msp.AutoSize = False
        Me.msp.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.msp.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.編集EToolStripMenuItem, Me.ツールTToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
        Me.msp.Location = New System.Drawing.Point(0, 0)
        Me.msp.Name = "msp"
        Me.msp.Padding = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.msp.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.msp.Size = New System.Drawing.Size(704, 20)
        Me.msp.TabIndex = 24
        Me.msp.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tspPreDataImport, Me.ToolStripSeparator4, Me.tsmPrint, Me.ToolStripSeparator7, Me.tsmExit})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(66, 17)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        'tspPreDataImport
        '
        Me.tspPreDataImport.Name = "tspPreDataImport"
        Me.tspPreDataImport.Size = New System.Drawing.Size(191, 22)
        Me.tspPreDataImport.Text = "前回入力データの読込み"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(188, 6)
        '
        'tsmPrint
        '
        Me.tsmPrint.Name = "tsmPrint"
        Me.tsmPrint.Size = New System.Drawing.Size(191, 22)
        Me.tsmPrint.Text = "印刷"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(188, 6)
        '
        'tsmExit
        '
        Me.tsmExit.Name = "tsmExit"
        Me.tsmExit.Size = New System.Drawing.Size(191, 22)
        Me.tsmExit.Text = "終了(&X)"
        '
        '編集EToolStripMenuItem
        '
        Me.編集EToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAllInputClear, Me.toolStripSeparator3, Me.tsmStrCut, Me.tsmStrCopy, Me.tsmStrPaste})
        Me.編集EToolStripMenuItem.Name = "編集EToolStripMenuItem"
        Me.編集EToolStripMenuItem.Size = New System.Drawing.Size(56, 17)
        Me.編集EToolStripMenuItem.Text = "編集(&E)"
        '
        'tsmAllInputClear
        '
        Me.tsmAllInputClear.Name = "tsmAllInputClear"
        Me.tsmAllInputClear.Size = New System.Drawing.Size(170, 22)
        Me.tsmAllInputClear.Text = "全ての入力値をクリア"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(167, 6)
        '
        'tsmStrCut
        '
        Me.tsmStrCut.Image = CType(resources.GetObject("tsmStrCut.Image"), System.Drawing.Image)
        Me.tsmStrCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmStrCut.Name = "tsmStrCut"
        Me.tsmStrCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.tsmStrCut.Size = New System.Drawing.Size(170, 22)
        Me.tsmStrCut.Text = "切り取り(&T)"
        '
        'tsmStrCopy
        '
        Me.tsmStrCopy.Image = CType(resources.GetObject("tsmStrCopy.Image"), System.Drawing.Image)
        Me.tsmStrCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmStrCopy.Name = "tsmStrCopy"
        Me.tsmStrCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmStrCopy.Size = New System.Drawing.Size(170, 22)
        Me.tsmStrCopy.Text = "コピー(&C)"
        '
        'tsmStrPaste
        '
        Me.tsmStrPaste.Image = CType(resources.GetObject("tsmStrPaste.Image"), System.Drawing.Image)
        Me.tsmStrPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmStrPaste.Name = "tsmStrPaste"
        Me.tsmStrPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.tsmStrPaste.Size = New System.Drawing.Size(170, 22)
        Me.tsmStrPaste.Text = "貼り付け(&P)"
        '
        'ツールTToolStripMenuItem
        '
        Me.ツールTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmTaniTrans, Me.ToolStripSeparator1, Me.tsmTaniTransCalc, Me.ToolStripSeparator6, Me.tsmDenryokusenMente, Me.tsmKinsenMente, Me.ToolStripSeparator2, Me.tsmSaveSetting, Me.tsmAutoSaveSetting})
        Me.ツールTToolStripMenuItem.Name = "ツールTToolStripMenuItem"
        Me.ツールTToolStripMenuItem.Size = New System.Drawing.Size(61, 17)
        Me.ツールTToolStripMenuItem.Text = "ツール(&T)"
        '
        'tsmTaniTrans
        '
        Me.tsmTaniTrans.Name = "tsmTaniTrans"
        Me.tsmTaniTrans.Size = New System.Drawing.Size(200, 22)
        Me.tsmTaniTrans.Text = "[kgf] ⇒ [kN]"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(197, 6)
        '
        'tsmTaniTransCalc
        '
        Me.tsmTaniTransCalc.Name = "tsmTaniTransCalc"
        Me.tsmTaniTransCalc.Size = New System.Drawing.Size(200, 22)
        Me.tsmTaniTransCalc.Text = "単位変換電卓"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(197, 6)
        '
        'tsmDenryokusenMente
        '
        Me.tsmDenryokusenMente.Name = "tsmDenryokusenMente"
        Me.tsmDenryokusenMente.Size = New System.Drawing.Size(200, 22)
        Me.tsmDenryokusenMente.Text = "電力線データメンテナンス"
        '
        'tsmKinsenMente
        '
        Me.tsmKinsenMente.Name = "tsmKinsenMente"
        Me.tsmKinsenMente.Size = New System.Drawing.Size(200, 22)
        Me.tsmKinsenMente.Text = "緊線施工データメンテナンス"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(197, 6)
        '
        'tsmSaveSetting
        '
        Me.tsmSaveSetting.Name = "tsmSaveSetting"
        Me.tsmSaveSetting.Size = New System.Drawing.Size(200, 22)
        Me.tsmSaveSetting.Text = "設定の保存"
        '
        'tsmAutoSaveSetting
        '
        Me.tsmAutoSaveSetting.CheckOnClick = True
        Me.tsmAutoSaveSetting.Name = "tsmAutoSaveSetting"
        Me.tsmAutoSaveSetting.Size = New System.Drawing.Size(200, 22)
        Me.tsmAutoSaveSetting.Text = "設定の自動保存"
        '
        'ヘルプHToolStripMenuItem
        '
        Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmVersion})
        Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
        Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(62, 17)
        Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'tsmVersion
        '
        Me.tsmVersion.Name = "tsmVersion"
        Me.tsmVersion.Size = New System.Drawing.Size(161, 22)
        Me.tsmVersion.Text = "バージョン情報(&A)..."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdoKn)
        Me.GroupBox2.Controls.Add(Me.rdoKgf)
        Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 79)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(372, 50)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "入力単位の切替"
        '
        'rdoKn
        '
        Me.rdoKn.AutoSize = True
        Me.rdoKn.ForeColor = System.Drawing.Color.Blue
        Me.rdoKn.Location = New System.Drawing.Point(56, 20)
        Me.rdoKn.Name = "rdoKn"
        Me.rdoKn.Size = New System.Drawing.Size(113, 16)
        Me.rdoKn.TabIndex = 1
        Me.rdoKn.Text = MSGKN
        Me.rdoKn.UseVisualStyleBackColor = True
        '
        'rdoKgf
        '
        Me.rdoKgf.AutoSize = True
        Me.rdoKgf.ForeColor = System.Drawing.Color.Blue
        Me.rdoKgf.Location = New System.Drawing.Point(208, 20)
        Me.rdoKgf.Name = "rdoKgf"
        Me.rdoKgf.Size = New System.Drawing.Size(125, 16)
        Me.rdoKgf.TabIndex = 0
        Me.rdoKgf.Text = MSGKGF
        Me.rdoKgf.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnReSelect)
        Me.GroupBox1.Controls.Add(Me.rdoRenzoku)
        Me.GroupBox1.Controls.Add(Me.rdoTandoku)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(372, 50)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "架線弛度計算選択"
        '
        'btnReSelect
        '
        Me.btnReSelect.Location = New System.Drawing.Point(304, 16)
        Me.btnReSelect.Name = "btnReSelect"
        Me.btnReSelect.Size = New System.Drawing.Size(56, 23)
        Me.btnReSelect.TabIndex = 1
        Me.btnReSelect.Text = "再選択"
        Me.btnReSelect.UseVisualStyleBackColor = True
        '
        'rdoRenzoku
        '
        Me.rdoRenzoku.AutoSize = True
        Me.rdoRenzoku.ForeColor = System.Drawing.Color.Blue
        Me.rdoRenzoku.Location = New System.Drawing.Point(155, 19)
        Me.rdoRenzoku.Name = "rdoRenzoku"
        Me.rdoRenzoku.Size = New System.Drawing.Size(143, 16)
        Me.rdoRenzoku.TabIndex = 1
        Me.rdoRenzoku.Text = "[2] 連続径間弛度計算"
        Me.rdoRenzoku.UseVisualStyleBackColor = True
        '
        'rdoTandoku
        '
        Me.rdoTandoku.AutoSize = True
        Me.rdoTandoku.ForeColor = System.Drawing.Color.Blue
        Me.rdoTandoku.Location = New System.Drawing.Point(9, 19)
        Me.rdoTandoku.Name = "rdoTandoku"
        Me.rdoTandoku.Size = New System.Drawing.Size(143, 16)
        Me.rdoTandoku.TabIndex = 0
        Me.rdoTandoku.Text = "[1] 単独径間弛度計算"
        Me.rdoTandoku.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtKeisanSurito)
        Me.GroupBox5.Controls.Add(Me.txtFusoku)
        Me.GroupBox5.Controls.Add(Me.txtMinSetOndo)
        Me.GroupBox5.Controls.Add(Me.txtMinkeikan)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.lblStepT)
        Me.GroupBox5.Controls.Add(Me.lblMaxT)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.lblMinT)
        Me.GroupBox5.Controls.Add(Me.txtMaxSetOndo)
        Me.GroupBox5.Controls.Add(Me.txtKeikanStep)
        Me.GroupBox5.Controls.Add(Me.txtSetOndoStep)
        Me.GroupBox5.Controls.Add(Me.txtMaxKeikan)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.LabelKeiStep)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.LabelKeiMax)
        Me.GroupBox5.Controls.Add(Me.LabelKeiMin)
        Me.GroupBox5.Controls.Add(Me.ｌｂｌTsutiSyurui)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.lblTaniJyuuryou)
        Me.GroupBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(12, 187)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(680, 114)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "架線条件"
        '
        'txtKeisanSurito
        '
        Me.txtKeisanSurito.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKeisanSurito.InputValueRegulation = GasenJidoTyouryoku.TextBox_Cust.Inputregulation_Type.IntNumberPlus
        Me.txtKeisanSurito.Location = New System.Drawing.Point(424, 82)
        Me.txtKeisanSurito.MaxLength = 3
        Me.txtKeisanSurito.Name = "txtKeisanSurito"
        Me.txtKeisanSurito.Size = New System.Drawing.Size(54, 19)
        Me.txtKeisanSurito.TabIndex = 7
        Me.txtKeisanSurito.Tag = "スリート"
        Me.txtKeisanSurito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFusoku
        '
        Me.txtFusoku.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtFusoku.InputValueRegulation = GasenJidoTyouryoku.TextBox_Cust.Inputregulation_Type.IntNumberPlus
        Me.txtFusoku.Location = New System.Drawing.Point(216, 82)
        Me.txtFusoku.MaxLength = 3
        Me.txtFusoku.Name = "txtFusoku"
        Me.txtFusoku.Size = New System.Drawing.Size(54, 19)
        Me.txtFusoku.TabIndex = 6
        Me.txtFusoku.Tag = "設定荷重条件風速"
        Me.txtFusoku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMinSetOndo
        '
        Me.txtMinSetOndo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMinSetOndo.InputValueRegulation = GasenJidoTyouryoku.TextBox_Cust.Inputregulation_Type.IntNumber
        Me.txtMinSetOndo.Location = New System.Drawing.Point(136, 52)
        Me.txtMinSetOndo.MaxLength = 5
        Me.txtMinSetOndo.Name = "txtMinSetOndo"
        Me.txtMinSetOndo.Size = New System.Drawing.Size(56, 19)
        Me.txtMinSetOndo.TabIndex = 3
        Me.txtMinSetOndo.Tag = "最小設定温度"
        Me.txtMinSetOndo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMinkeikan
        '
        Me.txtMinkeikan.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMinkeikan.InputValueRegulation = GasenJidoTyouryoku.TextBox_Cust.Inputregulation_Type.IntNumberPlus
        Me.txtMinkeikan.Location = New System.Drawing.Point(136, 22)
        Me.txtMinkeikan.MaxLength = 3
        Me.txtMinkeikan.Name = "txtMinkeikan"
        Me.txtMinkeikan.Size = New System.Drawing.Size(56, 19)
        Me.txtMinkeikan.TabIndex = 0
        Me.txtMinkeikan.Tag = "最小設定径間長"
        Me.txtMinkeikan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(621, 55)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "[℃]"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(461, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "[℃]"
        '
        'lblStepT
        '
        Me.lblStepT.AutoSize = True
        Me.lblStepT.Location = New System.Drawing.Point(621, 25)
        Me.lblStepT.Name = "lblStepT"
        Me.lblStepT.Size = New System.Drawing.Size(23, 12)
        Me.lblStepT.TabIndex = 22
        Me.lblStepT.Text = "[m]"
        '
        'lblMaxT
        '
        Me.lblMaxT.AutoSize = True
        Me.lblMaxT.Location = New System.Drawing.Point(461, 25)
        Me.lblMaxT.Name = "lblMaxT"
        Me.lblMaxT.Size = New System.Drawing.Size(23, 12)
        Me.lblMaxT.TabIndex = 22
        Me.lblMaxT.Text = "[m]"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(480, 85)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "[mm]"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(272, 85)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 12)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "[m/sec]"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(192, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "[℃]"
        '
        'lblMinT
        '
        Me.lblMinT.AutoSize = True
        Me.lblMinT.Location = New System.Drawing.Point(192, 25)
        Me.lblMinT.Name = "lblMinT"
        Me.lblMinT.Size = New System.Drawing.Size(23, 12)
        Me.lblMinT.TabIndex = 22
        Me.lblMinT.Text = "[m]"
        '
        'txtMaxSetOndo
        '
        Me.txtMaxSetOndo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMaxSetOndo.InputValueRegulation = GasenJidoTyouryoku.TextBox_Cust.Inputregulation_Type.IntNumber
        Me.txtMaxSetOndo.Location = New System.Drawing.Point(401, 52)
        Me.txtMaxSetOndo.MaxLength = 5
        Me.txtMaxSetOndo.Name = "txtMaxSetOndo"
        Me.txtMaxSetOndo.Size = New System.Drawing.Size(60, 19)
        Me.txtMaxSetOndo.TabIndex = 4
        Me.txtMaxSetOndo.Tag = "最大設定温度"
        Me.txtMaxSetOndo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKeikanStep
        '
        Me.txtKeikanStep.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKeikanStep.InputValueRegulation = GasenJidoTyouryoku.TextBox_Cust.Inputregulation_Type.IntNumberPlus
        Me.txtKeikanStep.Location = New System.Drawing.Point(567, 22)
        Me.txtKeikanStep.MaxLength = 3
        Me.txtKeikanStep.Name = "txtKeikanStep"
        Me.txtKeikanStep.Size = New System.Drawing.Size(54, 19)
        Me.txtKeikanStep.TabIndex = 2
        Me.txtKeikanStep.Tag = "径間長STEP"
        Me.txtKeikanStep.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSetOndoStep
        '
        Me.txtSetOndoStep.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSetOndoStep.InputValueRegulation = GasenJidoTyouryoku.TextBox_Cust.Inputregulation_Type.IntNumberPlus
        Me.txtSetOndoStep.Location = New System.Drawing.Point(567, 52)
        Me.txtSetOndoStep.MaxLength = 5
        Me.txtSetOndoStep.Name = "txtSetOndoStep"
        Me.txtSetOndoStep.Size = New System.Drawing.Size(54, 19)
        Me.txtSetOndoStep.TabIndex = 5
        Me.txtSetOndoStep.Tag = "温度STEP"
        Me.txtSetOndoStep.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMaxKeikan
        '
        Me.txtMaxKeikan.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMaxKeikan.InputValueRegulation = GasenJidoTyouryoku.TextBox_Cust.Inputregulation_Type.IntNumberPlus
        Me.txtMaxKeikan.Location = New System.Drawing.Point(401, 22)
        Me.txtMaxKeikan.MaxLength = 3
        Me.txtMaxKeikan.Name = "txtMaxKeikan"
        Me.txtMaxKeikan.Size = New System.Drawing.Size(60, 19)
        Me.txtMaxKeikan.TabIndex = 1
        Me.txtMaxKeikan.Tag = "最大設定径間長"
        Me.txtMaxKeikan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(224, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(173, 12)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "---------> 最大設定温度   ："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(520, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 12)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "STEP ："
        '
        'LabelKeiStep
        '
        Me.LabelKeiStep.AutoSize = True
        Me.LabelKeiStep.Location = New System.Drawing.Point(520, 25)
        Me.LabelKeiStep.Name = "LabelKeiStep"
        Me.LabelKeiStep.Size = New System.Drawing.Size(47, 12)
        Me.LabelKeiStep.TabIndex = 16
        Me.LabelKeiStep.Text = "STEP ："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(520, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "STEP"
        '
        'LabelKeiMax
        '
        Me.LabelKeiMax.AutoSize = True
        Me.LabelKeiMax.Location = New System.Drawing.Point(224, 25)
        Me.LabelKeiMax.Name = "LabelKeiMax"
        Me.LabelKeiMax.Size = New System.Drawing.Size(173, 12)
        Me.LabelKeiMax.TabIndex = 16
        Me.LabelKeiMax.Tag = ""
        Me.LabelKeiMax.Text = "---------> 最大設定径間長 ："
        '
        'LabelKeiMin
        '
        Me.LabelKeiMin.AutoSize = True
        Me.LabelKeiMin.Location = New System.Drawing.Point(29, 25)
        Me.LabelKeiMin.Name = "LabelKeiMin"
        Me.LabelKeiMin.Size = New System.Drawing.Size(107, 12)
        Me.LabelKeiMin.TabIndex = 16
        Me.LabelKeiMin.Tag = ""
        Me.LabelKeiMin.Text = "最小設定径間長 ："
        '
        'ｌｂｌTsutiSyurui
        '
        Me.ｌｂｌTsutiSyurui.AutoSize = True
        Me.ｌｂｌTsutiSyurui.Location = New System.Drawing.Point(29, 55)
        Me.ｌｂｌTsutiSyurui.Name = "ｌｂｌTsutiSyurui"
        Me.ｌｂｌTsutiSyurui.Size = New System.Drawing.Size(107, 12)
        Me.ｌｂｌTsutiSyurui.TabIndex = 3
        Me.ｌｂｌTsutiSyurui.Text = "最小設定温度   ："
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(171, 85)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "風速 ："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(347, 85)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "スリート ："
        '
        'lblTaniJyuuryou
        '
        Me.lblTaniJyuuryou.AutoSize = True
        Me.lblTaniJyuuryou.Location = New System.Drawing.Point(29, 85)
        Me.lblTaniJyuuryou.Name = "lblTaniJyuuryou"
        Me.lblTaniJyuuryou.Size = New System.Drawing.Size(137, 12)
        Me.lblTaniJyuuryou.TabIndex = 0
        Me.lblTaniJyuuryou.Text = "設定荷重条件--------->"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtSekkeiSurito)
        Me.GroupBox3.Controls.Add(Me.txtTeionkiOndo)
        Me.GroupBox3.Controls.Add(Me.TxtTyuusyaku)
        Me.GroupBox3.Controls.Add(Me.txtTeionkiFuatsu)
        Me.GroupBox3.Controls.Add(Me.txtKouonkiFuatsu)
        Me.GroupBox3.Controls.Add(Me.txtKouonkiOndo)
        Me.GroupBox3.Controls.Add(Me.cmbDenryokusen)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.txtTmax)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.lblTeionFuuatsu)
        Me.GroupBox3.Controls.Add(Me.lblKouonFuuatsu)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.lblTmax)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 307)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(680, 180)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "設計条件"
        '
        'txtSekkeiSurito
        '
        Me.txtSekkeiSurito.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSekkeiSurito.InputValueRegulation = GasenJidoTyouryoku.TextBox_Cust.Inputregulation_Type.IntNumberPlus
        Me.txtSekkeiSurito.Location = New System.Drawing.Point(576, 112)
        Me.txtSekkeiSurito.MaxLength = 3
        Me.txtSekkeiSurito.Name = "txtSekkeiSurito"
        Me.txtSekkeiSurito.Size = New System.Drawing.Size(54, 19)
        Me.txtSekkeiSurito.TabIndex = 6
        Me.txtSekkeiSurito.Tag = "スリート"
        Me.txtSekkeiSurito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTeionkiOndo
        '
        Me.txtTeionkiOndo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTeionkiOndo.InputValueRegulation = GasenJidoTyouryoku.TextBox_Cust.Inputregulation_Type.IntNumber
        Me.txtTeionkiOndo.Location = New System.Drawing.Point(208, 112)
        Me.txtTeionkiOndo.MaxLength = 4
        Me.txtTeionkiOndo.Name = "txtTeionkiOndo"
        Me.txtTeionkiOndo.Size = New System.Drawing.Size(54, 19)
        Me.txtTeionkiOndo.TabIndex = 4
        Me.txtTeionkiOndo.Tag = "低温季温度"
        Me.txtTeionkiOndo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTyuusyaku
        '
        Me.TxtTyuusyaku.Location = New System.Drawing.Point(72, 144)
        Me.TxtTyuusyaku.MaxLength = 300
        Me.TxtTyuusyaku.Name = "TxtTyuusyaku"
        Me.TxtTyuusyaku.Size = New System.Drawing.Size(440, 19)
        Me.TxtTyuusyaku.TabIndex = 7
        '
        'txtTeionkiFuatsu
        '
        Me.txtTeionkiFuatsu.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTeionkiFuatsu.InputValueRegulation = GasenJidoTyouryoku.TextBox_Cust.Inputregulation_Type.RealNumberPlus
        Me.txtTeionkiFuatsu.Location = New System.Drawing.Point(370, 112)
        Me.txtTeionkiFuatsu.MaxLength = 4
        Me.txtTeionkiFuatsu.Name = "txtTeionkiFuatsu"
        Me.txtTeionkiFuatsu.Size = New System.Drawing.Size(54, 19)
        Me.txtTeionkiFuatsu.TabIndex = 5
        Me.txtTeionkiFuatsu.Tag = "低温季風圧"
        Me.txtTeionkiFuatsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKouonkiFuatsu
        '
        Me.txtKouonkiFuatsu.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKouonkiFuatsu.InputValueRegulation = GasenJidoTyouryoku.TextBox_Cust.Inputregulation_Type.RealNumberPlus
        Me.txtKouonkiFuatsu.Location = New System.Drawing.Point(370, 87)
        Me.txtKouonkiFuatsu.MaxLength = 4
        Me.txtKouonkiFuatsu.Name = "txtKouonkiFuatsu"
        Me.txtKouonkiFuatsu.Size = New System.Drawing.Size(54, 19)
        Me.txtKouonkiFuatsu.TabIndex = 3
        Me.txtKouonkiFuatsu.Tag = "高温季風圧"
        Me.txtKouonkiFuatsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKouonkiOndo
        '
        Me.txtKouonkiOndo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKouonkiOndo.InputValueRegulation = GasenJidoTyouryoku.TextBox_Cust.Inputregulation_Type.IntNumber
        Me.txtKouonkiOndo.Location = New System.Drawing.Point(208, 87)
        Me.txtKouonkiOndo.MaxLength = 4
        Me.txtKouonkiOndo.Name = "txtKouonkiOndo"
        Me.txtKouonkiOndo.Size = New System.Drawing.Size(54, 19)
        Me.txtKouonkiOndo.TabIndex = 2
        Me.txtKouonkiOndo.Tag = "高温季温度"
        Me.txtKouonkiOndo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbDenryokusen
        '
        Me.cmbDenryokusen.FormattingEnabled = True
        Me.cmbDenryokusen.Location = New System.Drawing.Point(368, 28)
        Me.cmbDenryokusen.Name = "cmbDenryokusen"
        Me.cmbDenryokusen.Size = New System.Drawing.Size(288, 20)
        Me.cmbDenryokusen.TabIndex = 0
        Me.cmbDenryokusen.Tag = "電力線"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(22, 56)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(341, 12)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "最大使用張力(Tmax) ------------------------------------>"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(22, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(341, 12)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "電力線 ------------------------------------------------>"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(632, 115)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 12)
        Me.Label30.TabIndex = 22
        Me.Label30.Text = "[mm]"
        '
        'txtTmax
        '
        Me.txtTmax.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTmax.InputValueRegulation = GasenJidoTyouryoku.TextBox_Cust.Inputregulation_Type.RealNumberPlus
        Me.txtTmax.Location = New System.Drawing.Point(368, 53)
        Me.txtTmax.MaxLength = 6
        Me.txtTmax.Name = "txtTmax"
        Me.txtTmax.Size = New System.Drawing.Size(72, 19)
        Me.txtTmax.TabIndex = 1
        Me.txtTmax.Tag = "最大使用張力"
        Me.txtTmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(264, 115)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "[℃]"
        '
        'lblTeionFuuatsu
        '
        Me.lblTeionFuuatsu.AutoSize = True
        Me.lblTeionFuuatsu.Location = New System.Drawing.Point(424, 115)
        Me.lblTeionFuuatsu.Name = "lblTeionFuuatsu"
        Me.lblTeionFuuatsu.Size = New System.Drawing.Size(53, 12)
        Me.lblTeionFuuatsu.TabIndex = 22
        Me.lblTeionFuuatsu.Text = "[kgf/㎡]"
        '
        'lblKouonFuuatsu
        '
        Me.lblKouonFuuatsu.AutoSize = True
        Me.lblKouonFuuatsu.Location = New System.Drawing.Point(424, 90)
        Me.lblKouonFuuatsu.Name = "lblKouonFuuatsu"
        Me.lblKouonFuuatsu.Size = New System.Drawing.Size(53, 12)
        Me.lblKouonFuuatsu.TabIndex = 22
        Me.lblKouonFuuatsu.Text = "[kgf/㎡]"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(264, 90)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 12)
        Me.Label23.TabIndex = 22
        Me.Label23.Text = "[℃]"
        '
        'lblTmax
        '
        Me.lblTmax.AutoSize = True
        Me.lblTmax.Location = New System.Drawing.Point(446, 56)
        Me.lblTmax.Name = "lblTmax"
        Me.lblTmax.Size = New System.Drawing.Size(35, 12)
        Me.lblTmax.TabIndex = 22
        Me.lblTmax.Text = "[kgf]"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(24, 115)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(185, 12)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "低温季 --------------> 温度 ："
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(504, 115)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(71, 12)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "スリート ："
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(324, 115)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(47, 12)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "風圧 ："
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(324, 90)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(47, 12)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "風圧 ："
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(24, 90)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(185, 12)
        Me.Label21.TabIndex = 0
        Me.Label21.Tag = ""
        Me.Label21.Text = "高温季 --------------> 温度 ："
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(24, 147)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "注　釈"
        '
        'gpbCalc
        '
        Me.gpbCalc.Controls.Add(Me.rdoPrintCGS)
        Me.gpbCalc.Controls.Add(Me.btnKeisan)
        Me.gpbCalc.Controls.Add(Me.rdoPrintSI)
        Me.gpbCalc.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gpbCalc.Location = New System.Drawing.Point(12, 493)
        Me.gpbCalc.Name = "gpbCalc"
        Me.gpbCalc.Size = New System.Drawing.Size(428, 44)
        Me.gpbCalc.TabIndex = 6
        Me.gpbCalc.TabStop = False
        Me.gpbCalc.Text = "印刷単位の切替"
        '
        'rdoPrintCGS
        '
        Me.rdoPrintCGS.AutoSize = True
        Me.rdoPrintCGS.ForeColor = System.Drawing.Color.Blue
        Me.rdoPrintCGS.Location = New System.Drawing.Point(184, 19)
        Me.rdoPrintCGS.Name = "rdoPrintCGS"
        Me.rdoPrintCGS.Size = New System.Drawing.Size(125, 16)
        Me.rdoPrintCGS.TabIndex = 0
        Me.rdoPrintCGS.Text = MSGKGF
        Me.rdoPrintCGS.UseVisualStyleBackColor = False
        '
        'btnKeisan
        '
        Me.btnKeisan.Location = New System.Drawing.Point(336, 16)
        Me.btnKeisan.Name = "btnKeisan"
        Me.btnKeisan.Size = New System.Drawing.Size(75, 23)
        Me.btnKeisan.TabIndex = 0
        Me.btnKeisan.Text = "印　刷"
        Me.btnKeisan.UseVisualStyleBackColor = True
        '
        'rdoPrintSI
        '
        Me.rdoPrintSI.AutoSize = True
        Me.rdoPrintSI.ForeColor = System.Drawing.Color.Blue
        Me.rdoPrintSI.Location = New System.Drawing.Point(32, 19)
        Me.rdoPrintSI.Name = "rdoPrintSI"
        Me.rdoPrintSI.Size = New System.Drawing.Size(113, 16)
        Me.rdoPrintSI.TabIndex = 1
        Me.rdoPrintSI.Text = MSGKN
        Me.rdoPrintSI.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(21, 16)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "終　了"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.cmbLineName)
        Me.GroupBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(12, 131)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(372, 47)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "緊線施工データの選択"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(24, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 12)
        Me.Label31.TabIndex = 16
        Me.Label31.Text = "線路名 ："
        '
        'cmbLineName
        '
        Me.cmbLineName.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLineName.FormattingEnabled = True
        Me.cmbLineName.Location = New System.Drawing.Point(86, 18)
        Me.cmbLineName.MaxDropDownItems = 15
        Me.cmbLineName.Name = "cmbLineName"
        Me.cmbLineName.Size = New System.Drawing.Size(274, 20)
        Me.cmbLineName.TabIndex = 0
        Me.cmbLineName.Tag = "線路名"
        '
        'gpbMessage
        '
        Me.gpbMessage.Controls.Add(Me.rtxtMessage)
        Me.gpbMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gpbMessage.Location = New System.Drawing.Point(392, 23)
        Me.gpbMessage.Name = "gpbMessage"
        Me.gpbMessage.Size = New System.Drawing.Size(300, 158)
        Me.gpbMessage.TabIndex = 32
        Me.gpbMessage.TabStop = False
        Me.gpbMessage.Text = "メッセージ"
        '
        'rtxtMessage
        '
        Me.rtxtMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.rtxtMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rtxtMessage.ForeColor = System.Drawing.Color.Black
        Me.rtxtMessage.Location = New System.Drawing.Point(5, 19)
        Me.rtxtMessage.Name = "rtxtMessage"
        Me.rtxtMessage.ReadOnly = True
        Me.rtxtMessage.Size = New System.Drawing.Size(288, 127)
        Me.rtxtMessage.TabIndex = 59
        Me.rtxtMessage.TabStop = False
        Me.rtxtMessage.Text = ""
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnExit)
        Me.GroupBox6.Location = New System.Drawing.Point(576, 493)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(116, 44)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        '
        'gpbFile
        '
        Me.gpbFile.Controls.Add(Me.btnPreDataImport)
        Me.gpbFile.Location = New System.Drawing.Point(448, 493)
        Me.gpbFile.Name = "gpbFile"
        Me.gpbFile.Size = New System.Drawing.Size(120, 44)
        Me.gpbFile.TabIndex = 33
        Me.gpbFile.TabStop = False
        Me.gpbFile.Text = "前回入力データ"
        '
        'btnPreDataImport
        '
        Me.btnPreDataImport.Location = New System.Drawing.Point(24, 16)
        Me.btnPreDataImport.Name = "btnPreDataImport"
        Me.btnPreDataImport.Size = New System.Drawing.Size(75, 23)
        Me.btnPreDataImport.TabIndex = 0
        Me.btnPreDataImport.Text = "読込み"
        Me.btnPreDataImport.UseVisualStyleBackColor = True
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 543)
        Me.Controls.Add(Me.gpbFile)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.gpbMessage)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.gpbCalc)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.msp)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "架線弛度張力計算(条件入力)"
        Me.msp.ResumeLayout(False)
        Me.msp.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gpbCalc.ResumeLayout(False)
        Me.gpbCalc.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.gpbMessage.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.gpbFile.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
