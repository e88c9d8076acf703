Partial Class frmTemplate
	Inherits System.Windows.Forms.Form

	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Me.rbn3_8 = New System.Windows.Forms.RadioButton()
        Me.rbn3_7 = New System.Windows.Forms.RadioButton()
        Me.rbn3_6 = New System.Windows.Forms.RadioButton()
        Me.rbn3_4 = New System.Windows.Forms.RadioButton()
        Me.rbn3_2 = New System.Windows.Forms.RadioButton()
        Me.Cbo商品From = New System.Windows.Forms.ComboBox()
        Me.rbn3_3 = New System.Windows.Forms.RadioButton()
        Me.rbn3_1 = New System.Windows.Forms.RadioButton()
        Me.lbl年月日５から = New System.Windows.Forms.Label()
        Me.lbl年月日５ = New System.Windows.Forms.Label()
        Me.lbl年月日５NmFrom = New System.Windows.Forms.Label()
        Me.lbl年月日５NmTo = New System.Windows.Forms.Label()
        Me.cbo年月日５To = New System.Windows.Forms.ComboBox()
        Me.rbn3_5 = New System.Windows.Forms.RadioButton()
        Me.cbo年月日５From = New System.Windows.Forms.ComboBox()
        Me.txt年月日５From = New NnsTextBox.NnsTextBox()
        Me.txt年月日５To = New NnsTextBox.NnsTextBox()
        Me.lblクラス = New System.Windows.Forms.Label()
        Me.lbl年月日５Note = New System.Windows.Forms.Label()
        Me.txt年月日４To = New NnsTextBox.NnsTextBox()
        Me.cbo年月日４From = New System.Windows.Forms.ComboBox()
        Me.txt年月日４From = New NnsTextBox.NnsTextBox()
        Me.lbl年月日４NmFrom = New System.Windows.Forms.Label()
        Me.cbo年月日４To = New System.Windows.Forms.ComboBox()
        Me.lbl年月日４ = New System.Windows.Forms.Label()
        Me.lbl年月日４から = New System.Windows.Forms.Label()
        Me.lbl年月日４NmTo = New System.Windows.Forms.Label()
        Me.lbl年月日４Note = New System.Windows.Forms.Label()
        Me.txt年月日２To = New NnsTextBox.NnsTextBox()
        Me.txt年月日２From = New NnsTextBox.NnsTextBox()
        Me.txt年月日３To = New NnsTextBox.NnsTextBox()
        Me.cbo年月日３From = New System.Windows.Forms.ComboBox()
        Me.txt年月日３From = New NnsTextBox.NnsTextBox()
        Me.lbl年月日３NmFrom = New System.Windows.Forms.Label()
        Me.cbo年月日３To = New System.Windows.Forms.ComboBox()
        Me.lbl年月日３ = New System.Windows.Forms.Label()
        Me.lbl年月日３から = New System.Windows.Forms.Label()
        Me.lbl年月日３NmTo = New System.Windows.Forms.Label()
        Me.lbl年月日３Note = New System.Windows.Forms.Label()
        Me.cbo年月日２From = New System.Windows.Forms.ComboBox()
        Me.lbl年月日２NmFrom = New System.Windows.Forms.Label()
        Me.cbo年月日２To = New System.Windows.Forms.ComboBox()
        Me.lbl年月日２ = New System.Windows.Forms.Label()
        Me.lbl年月日２から = New System.Windows.Forms.Label()
        Me.lbl年月日２NmTo = New System.Windows.Forms.Label()
        Me.cbo年月日To = New System.Windows.Forms.ComboBox()
        Me.lbl年月日NmFrom = New System.Windows.Forms.Label()
        Me.lbl年月日 = New System.Windows.Forms.Label()
        Me.txt年月日To = New NnsTextBox.NnsTextBox()
        Me.cbo年月日From = New System.Windows.Forms.ComboBox()
        Me.lbl年月日から = New System.Windows.Forms.Label()
        Me.txt年月日From = New NnsTextBox.NnsTextBox()
        Me.lbl年月日note = New System.Windows.Forms.Label()
        Me.lbl年月日NmTo = New System.Windows.Forms.Label()
        Me.lbl季節NmTo = New System.Windows.Forms.Label()
        Me.lbl季節NmFrom = New System.Windows.Forms.Label()
        Me.cbo季節To = New System.Windows.Forms.ComboBox()
        Me.cbo季節From = New System.Windows.Forms.ComboBox()
        Me.txt季節To = New NnsTextBox.NnsTextBox()
        Me.lbl季節から = New System.Windows.Forms.Label()
        Me.lbl季節 = New System.Windows.Forms.Label()
        Me.txt季節From = New NnsTextBox.NnsTextBox()
        Me.lbl季節note = New System.Windows.Forms.Label()
        Me.lblサイズNmFrom = New System.Windows.Forms.Label()
        Me.lblサイズNmTo = New System.Windows.Forms.Label()
        Me.cboサイズTo = New System.Windows.Forms.ComboBox()
        Me.cboサイズFrom = New System.Windows.Forms.ComboBox()
        Me.txtサイズTo = New NnsTextBox.NnsTextBox()
        Me.lblサイズから = New System.Windows.Forms.Label()
        Me.lblサイズ = New System.Windows.Forms.Label()
        Me.txtサイズFrom = New NnsTextBox.NnsTextBox()
        Me.lblサイズNote = New System.Windows.Forms.Label()
        Me.lblカラーNmTo = New System.Windows.Forms.Label()
        Me.lblカラーNmFrom = New System.Windows.Forms.Label()
        Me.cboカラーTo = New System.Windows.Forms.ComboBox()
        Me.cboカラーFrom = New System.Windows.Forms.ComboBox()
        Me.txtカラーTo = New NnsTextBox.NnsTextBox()
        Me.lblカラーから = New System.Windows.Forms.Label()
        Me.lblカラー = New System.Windows.Forms.Label()
        Me.txtカラーFrom = New NnsTextBox.NnsTextBox()
        Me.lblカラーNote = New System.Windows.Forms.Label()
        Me.lbl品番NmTo = New System.Windows.Forms.Label()
        Me.lbl品番NmFrom = New System.Windows.Forms.Label()
        Me.cbo品番To = New System.Windows.Forms.ComboBox()
        Me.cbo品番From = New System.Windows.Forms.ComboBox()
        Me.txt品番to = New NnsTextBox.NnsTextBox()
        Me.lbl品番から = New System.Windows.Forms.Label()
        Me.lbl品番 = New System.Windows.Forms.Label()
        Me.txt品番From = New NnsTextBox.NnsTextBox()
        Me.lbl品番Note = New System.Windows.Forms.Label()
        Me.lblレジNmTo = New System.Windows.Forms.Label()
        Me.lblレジNmFrom = New System.Windows.Forms.Label()
        Me.cboレジTo = New System.Windows.Forms.ComboBox()
        Me.cboレジFrom = New System.Windows.Forms.ComboBox()
        Me.txtレジTo = New NnsTextBox.NnsTextBox()
        Me.lblレジから = New System.Windows.Forms.Label()
        Me.lblレジ = New System.Windows.Forms.Label()
        Me.txtレジFrom = New NnsTextBox.NnsTextBox()
        Me.lblレジNote = New System.Windows.Forms.Label()
        Me.txtレポートTo = New NnsTextBox.NnsTextBox()
        Me.lblレポートから = New System.Windows.Forms.Label()
        Me.lblレポート = New System.Windows.Forms.Label()
        Me.txtレポートFrom = New NnsTextBox.NnsTextBox()
        Me.lblレポートNote = New System.Windows.Forms.Label()
        Me.lblクラスNote = New System.Windows.Forms.Label()
        Me.txt委託To = New NnsTextBox.NnsTextBox()
        Me.lbl委託から = New System.Windows.Forms.Label()
        Me.lbl委託 = New System.Windows.Forms.Label()
        Me.txt委託From = New NnsTextBox.NnsTextBox()
        Me.lbl委託Note = New System.Windows.Forms.Label()
        Me.txtクラスTo = New NnsTextBox.NnsTextBox()
        Me.lblクラスNmTo = New System.Windows.Forms.Label()
        Me.lblクラスから = New System.Windows.Forms.Label()
        Me.lblクラスNmFrom = New System.Windows.Forms.Label()
        Me.txtクラスFrom = New NnsTextBox.NnsTextBox()
        Me.cboクラスTo = New System.Windows.Forms.ComboBox()
        Me.cboクラスFrom = New System.Windows.Forms.ComboBox()
        Me.txt担当者To = New NnsTextBox.NnsTextBox()
        Me.lbl担当者NmTo = New System.Windows.Forms.Label()
        Me.lbl担当者から = New System.Windows.Forms.Label()
        Me.lbl担当者NmFrom = New System.Windows.Forms.Label()
        Me.lbl担当者 = New System.Windows.Forms.Label()
        Me.txt担当者From = New NnsTextBox.NnsTextBox()
        Me.chk1_8 = New System.Windows.Forms.CheckBox()
        Me.lbl担当者Note = New System.Windows.Forms.Label()
        Me.cbo担当者To = New System.Windows.Forms.ComboBox()
        Me.cbo担当者From = New System.Windows.Forms.ComboBox()
        Me.txt得意先To = New NnsTextBox.NnsTextBox()
        Me.lbl得意先NmTo = New System.Windows.Forms.Label()
        Me.lbl得意先から = New System.Windows.Forms.Label()
        Me.chk1_5 = New System.Windows.Forms.CheckBox()
        Me.lbl得意先NmFrom = New System.Windows.Forms.Label()
        Me.lbl得意先 = New System.Windows.Forms.Label()
        Me.txt得意先From = New NnsTextBox.NnsTextBox()
        Me.lbl得意先Note = New System.Windows.Forms.Label()
        Me.chk1_7 = New System.Windows.Forms.CheckBox()
        Me.chk1_6 = New System.Windows.Forms.CheckBox()
        Me.cbo得意先to = New System.Windows.Forms.ComboBox()
        Me.cbo得意先From = New System.Windows.Forms.ComboBox()
        Me.txt商品To = New NnsTextBox.NnsTextBox()
        Me.lbl商品NmTo = New System.Windows.Forms.Label()
        Me.lbl商品から = New System.Windows.Forms.Label()
        Me.lbl商品NmFrom = New System.Windows.Forms.Label()
        Me.lbl商品 = New System.Windows.Forms.Label()
        Me.txt商品From = New NnsTextBox.NnsTextBox()
        Me.lbl商品Note = New System.Windows.Forms.Label()
        Me.cbo商品To = New System.Windows.Forms.ComboBox()
        Me.cbo日付To = New System.Windows.Forms.ComboBox()
        Me.cbo部門To = New System.Windows.Forms.ComboBox()
        Me.cbo分類To = New System.Windows.Forms.ComboBox()
        Me.cbo大分類To = New System.Windows.Forms.ComboBox()
        Me.cbo店舗To = New System.Windows.Forms.ComboBox()
        Me.chk1_4 = New System.Windows.Forms.CheckBox()
        Me.lbl分類Note = New System.Windows.Forms.Label()
        Me.lbl大分類Note = New System.Windows.Forms.Label()
        Me.lbl部門NmTo = New System.Windows.Forms.Label()
        Me.lbl分類NmTo = New System.Windows.Forms.Label()
        Me.lbl大分類NmTo = New System.Windows.Forms.Label()
        Me.lbl店舗NmTo = New System.Windows.Forms.Label()
        Me.lbl部門NmFrom = New System.Windows.Forms.Label()
        Me.lbl分類NmFrom = New System.Windows.Forms.Label()
        Me.lbl大分類NmFrom = New System.Windows.Forms.Label()
        Me.lbl店舗NmFrom = New System.Windows.Forms.Label()
        Me.lbl日付NmFrom = New System.Windows.Forms.Label()
        Me.lbl部門から = New System.Windows.Forms.Label()
        Me.lbl分類から = New System.Windows.Forms.Label()
        Me.lbl大分類から = New System.Windows.Forms.Label()
        Me.lbl店舗から = New System.Windows.Forms.Label()
        Me.txt部門To = New NnsTextBox.NnsTextBox()
        Me.txt分類To = New NnsTextBox.NnsTextBox()
        Me.txt大分類To = New NnsTextBox.NnsTextBox()
        Me.txt店舗To = New NnsTextBox.NnsTextBox()
        Me.lbl日付 = New System.Windows.Forms.Label()
        Me.txt日付From = New NnsTextBox.NnsTextBox()
        Me.lbl部門 = New System.Windows.Forms.Label()
        Me.txt部門From = New NnsTextBox.NnsTextBox()
        Me.lbl分類 = New System.Windows.Forms.Label()
        Me.txt分類From = New NnsTextBox.NnsTextBox()
        Me.lbl大分類 = New System.Windows.Forms.Label()
        Me.txt大分類From = New NnsTextBox.NnsTextBox()
        Me.lbl店舗 = New System.Windows.Forms.Label()
        Me.txt店舗From = New NnsTextBox.NnsTextBox()
        Me.cbo部門From = New System.Windows.Forms.ComboBox()
        Me.cbo分類From = New System.Windows.Forms.ComboBox()
        Me.cbo大分類From = New System.Windows.Forms.ComboBox()
        Me.cbo店舗From = New System.Windows.Forms.ComboBox()
        Me.cbo日付From = New System.Windows.Forms.ComboBox()
        Me.lblメーカーNmTo = New System.Windows.Forms.Label()
        Me.lblメーカーNmFrom = New System.Windows.Forms.Label()
        Me.lblメーカーから = New System.Windows.Forms.Label()
        Me.txtメーカーTo = New NnsTextBox.NnsTextBox()
        Me.lblメーカー = New System.Windows.Forms.Label()
        Me.txtメーカーFrom = New NnsTextBox.NnsTextBox()
        Me.cboメーカーFrom = New System.Windows.Forms.ComboBox()
        Me.lbl仕入先Note = New System.Windows.Forms.Label()
        Me.lbl仕入先NmTo = New System.Windows.Forms.Label()
        Me.lbl仕入先NmFrom = New System.Windows.Forms.Label()
        Me.lbl仕入先から = New System.Windows.Forms.Label()
        Me.txt仕入先To = New NnsTextBox.NnsTextBox()
        Me.lbl仕入先 = New System.Windows.Forms.Label()
        Me.txt仕入先From = New NnsTextBox.NnsTextBox()
        Me.cbo仕入先from = New System.Windows.Forms.ComboBox()
        Me.cboメーカーTo = New System.Windows.Forms.ComboBox()
        Me.cbo仕入先To = New System.Windows.Forms.ComboBox()
        Me.lbl日付から = New System.Windows.Forms.Label()
        Me.txt日付To = New NnsTextBox.NnsTextBox()
        Me.lbl日付Note = New System.Windows.Forms.Label()
        Me.lbl日付NmTo = New System.Windows.Forms.Label()
        Me.txt年月To = New NnsTextBox.NnsTextBox()
        Me.lbl年月NmTo = New System.Windows.Forms.Label()
        Me.lbl年月から = New System.Windows.Forms.Label()
        Me.lbl年月NmFrom = New System.Windows.Forms.Label()
        Me.lbl年月 = New System.Windows.Forms.Label()
        Me.txt年月From = New NnsTextBox.NnsTextBox()
        Me.lbl年月Note = New System.Windows.Forms.Label()
        Me.cbo年月To = New System.Windows.Forms.ComboBox()
        Me.cbo年月From = New System.Windows.Forms.ComboBox()
        Me.lbl店舗Note = New System.Windows.Forms.Label()
        Me.lbl部門Note = New System.Windows.Forms.Label()
        Me.txt店舗Free = New NnsTextBox.NnsTextBox()
        Me.txt部門Free = New NnsTextBox.NnsTextBox()
        Me.txtメーカーFree = New NnsTextBox.NnsTextBox()
        Me.chk1_3 = New System.Windows.Forms.CheckBox()
        Me.txt仕入先Free = New NnsTextBox.NnsTextBox()
        Me.txt季節Free = New NnsTextBox.NnsTextBox()
        Me.gbox_rbn_2 = New System.Windows.Forms.GroupBox()
        Me.rbn2_8 = New System.Windows.Forms.RadioButton()
        Me.rbn2_7 = New System.Windows.Forms.RadioButton()
        Me.rbn2_6 = New System.Windows.Forms.RadioButton()
        Me.rbn2_5 = New System.Windows.Forms.RadioButton()
        Me.rbn2_4 = New System.Windows.Forms.RadioButton()
        Me.rbn2_3 = New System.Windows.Forms.RadioButton()
        Me.rbn2_2 = New System.Windows.Forms.RadioButton()
        Me.rbn2_1 = New System.Windows.Forms.RadioButton()
        Me.chk2_7 = New System.Windows.Forms.CheckBox()
        Me.chk2_6 = New System.Windows.Forms.CheckBox()
        Me.chk2_8 = New System.Windows.Forms.CheckBox()
        Me.rbn1_8 = New System.Windows.Forms.RadioButton()
        Me.rbn1_7 = New System.Windows.Forms.RadioButton()
        Me.lblメーカーNote = New System.Windows.Forms.Label()
        Me.lbl年月日２Note = New System.Windows.Forms.Label()
        Me.gbox_chk_1 = New System.Windows.Forms.GroupBox()
        Me.chk1_2 = New System.Windows.Forms.CheckBox()
        Me.chk1_1 = New System.Windows.Forms.CheckBox()
        Me.chk2_1 = New System.Windows.Forms.CheckBox()
        Me.gbox_rbn_3 = New System.Windows.Forms.GroupBox()
        Me.gbox_rbn_1 = New System.Windows.Forms.GroupBox()
        Me.rbn1_6 = New System.Windows.Forms.RadioButton()
        Me.rbn1_5 = New System.Windows.Forms.RadioButton()
        Me.rbn1_4 = New System.Windows.Forms.RadioButton()
        Me.rbn1_3 = New System.Windows.Forms.RadioButton()
        Me.rbn1_2 = New System.Windows.Forms.RadioButton()
        Me.rbn1_1 = New System.Windows.Forms.RadioButton()
        Me.chk2_5 = New System.Windows.Forms.CheckBox()
        Me.chk2_4 = New System.Windows.Forms.CheckBox()
        Me.chk2_3 = New System.Windows.Forms.CheckBox()
        Me.chk2_2 = New System.Windows.Forms.CheckBox()
        Me.gbox_chk_2 = New System.Windows.Forms.GroupBox()
        Me.CntHP = New cntHaedPanel.cntHeadPanel()
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel()
        Me.AxSTARFAX1 = New AxSFW95Lib.AxSTARFAX()
        Me.AxSfwDoc1 = New AxSFWDOCLib.AxSfwDoc()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.SIIRE_NM = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TENPO_NM = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.S_DATE = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DENP = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TANTO = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RESULT = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.gbox_rbn_2.SuspendLayout()
        Me.gbox_chk_1.SuspendLayout()
        Me.gbox_rbn_3.SuspendLayout()
        Me.gbox_rbn_1.SuspendLayout()
        Me.gbox_chk_2.SuspendLayout()
        CType(Me.AxSTARFAX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxSfwDoc1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbn3_8
        '
        Me.rbn3_8.Location = New System.Drawing.Point(276, 20)
        Me.rbn3_8.Name = "rbn3_8"
        Me.rbn3_8.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_8.TabIndex = 8
        Me.rbn3_8.TabStop = True
        Me.rbn3_8.Tag = "0"
        Me.rbn3_8.Text = "RadioButton4"
        Me.rbn3_8.UseVisualStyleBackColor = True
        Me.rbn3_8.Visible = False
        '
        'rbn3_7
        '
        Me.rbn3_7.Location = New System.Drawing.Point(248, 20)
        Me.rbn3_7.Name = "rbn3_7"
        Me.rbn3_7.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_7.TabIndex = 7
        Me.rbn3_7.TabStop = True
        Me.rbn3_7.Tag = "0"
        Me.rbn3_7.Text = "RadioButton4"
        Me.rbn3_7.UseVisualStyleBackColor = True
        Me.rbn3_7.Visible = False
        '
        'rbn3_6
        '
        Me.rbn3_6.Location = New System.Drawing.Point(216, 20)
        Me.rbn3_6.Name = "rbn3_6"
        Me.rbn3_6.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_6.TabIndex = 6
        Me.rbn3_6.TabStop = True
        Me.rbn3_6.Tag = "0"
        Me.rbn3_6.Text = "RadioButton4"
        Me.rbn3_6.UseVisualStyleBackColor = True
        Me.rbn3_6.Visible = False
        '
        'rbn3_4
        '
        Me.rbn3_4.Location = New System.Drawing.Point(144, 24)
        Me.rbn3_4.Name = "rbn3_4"
        Me.rbn3_4.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_4.TabIndex = 4
        Me.rbn3_4.TabStop = True
        Me.rbn3_4.Tag = "0"
        Me.rbn3_4.Text = "RadioButton4"
        Me.rbn3_4.UseVisualStyleBackColor = True
        Me.rbn3_4.Visible = False
        '
        'rbn3_2
        '
        Me.rbn3_2.Location = New System.Drawing.Point(52, 24)
        Me.rbn3_2.Name = "rbn3_2"
        Me.rbn3_2.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_2.TabIndex = 2
        Me.rbn3_2.TabStop = True
        Me.rbn3_2.Tag = "0"
        Me.rbn3_2.Text = "RadioButton2"
        Me.rbn3_2.UseVisualStyleBackColor = True
        Me.rbn3_2.Visible = False
        '
        'Cbo商品From
        '
        Me.Cbo商品From.BackColor = System.Drawing.SystemColors.Window
        Me.Cbo商品From.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo商品From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cbo商品From.FormattingEnabled = True
        Me.Cbo商品From.IntegralHeight = False
        Me.Cbo商品From.Location = New System.Drawing.Point(904, 120)
        Me.Cbo商品From.Name = "Cbo商品From"
        Me.Cbo商品From.Size = New System.Drawing.Size(20, 28)
        Me.Cbo商品From.TabIndex = 725
        Me.Cbo商品From.TabStop = False
        Me.Cbo商品From.Visible = False
        '
        'rbn3_3
        '
        Me.rbn3_3.Location = New System.Drawing.Point(92, 24)
        Me.rbn3_3.Name = "rbn3_3"
        Me.rbn3_3.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_3.TabIndex = 3
        Me.rbn3_3.TabStop = True
        Me.rbn3_3.Tag = "0"
        Me.rbn3_3.Text = "RadioButton3"
        Me.rbn3_3.UseVisualStyleBackColor = True
        Me.rbn3_3.Visible = False
        '
        'rbn3_1
        '
        Me.rbn3_1.Location = New System.Drawing.Point(12, 24)
        Me.rbn3_1.Name = "rbn3_1"
        Me.rbn3_1.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_1.TabIndex = 1
        Me.rbn3_1.TabStop = True
        Me.rbn3_1.Tag = "0"
        Me.rbn3_1.Text = "RadioButton1"
        Me.rbn3_1.UseVisualStyleBackColor = True
        Me.rbn3_1.Visible = False
        '
        'lbl年月日５から
        '
        Me.lbl年月日５から.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月日５から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月日５から.Enabled = False
        Me.lbl年月日５から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日５から.Location = New System.Drawing.Point(924, 556)
        Me.lbl年月日５から.Name = "lbl年月日５から"
        Me.lbl年月日５から.Size = New System.Drawing.Size(30, 28)
        Me.lbl年月日５から.TabIndex = 724
        Me.lbl年月日５から.Text = "～～"
        Me.lbl年月日５から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl年月日５から.Visible = False
        '
        'lbl年月日５
        '
        Me.lbl年月日５.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月日５.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月日５.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日５.Location = New System.Drawing.Point(568, 556)
        Me.lbl年月日５.Name = "lbl年月日５"
        Me.lbl年月日５.Size = New System.Drawing.Size(150, 28)
        Me.lbl年月日５.TabIndex = 722
        Me.lbl年月日５.Tag = "3"
        Me.lbl年月日５.Text = "年月日５:"
        Me.lbl年月日５.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl年月日５.Visible = False
        '
        'lbl年月日５NmFrom
        '
        Me.lbl年月日５NmFrom.AutoEllipsis = True
        Me.lbl年月日５NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月日５NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月日５NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日５NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月日５NmFrom.Location = New System.Drawing.Point(720, 564)
        Me.lbl年月日５NmFrom.Name = "lbl年月日５NmFrom"
        Me.lbl年月日５NmFrom.Size = New System.Drawing.Size(202, 20)
        Me.lbl年月日５NmFrom.TabIndex = 721
        Me.lbl年月日５NmFrom.Text = "　"
        Me.lbl年月日５NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月日５NmFrom.Visible = False
        '
        'lbl年月日５NmTo
        '
        Me.lbl年月日５NmTo.AutoEllipsis = True
        Me.lbl年月日５NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月日５NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月日５NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日５NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月日５NmTo.Location = New System.Drawing.Point(956, 564)
        Me.lbl年月日５NmTo.Name = "lbl年月日５NmTo"
        Me.lbl年月日５NmTo.Size = New System.Drawing.Size(202, 20)
        Me.lbl年月日５NmTo.TabIndex = 720
        Me.lbl年月日５NmTo.Text = "　"
        Me.lbl年月日５NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月日５NmTo.Visible = False
        '
        'cbo年月日５To
        '
        Me.cbo年月日５To.BackColor = System.Drawing.SystemColors.Window
        Me.cbo年月日５To.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo年月日５To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo年月日５To.FormattingEnabled = True
        Me.cbo年月日５To.IntegralHeight = False
        Me.cbo年月日５To.Location = New System.Drawing.Point(956, 556)
        Me.cbo年月日５To.Name = "cbo年月日５To"
        Me.cbo年月日５To.Size = New System.Drawing.Size(20, 28)
        Me.cbo年月日５To.TabIndex = 719
        Me.cbo年月日５To.TabStop = False
        Me.cbo年月日５To.Tag = "48"
        Me.cbo年月日５To.Visible = False
        '
        'rbn3_5
        '
        Me.rbn3_5.Location = New System.Drawing.Point(180, 20)
        Me.rbn3_5.Name = "rbn3_5"
        Me.rbn3_5.Size = New System.Drawing.Size(136, 28)
        Me.rbn3_5.TabIndex = 5
        Me.rbn3_5.TabStop = True
        Me.rbn3_5.Tag = "0"
        Me.rbn3_5.Text = "RadioButton4"
        Me.rbn3_5.UseVisualStyleBackColor = True
        Me.rbn3_5.Visible = False
        '
        'cbo年月日５From
        '
        Me.cbo年月日５From.BackColor = System.Drawing.SystemColors.Window
        Me.cbo年月日５From.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo年月日５From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo年月日５From.FormattingEnabled = True
        Me.cbo年月日５From.IntegralHeight = False
        Me.cbo年月日５From.Location = New System.Drawing.Point(904, 556)
        Me.cbo年月日５From.Name = "cbo年月日５From"
        Me.cbo年月日５From.Size = New System.Drawing.Size(20, 28)
        Me.cbo年月日５From.TabIndex = 718
        Me.cbo年月日５From.TabStop = False
        Me.cbo年月日５From.Tag = "47"
        Me.cbo年月日５From.Visible = False
        '
        'txt年月日５From
        '
        Me.txt年月日５From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt年月日５From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月日５From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt年月日５From.Location = New System.Drawing.Point(720, 556)
        Me.txt年月日５From.MaxLength = 8
        Me.txt年月日５From.Name = "txt年月日５From"
        Me.txt年月日５From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DEFAULT半角英Ⅰ
        Me.txt年月日５From.NnsDecimal = 0
        Me.txt年月日５From.NnsDefault = "0"
        Me.txt年月日５From.NnsErrValue = False
        Me.txt年月日５From.NnsExitCheck = True
        Me.txt年月日５From.NnsFormat = "0000/00/00"
        Me.txt年月日５From.NnsMaxByte = 8
        Me.txt年月日５From.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt年月日５From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt年月日５From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付入力
        Me.txt年月日５From.NnsMsg = "入力は 日付 です。"
        Me.txt年月日５From.NnsNextFocus = True
        Me.txt年月日５From.NnsOnlyChar = ""
        Me.txt年月日５From.NnsSelAll = True
        Me.txt年月日５From.Nnsﾏｲﾅｽ = False
        Me.txt年月日５From.Size = New System.Drawing.Size(183, 28)
        Me.txt年月日５From.TabIndex = 717
        Me.txt年月日５From.Tag = "47"
        Me.txt年月日５From.Text = "12345678901234"
        Me.txt年月日５From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt年月日５From.Visible = False
        '
        'txt年月日５To
        '
        Me.txt年月日５To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt年月日５To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月日５To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt年月日５To.Location = New System.Drawing.Point(976, 556)
        Me.txt年月日５To.MaxLength = 8
        Me.txt年月日５To.Name = "txt年月日５To"
        Me.txt年月日５To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DEFAULT半角英Ⅰ
        Me.txt年月日５To.NnsDecimal = 0
        Me.txt年月日５To.NnsDefault = "0"
        Me.txt年月日５To.NnsErrValue = False
        Me.txt年月日５To.NnsExitCheck = True
        Me.txt年月日５To.NnsFormat = "0000/00/00"
        Me.txt年月日５To.NnsMaxByte = 8
        Me.txt年月日５To.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt年月日５To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt年月日５To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付入力
        Me.txt年月日５To.NnsMsg = "入力は 日付 です。"
        Me.txt年月日５To.NnsNextFocus = True
        Me.txt年月日５To.NnsOnlyChar = ""
        Me.txt年月日５To.NnsSelAll = True
        Me.txt年月日５To.Nnsﾏｲﾅｽ = False
        Me.txt年月日５To.Size = New System.Drawing.Size(183, 28)
        Me.txt年月日５To.TabIndex = 716
        Me.txt年月日５To.Tag = "48"
        Me.txt年月日５To.Text = "12345678901234"
        Me.txt年月日５To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt年月日５To.Visible = False
        '
        'lblクラス
        '
        Me.lblクラス.BackColor = System.Drawing.Color.Transparent
        Me.lblクラス.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblクラス.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblクラス.Location = New System.Drawing.Point(568, 320)
        Me.lblクラス.Name = "lblクラス"
        Me.lblクラス.Size = New System.Drawing.Size(150, 28)
        Me.lblクラス.TabIndex = 613
        Me.lblクラス.Tag = "3"
        Me.lblクラス.Text = "クラス:"
        Me.lblクラス.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblクラス.Visible = False
        '
        'lbl年月日５Note
        '
        Me.lbl年月日５Note.AutoEllipsis = True
        Me.lbl年月日５Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl年月日５Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日５Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月日５Note.Location = New System.Drawing.Point(720, 580)
        Me.lbl年月日５Note.Name = "lbl年月日５Note"
        Me.lbl年月日５Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl年月日５Note.TabIndex = 715
        Me.lbl年月日５Note.Text = "lbl年月日５Note"
        Me.lbl年月日５Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月日５Note.Visible = False
        '
        'txt年月日４To
        '
        Me.txt年月日４To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt年月日４To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月日４To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt年月日４To.Location = New System.Drawing.Point(976, 508)
        Me.txt年月日４To.MaxLength = 8
        Me.txt年月日４To.Name = "txt年月日４To"
        Me.txt年月日４To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DEFAULT半角英Ⅰ
        Me.txt年月日４To.NnsDecimal = 0
        Me.txt年月日４To.NnsDefault = "0"
        Me.txt年月日４To.NnsErrValue = False
        Me.txt年月日４To.NnsExitCheck = True
        Me.txt年月日４To.NnsFormat = "0000/00/00"
        Me.txt年月日４To.NnsMaxByte = 8
        Me.txt年月日４To.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt年月日４To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt年月日４To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付入力
        Me.txt年月日４To.NnsMsg = "入力は 日付 です。"
        Me.txt年月日４To.NnsNextFocus = True
        Me.txt年月日４To.NnsOnlyChar = ""
        Me.txt年月日４To.NnsSelAll = True
        Me.txt年月日４To.Nnsﾏｲﾅｽ = False
        Me.txt年月日４To.Size = New System.Drawing.Size(183, 28)
        Me.txt年月日４To.TabIndex = 710
        Me.txt年月日４To.Tag = "46"
        Me.txt年月日４To.Text = "12345678901234"
        Me.txt年月日４To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt年月日４To.Visible = False
        '
        'cbo年月日４From
        '
        Me.cbo年月日４From.BackColor = System.Drawing.SystemColors.Window
        Me.cbo年月日４From.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo年月日４From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo年月日４From.FormattingEnabled = True
        Me.cbo年月日４From.IntegralHeight = False
        Me.cbo年月日４From.Location = New System.Drawing.Point(904, 508)
        Me.cbo年月日４From.Name = "cbo年月日４From"
        Me.cbo年月日４From.Size = New System.Drawing.Size(20, 28)
        Me.cbo年月日４From.TabIndex = 709
        Me.cbo年月日４From.TabStop = False
        Me.cbo年月日４From.Tag = "45"
        Me.cbo年月日４From.Visible = False
        '
        'txt年月日４From
        '
        Me.txt年月日４From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt年月日４From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月日４From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt年月日４From.Location = New System.Drawing.Point(720, 508)
        Me.txt年月日４From.MaxLength = 8
        Me.txt年月日４From.Name = "txt年月日４From"
        Me.txt年月日４From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DEFAULT半角英Ⅰ
        Me.txt年月日４From.NnsDecimal = 0
        Me.txt年月日４From.NnsDefault = "0"
        Me.txt年月日４From.NnsErrValue = False
        Me.txt年月日４From.NnsExitCheck = True
        Me.txt年月日４From.NnsFormat = "0000/00/00"
        Me.txt年月日４From.NnsMaxByte = 8
        Me.txt年月日４From.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt年月日４From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt年月日４From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付入力
        Me.txt年月日４From.NnsMsg = "入力は 日付 です。"
        Me.txt年月日４From.NnsNextFocus = True
        Me.txt年月日４From.NnsOnlyChar = ""
        Me.txt年月日４From.NnsSelAll = True
        Me.txt年月日４From.Nnsﾏｲﾅｽ = False
        Me.txt年月日４From.Size = New System.Drawing.Size(183, 28)
        Me.txt年月日４From.TabIndex = 707
        Me.txt年月日４From.Tag = "45"
        Me.txt年月日４From.Text = "12345678901234"
        Me.txt年月日４From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt年月日４From.Visible = False
        '
        'lbl年月日４NmFrom
        '
        Me.lbl年月日４NmFrom.AutoEllipsis = True
        Me.lbl年月日４NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月日４NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月日４NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日４NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月日４NmFrom.Location = New System.Drawing.Point(720, 516)
        Me.lbl年月日４NmFrom.Name = "lbl年月日４NmFrom"
        Me.lbl年月日４NmFrom.Size = New System.Drawing.Size(202, 20)
        Me.lbl年月日４NmFrom.TabIndex = 706
        Me.lbl年月日４NmFrom.Text = "　"
        Me.lbl年月日４NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月日４NmFrom.Visible = False
        '
        'cbo年月日４To
        '
        Me.cbo年月日４To.BackColor = System.Drawing.SystemColors.Window
        Me.cbo年月日４To.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo年月日４To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo年月日４To.FormattingEnabled = True
        Me.cbo年月日４To.IntegralHeight = False
        Me.cbo年月日４To.Location = New System.Drawing.Point(956, 508)
        Me.cbo年月日４To.Name = "cbo年月日４To"
        Me.cbo年月日４To.Size = New System.Drawing.Size(20, 28)
        Me.cbo年月日４To.TabIndex = 704
        Me.cbo年月日４To.TabStop = False
        Me.cbo年月日４To.Tag = "46"
        Me.cbo年月日４To.Visible = False
        '
        'lbl年月日４
        '
        Me.lbl年月日４.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月日４.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月日４.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日４.Location = New System.Drawing.Point(568, 508)
        Me.lbl年月日４.Name = "lbl年月日４"
        Me.lbl年月日４.Size = New System.Drawing.Size(150, 28)
        Me.lbl年月日４.TabIndex = 702
        Me.lbl年月日４.Tag = "3"
        Me.lbl年月日４.Text = "年月日４:"
        Me.lbl年月日４.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl年月日４.Visible = False
        '
        'lbl年月日４から
        '
        Me.lbl年月日４から.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月日４から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月日４から.Enabled = False
        Me.lbl年月日４から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日４から.Location = New System.Drawing.Point(924, 508)
        Me.lbl年月日４から.Name = "lbl年月日４から"
        Me.lbl年月日４から.Size = New System.Drawing.Size(30, 28)
        Me.lbl年月日４から.TabIndex = 703
        Me.lbl年月日４から.Text = "～～"
        Me.lbl年月日４から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl年月日４から.Visible = False
        '
        'lbl年月日４NmTo
        '
        Me.lbl年月日４NmTo.AutoEllipsis = True
        Me.lbl年月日４NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月日４NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月日４NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日４NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月日４NmTo.Location = New System.Drawing.Point(956, 516)
        Me.lbl年月日４NmTo.Name = "lbl年月日４NmTo"
        Me.lbl年月日４NmTo.Size = New System.Drawing.Size(202, 20)
        Me.lbl年月日４NmTo.TabIndex = 705
        Me.lbl年月日４NmTo.Text = "　"
        Me.lbl年月日４NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月日４NmTo.Visible = False
        '
        'lbl年月日４Note
        '
        Me.lbl年月日４Note.AutoEllipsis = True
        Me.lbl年月日４Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl年月日４Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日４Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月日４Note.Location = New System.Drawing.Point(720, 532)
        Me.lbl年月日４Note.Name = "lbl年月日４Note"
        Me.lbl年月日４Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl年月日４Note.TabIndex = 708
        Me.lbl年月日４Note.Text = "lbl年月日４Note"
        Me.lbl年月日４Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月日４Note.Visible = False
        '
        'txt年月日２To
        '
        Me.txt年月日２To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt年月日２To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月日２To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt年月日２To.Location = New System.Drawing.Point(356, 608)
        Me.txt年月日２To.MaxLength = 8
        Me.txt年月日２To.Name = "txt年月日２To"
        Me.txt年月日２To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DEFAULT半角英Ⅰ
        Me.txt年月日２To.NnsDecimal = 0
        Me.txt年月日２To.NnsDefault = "0"
        Me.txt年月日２To.NnsErrValue = False
        Me.txt年月日２To.NnsExitCheck = True
        Me.txt年月日２To.NnsFormat = "0000/00/00"
        Me.txt年月日２To.NnsMaxByte = 8
        Me.txt年月日２To.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt年月日２To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt年月日２To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付入力
        Me.txt年月日２To.NnsMsg = "入力は 日付 です。"
        Me.txt年月日２To.NnsNextFocus = True
        Me.txt年月日２To.NnsOnlyChar = ""
        Me.txt年月日２To.NnsSelAll = True
        Me.txt年月日２To.Nnsﾏｲﾅｽ = False
        Me.txt年月日２To.Size = New System.Drawing.Size(183, 28)
        Me.txt年月日２To.TabIndex = 690
        Me.txt年月日２To.Tag = "42"
        Me.txt年月日２To.Text = "12345678901234"
        Me.txt年月日２To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt年月日２To.Visible = False
        '
        'txt年月日２From
        '
        Me.txt年月日２From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt年月日２From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月日２From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt年月日２From.Location = New System.Drawing.Point(120, 608)
        Me.txt年月日２From.MaxLength = 8
        Me.txt年月日２From.Name = "txt年月日２From"
        Me.txt年月日２From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DEFAULT半角英Ⅰ
        Me.txt年月日２From.NnsDecimal = 0
        Me.txt年月日２From.NnsDefault = "0"
        Me.txt年月日２From.NnsErrValue = False
        Me.txt年月日２From.NnsExitCheck = True
        Me.txt年月日２From.NnsFormat = "0000/00/00"
        Me.txt年月日２From.NnsMaxByte = 8
        Me.txt年月日２From.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt年月日２From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt年月日２From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付入力
        Me.txt年月日２From.NnsMsg = "入力は 日付 です。"
        Me.txt年月日２From.NnsNextFocus = True
        Me.txt年月日２From.NnsOnlyChar = ""
        Me.txt年月日２From.NnsSelAll = True
        Me.txt年月日２From.Nnsﾏｲﾅｽ = False
        Me.txt年月日２From.Size = New System.Drawing.Size(183, 28)
        Me.txt年月日２From.TabIndex = 683
        Me.txt年月日２From.Tag = "41"
        Me.txt年月日２From.Text = "12345678901234"
        Me.txt年月日２From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt年月日２From.Visible = False
        '
        'txt年月日３To
        '
        Me.txt年月日３To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt年月日３To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月日３To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt年月日３To.Location = New System.Drawing.Point(356, 660)
        Me.txt年月日３To.MaxLength = 8
        Me.txt年月日３To.Name = "txt年月日３To"
        Me.txt年月日３To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DEFAULT半角英Ⅰ
        Me.txt年月日３To.NnsDecimal = 0
        Me.txt年月日３To.NnsDefault = "0"
        Me.txt年月日３To.NnsErrValue = False
        Me.txt年月日３To.NnsExitCheck = True
        Me.txt年月日３To.NnsFormat = "0000/00/00"
        Me.txt年月日３To.NnsMaxByte = 8
        Me.txt年月日３To.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt年月日３To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt年月日３To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付入力
        Me.txt年月日３To.NnsMsg = "入力は 日付 です。"
        Me.txt年月日３To.NnsNextFocus = True
        Me.txt年月日３To.NnsOnlyChar = ""
        Me.txt年月日３To.NnsSelAll = True
        Me.txt年月日３To.Nnsﾏｲﾅｽ = False
        Me.txt年月日３To.Size = New System.Drawing.Size(183, 28)
        Me.txt年月日３To.TabIndex = 701
        Me.txt年月日３To.Tag = "44"
        Me.txt年月日３To.Text = "12345678901234"
        Me.txt年月日３To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt年月日３To.Visible = False
        '
        'cbo年月日３From
        '
        Me.cbo年月日３From.BackColor = System.Drawing.SystemColors.Window
        Me.cbo年月日３From.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo年月日３From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo年月日３From.FormattingEnabled = True
        Me.cbo年月日３From.IntegralHeight = False
        Me.cbo年月日３From.Location = New System.Drawing.Point(304, 660)
        Me.cbo年月日３From.Name = "cbo年月日３From"
        Me.cbo年月日３From.Size = New System.Drawing.Size(20, 28)
        Me.cbo年月日３From.TabIndex = 700
        Me.cbo年月日３From.TabStop = False
        Me.cbo年月日３From.Tag = "43"
        Me.cbo年月日３From.Visible = False
        '
        'txt年月日３From
        '
        Me.txt年月日３From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt年月日３From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月日３From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt年月日３From.Location = New System.Drawing.Point(120, 660)
        Me.txt年月日３From.MaxLength = 8
        Me.txt年月日３From.Name = "txt年月日３From"
        Me.txt年月日３From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.DEFAULT半角英Ⅰ
        Me.txt年月日３From.NnsDecimal = 0
        Me.txt年月日３From.NnsDefault = "0"
        Me.txt年月日３From.NnsErrValue = False
        Me.txt年月日３From.NnsExitCheck = True
        Me.txt年月日３From.NnsFormat = "0000/00/00"
        Me.txt年月日３From.NnsMaxByte = 8
        Me.txt年月日３From.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt年月日３From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt年月日３From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付入力
        Me.txt年月日３From.NnsMsg = "入力は 日付 です。"
        Me.txt年月日３From.NnsNextFocus = True
        Me.txt年月日３From.NnsOnlyChar = ""
        Me.txt年月日３From.NnsSelAll = True
        Me.txt年月日３From.Nnsﾏｲﾅｽ = False
        Me.txt年月日３From.Size = New System.Drawing.Size(183, 28)
        Me.txt年月日３From.TabIndex = 698
        Me.txt年月日３From.Tag = "43"
        Me.txt年月日３From.Text = "12345678901234"
        Me.txt年月日３From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt年月日３From.Visible = False
        '
        'lbl年月日３NmFrom
        '
        Me.lbl年月日３NmFrom.AutoEllipsis = True
        Me.lbl年月日３NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月日３NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月日３NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日３NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月日３NmFrom.Location = New System.Drawing.Point(120, 668)
        Me.lbl年月日３NmFrom.Name = "lbl年月日３NmFrom"
        Me.lbl年月日３NmFrom.Size = New System.Drawing.Size(202, 20)
        Me.lbl年月日３NmFrom.TabIndex = 697
        Me.lbl年月日３NmFrom.Text = "　"
        Me.lbl年月日３NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月日３NmFrom.Visible = False
        '
        'cbo年月日３To
        '
        Me.cbo年月日３To.BackColor = System.Drawing.SystemColors.Window
        Me.cbo年月日３To.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo年月日３To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo年月日３To.FormattingEnabled = True
        Me.cbo年月日３To.IntegralHeight = False
        Me.cbo年月日３To.Location = New System.Drawing.Point(540, 660)
        Me.cbo年月日３To.Name = "cbo年月日３To"
        Me.cbo年月日３To.Size = New System.Drawing.Size(20, 28)
        Me.cbo年月日３To.TabIndex = 695
        Me.cbo年月日３To.TabStop = False
        Me.cbo年月日３To.Tag = "44"
        Me.cbo年月日３To.Visible = False
        '
        'lbl年月日３
        '
        Me.lbl年月日３.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月日３.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月日３.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日３.Location = New System.Drawing.Point(-32, 660)
        Me.lbl年月日３.Name = "lbl年月日３"
        Me.lbl年月日３.Size = New System.Drawing.Size(150, 28)
        Me.lbl年月日３.TabIndex = 693
        Me.lbl年月日３.Tag = "3"
        Me.lbl年月日３.Text = "年月日３:"
        Me.lbl年月日３.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl年月日３.Visible = False
        '
        'lbl年月日３から
        '
        Me.lbl年月日３から.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月日３から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月日３から.Enabled = False
        Me.lbl年月日３から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日３から.Location = New System.Drawing.Point(324, 660)
        Me.lbl年月日３から.Name = "lbl年月日３から"
        Me.lbl年月日３から.Size = New System.Drawing.Size(30, 28)
        Me.lbl年月日３から.TabIndex = 694
        Me.lbl年月日３から.Text = "～～"
        Me.lbl年月日３から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl年月日３から.Visible = False
        '
        'lbl年月日３NmTo
        '
        Me.lbl年月日３NmTo.AutoEllipsis = True
        Me.lbl年月日３NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月日３NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月日３NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日３NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月日３NmTo.Location = New System.Drawing.Point(356, 668)
        Me.InitializeDateAndArticleRows()
        Me.InitializeCodeRangeRows()
        Me.InitializeStoreAndItemRows()
        Me.InitializeSupplierAndMonthRows()
        Me.InitializeOptionsAndPanels()

    End Sub


End Class
