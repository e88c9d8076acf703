Partial Class frmTemplate
    Inherits System.Windows.Forms.Form

    'メモ： 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeSupplierAndMonthRows()
        '
        'lblメーカーNmTo
        '
        Me.lblメーカーNmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカーNmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカーNmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblメーカーNmTo.Location = New System.Drawing.Point(356, 372)
        Me.lblメーカーNmTo.Name = "lblメーカーNmTo"
        Me.lblメーカーNmTo.Size = New System.Drawing.Size(202, 20)
        Me.lblメーカーNmTo.TabIndex = 577
        Me.lblメーカーNmTo.Text = "　"
        Me.lblメーカーNmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblメーカーNmTo.Visible = False
        '
        'lblメーカーNmFrom
        '
        Me.lblメーカーNmFrom.AutoEllipsis = True
        Me.lblメーカーNmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblメーカーNmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカーNmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカーNmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblメーカーNmFrom.Location = New System.Drawing.Point(120, 371)
        Me.lblメーカーNmFrom.Name = "lblメーカーNmFrom"
        Me.lblメーカーNmFrom.Size = New System.Drawing.Size(202, 20)
        Me.lblメーカーNmFrom.TabIndex = 576
        Me.lblメーカーNmFrom.Text = "　"
        Me.lblメーカーNmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblメーカーNmFrom.Visible = False
        '
        'lblメーカーから
        '
        Me.lblメーカーから.BackColor = System.Drawing.Color.Transparent
        Me.lblメーカーから.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカーから.Enabled = False
        Me.lblメーカーから.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカーから.Location = New System.Drawing.Point(324, 359)
        Me.lblメーカーから.Name = "lblメーカーから"
        Me.lblメーカーから.Size = New System.Drawing.Size(30, 28)
        Me.lblメーカーから.TabIndex = 575
        Me.lblメーカーから.Text = "～"
        Me.lblメーカーから.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblメーカーから.Visible = False
        '
        'txtメーカーTo
        '
        Me.txtメーカーTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメーカーTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtメーカーTo.Location = New System.Drawing.Point(356, 360)
        Me.txtメーカーTo.MaxLength = 9
        Me.txtメーカーTo.Name = "txtメーカーTo"
        Me.txtメーカーTo.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Half_Byte
        Me.txtメーカーTo.NnsDecimal = 0
        Me.txtメーカーTo.NnsDefault = "0"
        Me.txtメーカーTo.NnsErrValue = False
        Me.txtメーカーTo.NnsExitCheck = True
        Me.txtメーカーTo.NnsFormat = "########0"
        Me.txtメーカーTo.NnsMaxByte = 9
        Me.txtメーカーTo.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtメーカーTo.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメーカーTo.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Numeric
        Me.txtメーカーTo.NnsMsg = "入力は 0-999999999 です。"
        Me.txtメーカーTo.NnsNextFocus = True
        Me.txtメーカーTo.NnsOnlyChar = ""
        Me.txtメーカーTo.NnsSelAll = True
        Me.txtメーカーTo.Nnsﾏｲﾅｽ = False
        Me.txtメーカーTo.Size = New System.Drawing.Size(183, 28)
        Me.txtメーカーTo.TabIndex = 526
        Me.txtメーカーTo.Tag = "16"
        Me.txtメーカーTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtメーカーTo.Visible = False
        '
        'lblメーカー
        '
        Me.lblメーカー.BackColor = System.Drawing.Color.Transparent
        Me.lblメーカー.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカー.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカー.Location = New System.Drawing.Point(-32, 359)
        Me.lblメーカー.Name = "lblメーカー"
        Me.lblメーカー.Size = New System.Drawing.Size(150, 28)
        Me.lblメーカー.TabIndex = 574
        Me.lblメーカー.Tag = "13"
        Me.lblメーカー.Text = "メーカー:"
        Me.lblメーカー.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblメーカー.Visible = False
        '
        'txtメーカーFrom
        '
        Me.txtメーカーFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメーカーFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtメーカーFrom.Location = New System.Drawing.Point(120, 359)
        Me.txtメーカーFrom.MaxLength = 9
        Me.txtメーカーFrom.Name = "txtメーカーFrom"
        Me.txtメーカーFrom.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Half_Byte
        Me.txtメーカーFrom.NnsDecimal = 0
        Me.txtメーカーFrom.NnsDefault = "0"
        Me.txtメーカーFrom.NnsErrValue = False
        Me.txtメーカーFrom.NnsExitCheck = True
        Me.txtメーカーFrom.NnsFormat = "########0"
        Me.txtメーカーFrom.NnsMaxByte = 9
        Me.txtメーカーFrom.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtメーカーFrom.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメーカーFrom.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Numeric
        Me.txtメーカーFrom.NnsMsg = "入力は 0-999999999 です。"
        Me.txtメーカーFrom.NnsNextFocus = True
        Me.txtメーカーFrom.NnsOnlyChar = ""
        Me.txtメーカーFrom.NnsSelAll = True
        Me.txtメーカーFrom.Nnsﾏｲﾅｽ = False
        Me.txtメーカーFrom.Size = New System.Drawing.Size(183, 28)
        Me.txtメーカーFrom.TabIndex = 525
        Me.txtメーカーFrom.Tag = "15"
        Me.txtメーカーFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtメーカーFrom.Visible = False
        '
        'cboメーカーFrom
        '
        Me.cboメーカーFrom.BackColor = System.Drawing.SystemColors.Window
        Me.cboメーカーFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboメーカーFrom.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboメーカーFrom.FormattingEnabled = True
        Me.cboメーカーFrom.IntegralHeight = False
        Me.cboメーカーFrom.Location = New System.Drawing.Point(304, 359)
        Me.cboメーカーFrom.Name = "cboメーカーFrom"
        Me.cboメーカーFrom.Size = New System.Drawing.Size(20, 28)
        Me.cboメーカーFrom.TabIndex = 578
        Me.cboメーカーFrom.TabStop = False
        Me.cboメーカーFrom.Visible = False
        '
        'lbl仕入先Note
        '
        Me.lbl仕入先Note.AutoEllipsis = True
        Me.lbl仕入先Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl仕入先Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入先Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl仕入先Note.Location = New System.Drawing.Point(120, 336)
        Me.lbl仕入先Note.Name = "lbl仕入先Note"
        Me.lbl仕入先Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl仕入先Note.TabIndex = 573
        Me.lbl仕入先Note.Text = "lbl仕入先Note"
        Me.lbl仕入先Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl仕入先Note.Visible = False
        '
        'lbl仕入先NmTo
        '
        Me.lbl仕入先NmTo.AutoEllipsis = True
        Me.lbl仕入先NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl仕入先NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入先NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入先NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl仕入先NmTo.Location = New System.Drawing.Point(356, 324)
        Me.lbl仕入先NmTo.Name = "lbl仕入先NmTo"
        Me.lbl仕入先NmTo.Size = New System.Drawing.Size(202, 20)
        Me.lbl仕入先NmTo.TabIndex = 570
        Me.lbl仕入先NmTo.Text = "　"
        Me.lbl仕入先NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl仕入先NmTo.Visible = False
        '
        'lbl仕入先NmFrom
        '
        Me.lbl仕入先NmFrom.AutoEllipsis = True
        Me.lbl仕入先NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl仕入先NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入先NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入先NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl仕入先NmFrom.Location = New System.Drawing.Point(120, 323)
        Me.lbl仕入先NmFrom.Name = "lbl仕入先NmFrom"
        Me.lbl仕入先NmFrom.Size = New System.Drawing.Size(202, 20)
        Me.lbl仕入先NmFrom.TabIndex = 569
        Me.lbl仕入先NmFrom.Text = "　"
        Me.lbl仕入先NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl仕入先NmFrom.Visible = False
        '
        'lbl仕入先から
        '
        Me.lbl仕入先から.BackColor = System.Drawing.Color.Transparent
        Me.lbl仕入先から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入先から.Enabled = False
        Me.lbl仕入先から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入先から.Location = New System.Drawing.Point(324, 311)
        Me.lbl仕入先から.Name = "lbl仕入先から"
        Me.lbl仕入先から.Size = New System.Drawing.Size(30, 28)
        Me.lbl仕入先から.TabIndex = 568
        Me.lbl仕入先から.Text = "～"
        Me.lbl仕入先から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl仕入先から.Visible = False
        '
        'txt仕入先To
        '
        Me.txt仕入先To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt仕入先To.Location = New System.Drawing.Point(356, 312)
        Me.txt仕入先To.MaxLength = 6
        Me.txt仕入先To.Name = "txt仕入先To"
        Me.txt仕入先To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Half_Byte
        Me.txt仕入先To.NnsDecimal = 0
        Me.txt仕入先To.NnsDefault = "0"
        Me.txt仕入先To.NnsErrValue = False
        Me.txt仕入先To.NnsExitCheck = True
        Me.txt仕入先To.NnsFormat = "###0"
        Me.txt仕入先To.NnsMaxByte = 6
        Me.txt仕入先To.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt仕入先To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Numeric
        Me.txt仕入先To.NnsMsg = "入力は 0-999999 です。"
        Me.txt仕入先To.NnsNextFocus = True
        Me.txt仕入先To.NnsOnlyChar = ""
        Me.txt仕入先To.NnsSelAll = True
        Me.txt仕入先To.Nnsﾏｲﾅｽ = False
        Me.txt仕入先To.Size = New System.Drawing.Size(183, 28)
        Me.txt仕入先To.TabIndex = 524
        Me.txt仕入先To.Tag = "14"
        Me.txt仕入先To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt仕入先To.Visible = False
        '
        'lbl仕入先
        '
        Me.lbl仕入先.BackColor = System.Drawing.Color.Transparent
        Me.lbl仕入先.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入先.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入先.Location = New System.Drawing.Point(-32, 311)
        Me.lbl仕入先.Name = "lbl仕入先"
        Me.lbl仕入先.Size = New System.Drawing.Size(150, 28)
        Me.lbl仕入先.TabIndex = 567
        Me.lbl仕入先.Tag = "11"
        Me.lbl仕入先.Text = "仕入先:"
        Me.lbl仕入先.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl仕入先.Visible = False
        '
        'txt仕入先From
        '
        Me.txt仕入先From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt仕入先From.Location = New System.Drawing.Point(120, 311)
        Me.txt仕入先From.MaxLength = 6
        Me.txt仕入先From.Name = "txt仕入先From"
        Me.txt仕入先From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Half_Byte
        Me.txt仕入先From.NnsDecimal = 0
        Me.txt仕入先From.NnsDefault = "0"
        Me.txt仕入先From.NnsErrValue = False
        Me.txt仕入先From.NnsExitCheck = True
        Me.txt仕入先From.NnsFormat = "###0"
        Me.txt仕入先From.NnsMaxByte = 6
        Me.txt仕入先From.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt仕入先From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Numeric
        Me.txt仕入先From.NnsMsg = "入力は 0-999999 です。"
        Me.txt仕入先From.NnsNextFocus = True
        Me.txt仕入先From.NnsOnlyChar = ""
        Me.txt仕入先From.NnsSelAll = True
        Me.txt仕入先From.Nnsﾏｲﾅｽ = False
        Me.txt仕入先From.Size = New System.Drawing.Size(183, 28)
        Me.txt仕入先From.TabIndex = 523
        Me.txt仕入先From.Tag = "13"
        Me.txt仕入先From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt仕入先From.Visible = False
        '
        'cbo仕入先from
        '
        Me.cbo仕入先from.BackColor = System.Drawing.SystemColors.Window
        Me.cbo仕入先from.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo仕入先from.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo仕入先from.FormattingEnabled = True
        Me.cbo仕入先from.IntegralHeight = False
        Me.cbo仕入先from.Location = New System.Drawing.Point(304, 311)
        Me.cbo仕入先from.Name = "cbo仕入先from"
        Me.cbo仕入先from.Size = New System.Drawing.Size(20, 28)
        Me.cbo仕入先from.TabIndex = 571
        Me.cbo仕入先from.TabStop = False
        Me.cbo仕入先from.Visible = False
        '
        'cboメーカーTo
        '
        Me.cboメーカーTo.BackColor = System.Drawing.SystemColors.Control
        Me.cboメーカーTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboメーカーTo.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboメーカーTo.FormattingEnabled = True
        Me.cboメーカーTo.IntegralHeight = False
        Me.cboメーカーTo.Location = New System.Drawing.Point(540, 360)
        Me.cboメーカーTo.Name = "cboメーカーTo"
        Me.cboメーカーTo.Size = New System.Drawing.Size(20, 28)
        Me.cboメーカーTo.TabIndex = 579
        Me.cboメーカーTo.TabStop = False
        Me.cboメーカーTo.Visible = False
        '
        'cbo仕入先To
        '
        Me.cbo仕入先To.BackColor = System.Drawing.SystemColors.Window
        Me.cbo仕入先To.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo仕入先To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo仕入先To.FormattingEnabled = True
        Me.cbo仕入先To.IntegralHeight = False
        Me.cbo仕入先To.Location = New System.Drawing.Point(540, 312)
        Me.cbo仕入先To.Name = "cbo仕入先To"
        Me.cbo仕入先To.Size = New System.Drawing.Size(20, 28)
        Me.cbo仕入先To.TabIndex = 572
        Me.cbo仕入先To.TabStop = False
        Me.cbo仕入先To.Visible = False
        '
        'lbl日付から
        '
        Me.lbl日付から.BackColor = System.Drawing.Color.Transparent
        Me.lbl日付から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl日付から.Enabled = False
        Me.lbl日付から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付から.Location = New System.Drawing.Point(324, 116)
        Me.lbl日付から.Name = "lbl日付から"
        Me.lbl日付から.Size = New System.Drawing.Size(30, 28)
        Me.lbl日付から.TabIndex = 581
        Me.lbl日付から.Text = "～～"
        Me.lbl日付から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl日付から.Visible = False
        '
        'txt日付To
        '
        Me.txt日付To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt日付To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt日付To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt日付To.Location = New System.Drawing.Point(356, 116)
        Me.txt日付To.MaxLength = 8
        Me.txt日付To.Name = "txt日付To"
        Me.txt日付To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Half_Byte
        Me.txt日付To.NnsDecimal = 0
        Me.txt日付To.NnsDefault = ""
        Me.txt日付To.NnsErrValue = False
        Me.txt日付To.NnsExitCheck = True
        Me.txt日付To.NnsFormat = "0000/00/00"
        Me.txt日付To.NnsMaxByte = 8
        Me.txt日付To.NnsMaxValue = New Decimal(New Integer() {22222222, 0, 0, 0})
        Me.txt日付To.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt日付To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Date
        Me.txt日付To.NnsMsg = "入力は 日付 です。"
        Me.txt日付To.NnsNextFocus = True
        Me.txt日付To.NnsOnlyChar = ""
        Me.txt日付To.NnsSelAll = True
        Me.txt日付To.Nnsﾏｲﾅｽ = False
        Me.txt日付To.Size = New System.Drawing.Size(183, 28)
        Me.txt日付To.TabIndex = 515
        Me.txt日付To.Tag = "6"
        Me.txt日付To.Text = "12345678901234"
        Me.txt日付To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt日付To.Visible = False
        '
        'lbl日付Note
        '
        Me.lbl日付Note.AutoEllipsis = True
        Me.lbl日付Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl日付Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl日付Note.Location = New System.Drawing.Point(120, 144)
        Me.lbl日付Note.Name = "lbl日付Note"
        Me.lbl日付Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl日付Note.TabIndex = 563
        Me.lbl日付Note.Text = "lbl日付Note"
        Me.lbl日付Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl日付Note.Visible = False
        '
        'lbl日付NmTo
        '
        Me.lbl日付NmTo.AutoEllipsis = True
        Me.lbl日付NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl日付NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl日付NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl日付NmTo.Location = New System.Drawing.Point(356, 128)
        Me.lbl日付NmTo.Name = "lbl日付NmTo"
        Me.lbl日付NmTo.Size = New System.Drawing.Size(202, 20)
        Me.lbl日付NmTo.TabIndex = 583
        Me.lbl日付NmTo.Text = "　"
        Me.lbl日付NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl日付NmTo.Visible = False
        '
        'txt年月To
        '
        Me.txt年月To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt年月To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月To.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt年月To.Location = New System.Drawing.Point(976, 72)
        Me.txt年月To.MaxLength = 8
        Me.txt年月To.Name = "txt年月To"
        Me.txt年月To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Half_Byte
        Me.txt年月To.NnsDecimal = 0
        Me.txt年月To.NnsDefault = "1"
        Me.txt年月To.NnsErrValue = False
        Me.txt年月To.NnsExitCheck = True
        Me.txt年月To.NnsFormat = "0000/00"
        Me.txt年月To.NnsMaxByte = 7
        Me.txt年月To.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt年月To.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt年月To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.YearMonth
        Me.txt年月To.NnsMsg = "入力は 年月 です。"
        Me.txt年月To.NnsNextFocus = True
        Me.txt年月To.NnsOnlyChar = ""
        Me.txt年月To.NnsSelAll = True
        Me.txt年月To.Nnsﾏｲﾅｽ = False
        Me.txt年月To.Size = New System.Drawing.Size(183, 28)
        Me.txt年月To.TabIndex = 513
        Me.txt年月To.Tag = "4"
        Me.txt年月To.Text = "12345678901234"
        Me.txt年月To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt年月To.Visible = False
        '
        'lbl年月NmTo
        '
        Me.lbl年月NmTo.AutoEllipsis = True
        Me.lbl年月NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月NmTo.Location = New System.Drawing.Point(956, 80)
        Me.lbl年月NmTo.Name = "lbl年月NmTo"
        Me.lbl年月NmTo.Size = New System.Drawing.Size(202, 20)
        Me.lbl年月NmTo.TabIndex = 588
        Me.lbl年月NmTo.Text = "　"
        Me.lbl年月NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月NmTo.Visible = False
        '
        'lbl年月から
        '
        Me.lbl年月から.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月から.Enabled = False
        Me.lbl年月から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月から.Location = New System.Drawing.Point(924, 72)
        Me.lbl年月から.Name = "lbl年月から"
        Me.lbl年月から.Size = New System.Drawing.Size(30, 28)
        Me.lbl年月から.TabIndex = 587
        Me.lbl年月から.Text = "～～"
        Me.lbl年月から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl年月から.Visible = False
        '
        'lbl年月NmFrom
        '
        Me.lbl年月NmFrom.AutoEllipsis = True
        Me.lbl年月NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月NmFrom.Location = New System.Drawing.Point(720, 80)
        Me.lbl年月NmFrom.Name = "lbl年月NmFrom"
        Me.lbl年月NmFrom.Size = New System.Drawing.Size(202, 20)
        Me.lbl年月NmFrom.TabIndex = 585
        Me.lbl年月NmFrom.Text = "　"
        Me.lbl年月NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月NmFrom.Visible = False
        '
        'lbl年月
        '
        Me.lbl年月.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月.Location = New System.Drawing.Point(568, 71)
        Me.lbl年月.Name = "lbl年月"
        Me.lbl年月.Size = New System.Drawing.Size(150, 28)
        Me.lbl年月.TabIndex = 584
        Me.lbl年月.Tag = "3"
        Me.lbl年月.Text = "年月:"
        Me.lbl年月.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl年月.Visible = False
        '
        'txt年月From
        '
        Me.txt年月From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt年月From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月From.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt年月From.Location = New System.Drawing.Point(720, 72)
        Me.txt年月From.MaxLength = 8
        Me.txt年月From.Name = "txt年月From"
        Me.txt年月From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Half_Byte
        Me.txt年月From.NnsDecimal = 0
        Me.txt年月From.NnsDefault = "1"
        Me.txt年月From.NnsErrValue = False
        Me.txt年月From.NnsExitCheck = True
        Me.txt年月From.NnsFormat = "0000/00"
        Me.txt年月From.NnsMaxByte = 7
        Me.txt年月From.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt年月From.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt年月From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.YearMonth
        Me.txt年月From.NnsMsg = "入力は 年月 です。"
        Me.txt年月From.NnsNextFocus = True
        Me.txt年月From.NnsOnlyChar = ""
        Me.txt年月From.NnsSelAll = True
        Me.txt年月From.Nnsﾏｲﾅｽ = False
        Me.txt年月From.Size = New System.Drawing.Size(183, 28)
        Me.txt年月From.TabIndex = 512
        Me.txt年月From.Tag = "3"
        Me.txt年月From.Text = "12345678901234"
        Me.txt年月From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt年月From.Visible = False
        '
        'lbl年月Note
        '
        Me.lbl年月Note.AutoEllipsis = True
        Me.lbl年月Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl年月Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月Note.Location = New System.Drawing.Point(724, 96)
        Me.lbl年月Note.Name = "lbl年月Note"
        Me.lbl年月Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl年月Note.TabIndex = 586
        Me.lbl年月Note.Text = "lbl年月Note"
        Me.lbl年月Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月Note.Visible = False
        '
        'cbo年月To
        '
        Me.cbo年月To.BackColor = System.Drawing.SystemColors.Window
        Me.cbo年月To.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo年月To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo年月To.FormattingEnabled = True
        Me.cbo年月To.IntegralHeight = False
        Me.cbo年月To.Location = New System.Drawing.Point(956, 72)
        Me.cbo年月To.Name = "cbo年月To"
        Me.cbo年月To.Size = New System.Drawing.Size(20, 28)
        Me.cbo年月To.TabIndex = 508
        Me.cbo年月To.TabStop = False
        Me.cbo年月To.Tag = "4"
        Me.cbo年月To.Visible = False
        '
        'cbo年月From
        '
        Me.cbo年月From.BackColor = System.Drawing.SystemColors.Window
        Me.cbo年月From.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo年月From.DropDownWidth = 19
        Me.cbo年月From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo年月From.FormattingEnabled = True
        Me.cbo年月From.IntegralHeight = False
        Me.cbo年月From.Location = New System.Drawing.Point(904, 72)
        Me.cbo年月From.Name = "cbo年月From"
        Me.cbo年月From.Size = New System.Drawing.Size(20, 28)
        Me.cbo年月From.TabIndex = 506
        Me.cbo年月From.TabStop = False
        Me.cbo年月From.Tag = "3"
        Me.cbo年月From.Visible = False
        '
        'lbl店舗Note
        '
        Me.lbl店舗Note.AutoEllipsis = True
        Me.lbl店舗Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl店舗Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl店舗Note.Location = New System.Drawing.Point(120, 92)
        Me.lbl店舗Note.Name = "lbl店舗Note"
        Me.lbl店舗Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl店舗Note.TabIndex = 562
        Me.lbl店舗Note.Text = "lbl店舗Note"
        Me.lbl店舗Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl店舗Note.Visible = False
        '
        'lbl部門Note
        '
        Me.lbl部門Note.AutoEllipsis = True
        Me.lbl部門Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl部門Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl部門Note.Location = New System.Drawing.Point(120, 288)
        Me.lbl部門Note.Name = "lbl部門Note"
        Me.lbl部門Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl部門Note.TabIndex = 566
        Me.lbl部門Note.Text = "lbl部門Note"
        Me.lbl部門Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl部門Note.Visible = False
        '
        'txt店舗Free
        '
        Me.txt店舗Free.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt店舗Free.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt店舗Free.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt店舗Free.Location = New System.Drawing.Point(568, 96)
        Me.txt店舗Free.MaxLength = 9
        Me.txt店舗Free.Name = "txt店舗Free"
        Me.txt店舗Free.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Half_Byte
        Me.txt店舗Free.NnsDecimal = 0
        Me.txt店舗Free.NnsDefault = ""
        Me.txt店舗Free.NnsErrValue = False
        Me.txt店舗Free.NnsExitCheck = True
        Me.txt店舗Free.NnsFormat = "###0"
        Me.txt店舗Free.NnsMaxByte = 1
        Me.txt店舗Free.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txt店舗Free.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt店舗Free.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Numeric
        Me.txt店舗Free.NnsMsg = "入力は 0-9 です。"
        Me.txt店舗Free.NnsNextFocus = True
        Me.txt店舗Free.NnsOnlyChar = ""
        Me.txt店舗Free.NnsSelAll = True
        Me.txt店舗Free.Nnsﾏｲﾅｽ = False
        Me.txt店舗Free.Size = New System.Drawing.Size(25, 28)
        Me.txt店舗Free.TabIndex = 711
        Me.txt店舗Free.TabStop = False
        Me.txt店舗Free.Tag = "36"
        Me.txt店舗Free.Text = "1"
        Me.txt店舗Free.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt店舗Free.Visible = False
        '
        'txt部門Free
        '
        Me.txt部門Free.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt部門Free.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門Free.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt部門Free.Location = New System.Drawing.Point(107, 313)
        Me.txt部門Free.MaxLength = 9
        Me.txt部門Free.Name = "txt部門Free"
        Me.txt部門Free.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Half_Byte
        Me.txt部門Free.NnsDecimal = 0
        Me.txt部門Free.NnsDefault = ""
        Me.txt部門Free.NnsErrValue = False
        Me.txt部門Free.NnsExitCheck = True
        Me.txt部門Free.NnsFormat = "###0"
        Me.txt部門Free.NnsMaxByte = 1
        Me.txt部門Free.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txt部門Free.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門Free.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Numeric
        Me.txt部門Free.NnsMsg = "入力は 0-9 です。"
        Me.txt部門Free.NnsNextFocus = True
        Me.txt部門Free.NnsOnlyChar = ""
        Me.txt部門Free.NnsSelAll = True
        Me.txt部門Free.Nnsﾏｲﾅｽ = False
        Me.txt部門Free.Size = New System.Drawing.Size(25, 28)
        Me.txt部門Free.TabIndex = 712
        Me.txt部門Free.TabStop = False
        Me.txt部門Free.Tag = "36"
        Me.txt部門Free.Text = "1"
        Me.txt部門Free.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt部門Free.Visible = False
        '
        'txtメーカーFree
        '
        Me.txtメーカーFree.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtメーカーFree.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメーカーFree.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtメーカーFree.Location = New System.Drawing.Point(652, 96)
        Me.txtメーカーFree.MaxLength = 9
        Me.txtメーカーFree.Name = "txtメーカーFree"
        Me.txtメーカーFree.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Half_Byte
        Me.txtメーカーFree.NnsDecimal = 0
        Me.txtメーカーFree.NnsDefault = ""
        Me.txtメーカーFree.NnsErrValue = False
        Me.txtメーカーFree.NnsExitCheck = True
        Me.txtメーカーFree.NnsFormat = "###0"
        Me.txtメーカーFree.NnsMaxByte = 1
        Me.txtメーカーFree.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtメーカーFree.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメーカーFree.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Numeric
        Me.txtメーカーFree.NnsMsg = "入力は 0-9 です。"
        Me.txtメーカーFree.NnsNextFocus = True
        Me.txtメーカーFree.NnsOnlyChar = ""
        Me.txtメーカーFree.NnsSelAll = True
        Me.txtメーカーFree.Nnsﾏｲﾅｽ = False
        Me.txtメーカーFree.Size = New System.Drawing.Size(25, 28)
        Me.txtメーカーFree.TabIndex = 714
        Me.txtメーカーFree.TabStop = False
        Me.txtメーカーFree.Tag = "36"
        Me.txtメーカーFree.Text = "1"
        Me.txtメーカーFree.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtメーカーFree.Visible = False
        '
        'chk1_3
        '
        Me.chk1_3.AutoSize = True
        Me.chk1_3.Location = New System.Drawing.Point(96, 20)
        Me.chk1_3.Name = "chk1_3"
        Me.chk1_3.Size = New System.Drawing.Size(137, 25)
        Me.chk1_3.TabIndex = 3
        Me.chk1_3.Tag = "0"
        Me.chk1_3.Text = "CheckBox3"
        Me.chk1_3.UseVisualStyleBackColor = True
        Me.chk1_3.Visible = False
        '
        'txt仕入先Free
        '
        Me.txt仕入先Free.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt仕入先Free.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先Free.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt仕入先Free.Location = New System.Drawing.Point(596, 96)
        Me.txt仕入先Free.MaxLength = 9
        Me.txt仕入先Free.Name = "txt仕入先Free"
        Me.txt仕入先Free.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Half_Byte
        Me.txt仕入先Free.NnsDecimal = 0
        Me.txt仕入先Free.NnsDefault = ""
        Me.txt仕入先Free.NnsErrValue = False
        Me.txt仕入先Free.NnsExitCheck = True
        Me.txt仕入先Free.NnsFormat = "###0"
        Me.txt仕入先Free.NnsMaxByte = 1
        Me.txt仕入先Free.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txt仕入先Free.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先Free.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Numeric
        Me.txt仕入先Free.NnsMsg = "入力は 0-9 です。"
        Me.txt仕入先Free.NnsNextFocus = True
        Me.txt仕入先Free.NnsOnlyChar = ""
        Me.txt仕入先Free.NnsSelAll = True
        Me.txt仕入先Free.Nnsﾏｲﾅｽ = False
        Me.txt仕入先Free.Size = New System.Drawing.Size(25, 28)
        Me.txt仕入先Free.TabIndex = 713
        Me.txt仕入先Free.TabStop = False
        Me.txt仕入先Free.Tag = "36"
        Me.txt仕入先Free.Text = "1"
        Me.txt仕入先Free.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt仕入先Free.Visible = False
        '
        'txt季節Free
        '
        Me.txt季節Free.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt季節Free.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt季節Free.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt季節Free.Location = New System.Drawing.Point(624, 96)
        Me.txt季節Free.MaxLength = 9
        Me.txt季節Free.Name = "txt季節Free"
        Me.txt季節Free.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.Half_Byte
        Me.txt季節Free.NnsDecimal = 0
        Me.txt季節Free.NnsDefault = ""
        Me.txt季節Free.NnsErrValue = False
        Me.txt季節Free.NnsExitCheck = True
        Me.txt季節Free.NnsFormat = "###0"
        Me.txt季節Free.NnsMaxByte = 1
        Me.txt季節Free.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txt季節Free.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt季節Free.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Numeric
        Me.txt季節Free.NnsMsg = "入力は 0-9 です。"
        Me.txt季節Free.NnsNextFocus = True
        Me.txt季節Free.NnsOnlyChar = ""
        Me.txt季節Free.NnsSelAll = True
        Me.txt季節Free.Nnsﾏｲﾅｽ = False
        Me.txt季節Free.Size = New System.Drawing.Size(25, 28)
        Me.txt季節Free.TabIndex = 543
        Me.txt季節Free.TabStop = False
        Me.txt季節Free.Tag = "36"
        Me.txt季節Free.Text = "1"
        Me.txt季節Free.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt季節Free.Visible = False
        '
        'gbox_rbn_2
        '
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_8)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_7)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_6)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_5)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_4)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_3)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_2)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_1)
        Me.gbox_rbn_2.Controls.Add(Me.lblカラーNote)
        Me.gbox_rbn_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_rbn_2.Location = New System.Drawing.Point(176, 0)
        Me.gbox_rbn_2.Name = "gbox_rbn_2"
        Me.gbox_rbn_2.Size = New System.Drawing.Size(396, 62)
        Me.gbox_rbn_2.TabIndex = 536
        Me.gbox_rbn_2.TabStop = False
        Me.gbox_rbn_2.Tag = "0"
        Me.gbox_rbn_2.Text = "GroupBox_rbn2"
        Me.gbox_rbn_2.Visible = False
        '
        'rbn2_8
        '
        Me.rbn2_8.Location = New System.Drawing.Point(284, 20)
        Me.rbn2_8.Name = "rbn2_8"
        Me.rbn2_8.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_8.TabIndex = 8
        Me.rbn2_8.TabStop = True
        Me.rbn2_8.Tag = "0"
        Me.rbn2_8.Text = "RadioButton4"
        Me.rbn2_8.UseVisualStyleBackColor = True
        Me.rbn2_8.Visible = False
        '
        'rbn2_7
        '
        Me.rbn2_7.Location = New System.Drawing.Point(236, 44)
        Me.rbn2_7.Name = "rbn2_7"
        Me.rbn2_7.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_7.TabIndex = 7
        Me.rbn2_7.TabStop = True
        Me.rbn2_7.Tag = "0"
        Me.rbn2_7.Text = "RadioButton4"
        Me.rbn2_7.UseVisualStyleBackColor = True
        Me.rbn2_7.Visible = False
        '
        'rbn2_6
        '
        Me.rbn2_6.Location = New System.Drawing.Point(208, 44)
        Me.rbn2_6.Name = "rbn2_6"
        Me.rbn2_6.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_6.TabIndex = 6
        Me.rbn2_6.TabStop = True
        Me.rbn2_6.Tag = "0"
        Me.rbn2_6.Text = "RadioButton4"
        Me.rbn2_6.UseVisualStyleBackColor = True
        Me.rbn2_6.Visible = False
        '
        'rbn2_5
        '
        Me.rbn2_5.Location = New System.Drawing.Point(152, 36)
        Me.rbn2_5.Name = "rbn2_5"
        Me.rbn2_5.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_5.TabIndex = 5
        Me.rbn2_5.TabStop = True
        Me.rbn2_5.Tag = "0"
        Me.rbn2_5.Text = "RadioButton4"
        Me.rbn2_5.UseVisualStyleBackColor = True
        Me.rbn2_5.Visible = False
        '
        'rbn2_4
        '
        Me.rbn2_4.Location = New System.Drawing.Point(136, 28)
        Me.rbn2_4.Name = "rbn2_4"
        Me.rbn2_4.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_4.TabIndex = 4
        Me.rbn2_4.TabStop = True
        Me.rbn2_4.Tag = "0"
        Me.rbn2_4.Text = "RadioButton4"
        Me.rbn2_4.UseVisualStyleBackColor = True
        Me.rbn2_4.Visible = False
        '
        'rbn2_3
        '
        Me.rbn2_3.Location = New System.Drawing.Point(92, 28)
        Me.rbn2_3.Name = "rbn2_3"
        Me.rbn2_3.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_3.TabIndex = 3
        Me.rbn2_3.TabStop = True
        Me.rbn2_3.Tag = "0"
        Me.rbn2_3.Text = "RadioButton3"
        Me.rbn2_3.UseVisualStyleBackColor = True
        Me.rbn2_3.Visible = False
        '
        'rbn2_2
        '
        Me.rbn2_2.Location = New System.Drawing.Point(44, 28)
        Me.rbn2_2.Name = "rbn2_2"
        Me.rbn2_2.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_2.TabIndex = 2
        Me.rbn2_2.TabStop = True
        Me.rbn2_2.Tag = "0"
        Me.rbn2_2.Text = "RadioButton2"
        Me.rbn2_2.UseVisualStyleBackColor = True
        Me.rbn2_2.Visible = False
        '
        'rbn2_1
        '
        Me.rbn2_1.Location = New System.Drawing.Point(8, 28)
        Me.rbn2_1.Name = "rbn2_1"
        Me.rbn2_1.Size = New System.Drawing.Size(136, 28)
        Me.rbn2_1.TabIndex = 1
        Me.rbn2_1.TabStop = True
        Me.rbn2_1.Tag = "0"
        Me.rbn2_1.Text = "RadioButton1"
        Me.rbn2_1.UseVisualStyleBackColor = True
        Me.rbn2_1.Visible = False
        '
        'chk2_7
        '
        Me.chk2_7.AutoSize = True
        Me.chk2_7.Location = New System.Drawing.Point(244, 20)
        Me.chk2_7.Name = "chk2_7"
        Me.chk2_7.Size = New System.Drawing.Size(137, 25)
        Me.chk2_7.TabIndex = 7
        Me.chk2_7.Tag = "0"
        Me.chk2_7.Text = "CheckBox5"
        Me.chk2_7.UseVisualStyleBackColor = True
        Me.chk2_7.Visible = False
        '
        'chk2_6
        '
        Me.chk2_6.AutoSize = True
        Me.chk2_6.Location = New System.Drawing.Point(220, 20)
        Me.chk2_6.Name = "chk2_6"
        Me.chk2_6.Size = New System.Drawing.Size(137, 25)
        Me.chk2_6.TabIndex = 6
        Me.chk2_6.Tag = "0"
        Me.chk2_6.Text = "CheckBox5"
        Me.chk2_6.UseVisualStyleBackColor = True
        Me.chk2_6.Visible = False
        '
        'chk2_8
        '
        Me.chk2_8.AutoSize = True
        Me.chk2_8.Location = New System.Drawing.Point(268, 20)
        Me.chk2_8.Name = "chk2_8"
        Me.chk2_8.Size = New System.Drawing.Size(137, 25)
        Me.chk2_8.TabIndex = 8
        Me.chk2_8.Tag = "0"
        Me.chk2_8.Text = "CheckBox5"
        Me.chk2_8.UseVisualStyleBackColor = True
        Me.chk2_8.Visible = False
        '
        'rbn1_8
        '
        Me.rbn1_8.Location = New System.Drawing.Point(280, 20)
        Me.rbn1_8.Name = "rbn1_8"
        Me.rbn1_8.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_8.TabIndex = 8
        Me.rbn1_8.TabStop = True
        Me.rbn1_8.Tag = "0"
        Me.rbn1_8.Text = "RadioButton4"
        Me.rbn1_8.UseVisualStyleBackColor = True
        Me.rbn1_8.Visible = False
        '
        'rbn1_7
        '
        Me.rbn1_7.Location = New System.Drawing.Point(236, 20)
        Me.rbn1_7.Name = "rbn1_7"
        Me.rbn1_7.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_7.TabIndex = 7
        Me.rbn1_7.TabStop = True
        Me.rbn1_7.Tag = "0"
        Me.rbn1_7.Text = "RadioButton4"
        Me.rbn1_7.UseVisualStyleBackColor = True
        Me.rbn1_7.Visible = False
        '
        'lblメーカーNote
        '
        Me.lblメーカーNote.AutoEllipsis = True
        Me.lblメーカーNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblメーカーNote.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    End Sub

End Class
