Partial Class frmTemplate
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeOptionsAndPanels()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTemplate))
        Me.lblメーカーNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblメーカーNote.Location = New System.Drawing.Point(120, 384)
        Me.lblメーカーNote.Name = "lblメーカーNote"
        Me.lblメーカーNote.Size = New System.Drawing.Size(436, 20)
        Me.lblメーカーNote.TabIndex = 580
        Me.lblメーカーNote.Text = "　lblメーカーNote"
        Me.lblメーカーNote.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblメーカーNote.Visible = False
        '
        'lbl年月日２Note
        '
        Me.lbl年月日２Note.AutoEllipsis = True
        Me.lbl年月日２Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl年月日２Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月日２Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月日２Note.Location = New System.Drawing.Point(124, 632)
        Me.lbl年月日２Note.Name = "lbl年月日２Note"
        Me.lbl年月日２Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl年月日２Note.TabIndex = 691
        Me.lbl年月日２Note.Text = "lbl年月日２Note"
        Me.lbl年月日２Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月日２Note.Visible = False
        '
        'gbox_chk_1
        '
        Me.gbox_chk_1.Controls.Add(Me.chk1_8)
        Me.gbox_chk_1.Controls.Add(Me.chk1_7)
        Me.gbox_chk_1.Controls.Add(Me.chk1_6)
        Me.gbox_chk_1.Controls.Add(Me.chk1_5)
        Me.gbox_chk_1.Controls.Add(Me.chk1_4)
        Me.gbox_chk_1.Controls.Add(Me.chk1_3)
        Me.gbox_chk_1.Controls.Add(Me.chk1_2)
        Me.gbox_chk_1.Controls.Add(Me.chk1_1)
        Me.gbox_chk_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_chk_1.Location = New System.Drawing.Point(468, 0)
        Me.gbox_chk_1.Name = "gbox_chk_1"
        Me.gbox_chk_1.Size = New System.Drawing.Size(344, 62)
        Me.gbox_chk_1.TabIndex = 533
        Me.gbox_chk_1.TabStop = False
        Me.gbox_chk_1.Tag = "0"
        Me.gbox_chk_1.Text = "GroupBox_CHK1"
        Me.gbox_chk_1.Visible = False
        '
        'chk1_2
        '
        Me.chk1_2.AutoSize = True
        Me.chk1_2.Location = New System.Drawing.Point(44, 20)
        Me.chk1_2.Name = "chk1_2"
        Me.chk1_2.Size = New System.Drawing.Size(137, 25)
        Me.chk1_2.TabIndex = 2
        Me.chk1_2.Tag = "0"
        Me.chk1_2.Text = "CheckBox2"
        Me.chk1_2.UseVisualStyleBackColor = True
        Me.chk1_2.Visible = False
        '
        'chk1_1
        '
        Me.chk1_1.AutoSize = True
        Me.chk1_1.Location = New System.Drawing.Point(12, 20)
        Me.chk1_1.Name = "chk1_1"
        Me.chk1_1.Size = New System.Drawing.Size(137, 25)
        Me.chk1_1.TabIndex = 1
        Me.chk1_1.Tag = "0"
        Me.chk1_1.Text = "CheckBox1"
        Me.chk1_1.UseVisualStyleBackColor = True
        Me.chk1_1.Visible = False
        '
        'chk2_1
        '
        Me.chk2_1.AutoSize = True
        Me.chk2_1.Location = New System.Drawing.Point(20, 20)
        Me.chk2_1.Name = "chk2_1"
        Me.chk2_1.Size = New System.Drawing.Size(137, 25)
        Me.chk2_1.TabIndex = 1
        Me.chk2_1.Tag = "0"
        Me.chk2_1.Text = "CheckBox1"
        Me.chk2_1.UseVisualStyleBackColor = True
        Me.chk2_1.Visible = False
        '
        'gbox_rbn_3
        '
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_8)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_7)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_6)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_5)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_4)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_3)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_2)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_1)
        Me.gbox_rbn_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_rbn_3.Location = New System.Drawing.Point(560, 684)
        Me.gbox_rbn_3.Name = "gbox_rbn_3"
        Me.gbox_rbn_3.Size = New System.Drawing.Size(316, 62)
        Me.gbox_rbn_3.TabIndex = 537
        Me.gbox_rbn_3.TabStop = False
        Me.gbox_rbn_3.Tag = "0"
        Me.gbox_rbn_3.Text = "GroupBox_rbn3"
        Me.gbox_rbn_3.Visible = False
        '
        'gbox_rbn_1
        '
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_8)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_7)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_6)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_5)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_4)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_3)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_2)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_1)
        Me.gbox_rbn_1.Controls.Add(Me.gbox_rbn_2)
        Me.gbox_rbn_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_rbn_1.Location = New System.Drawing.Point(172, 684)
        Me.gbox_rbn_1.Name = "gbox_rbn_1"
        Me.gbox_rbn_1.Size = New System.Drawing.Size(384, 62)
        Me.gbox_rbn_1.TabIndex = 535
        Me.gbox_rbn_1.TabStop = False
        Me.gbox_rbn_1.Tag = "0"
        Me.gbox_rbn_1.Text = "GroupBox_rbn1"
        Me.gbox_rbn_1.Visible = False
        '
        'rbn1_6
        '
        Me.rbn1_6.Location = New System.Drawing.Point(216, 20)
        Me.rbn1_6.Name = "rbn1_6"
        Me.rbn1_6.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_6.TabIndex = 6
        Me.rbn1_6.TabStop = True
        Me.rbn1_6.Tag = "0"
        Me.rbn1_6.Text = "RadioButton4"
        Me.rbn1_6.UseVisualStyleBackColor = True
        Me.rbn1_6.Visible = False
        '
        'rbn1_5
        '
        Me.rbn1_5.Location = New System.Drawing.Point(180, 20)
        Me.rbn1_5.Name = "rbn1_5"
        Me.rbn1_5.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_5.TabIndex = 5
        Me.rbn1_5.TabStop = True
        Me.rbn1_5.Tag = "0"
        Me.rbn1_5.Text = "RadioButton4"
        Me.rbn1_5.UseVisualStyleBackColor = True
        Me.rbn1_5.Visible = False
        '
        'rbn1_4
        '
        Me.rbn1_4.Location = New System.Drawing.Point(144, 24)
        Me.rbn1_4.Name = "rbn1_4"
        Me.rbn1_4.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_4.TabIndex = 4
        Me.rbn1_4.TabStop = True
        Me.rbn1_4.Tag = "0"
        Me.rbn1_4.Text = "RadioButton4"
        Me.rbn1_4.UseVisualStyleBackColor = True
        Me.rbn1_4.Visible = False
        '
        'rbn1_3
        '
        Me.rbn1_3.Location = New System.Drawing.Point(92, 24)
        Me.rbn1_3.Name = "rbn1_3"
        Me.rbn1_3.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_3.TabIndex = 3
        Me.rbn1_3.TabStop = True
        Me.rbn1_3.Tag = "0"
        Me.rbn1_3.Text = "RadioButton3"
        Me.rbn1_3.UseVisualStyleBackColor = True
        Me.rbn1_3.Visible = False
        '
        'rbn1_2
        '
        Me.rbn1_2.Location = New System.Drawing.Point(52, 24)
        Me.rbn1_2.Name = "rbn1_2"
        Me.rbn1_2.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_2.TabIndex = 2
        Me.rbn1_2.TabStop = True
        Me.rbn1_2.Tag = "0"
        Me.rbn1_2.Text = "RadioButton2"
        Me.rbn1_2.UseVisualStyleBackColor = True
        Me.rbn1_2.Visible = False
        '
        'rbn1_1
        '
        Me.rbn1_1.Location = New System.Drawing.Point(12, 24)
        Me.rbn1_1.Name = "rbn1_1"
        Me.rbn1_1.Size = New System.Drawing.Size(135, 28)
        Me.rbn1_1.TabIndex = 1
        Me.rbn1_1.TabStop = True
        Me.rbn1_1.Tag = "0"
        Me.rbn1_1.Text = "RadioButton1"
        Me.rbn1_1.UseVisualStyleBackColor = True
        Me.rbn1_1.Visible = False
        '
        'chk2_5
        '
        Me.chk2_5.AutoSize = True
        Me.chk2_5.Location = New System.Drawing.Point(192, 20)
        Me.chk2_5.Name = "chk2_5"
        Me.chk2_5.Size = New System.Drawing.Size(137, 25)
        Me.chk2_5.TabIndex = 5
        Me.chk2_5.Tag = "0"
        Me.chk2_5.Text = "CheckBox5"
        Me.chk2_5.UseVisualStyleBackColor = True
        Me.chk2_5.Visible = False
        '
        'chk2_4
        '
        Me.chk2_4.AutoSize = True
        Me.chk2_4.Location = New System.Drawing.Point(156, 20)
        Me.chk2_4.Name = "chk2_4"
        Me.chk2_4.Size = New System.Drawing.Size(137, 25)
        Me.chk2_4.TabIndex = 4
        Me.chk2_4.Tag = "0"
        Me.chk2_4.Text = "CheckBox4"
        Me.chk2_4.UseVisualStyleBackColor = True
        Me.chk2_4.Visible = False
        '
        'chk2_3
        '
        Me.chk2_3.AutoSize = True
        Me.chk2_3.Location = New System.Drawing.Point(96, 20)
        Me.chk2_3.Name = "chk2_3"
        Me.chk2_3.Size = New System.Drawing.Size(137, 25)
        Me.chk2_3.TabIndex = 3
        Me.chk2_3.Tag = "0"
        Me.chk2_3.Text = "CheckBox3"
        Me.chk2_3.UseVisualStyleBackColor = True
        Me.chk2_3.Visible = False
        '
        'chk2_2
        '
        Me.chk2_2.AutoSize = True
        Me.chk2_2.Location = New System.Drawing.Point(44, 20)
        Me.chk2_2.Name = "chk2_2"
        Me.chk2_2.Size = New System.Drawing.Size(137, 25)
        Me.chk2_2.TabIndex = 2
        Me.chk2_2.Tag = "0"
        Me.chk2_2.Text = "CheckBox2"
        Me.chk2_2.UseVisualStyleBackColor = True
        Me.chk2_2.Visible = False
        '
        'gbox_chk_2
        '
        Me.gbox_chk_2.Controls.Add(Me.chk2_8)
        Me.gbox_chk_2.Controls.Add(Me.chk2_7)
        Me.gbox_chk_2.Controls.Add(Me.chk2_6)
        Me.gbox_chk_2.Controls.Add(Me.chk2_5)
        Me.gbox_chk_2.Controls.Add(Me.chk2_4)
        Me.gbox_chk_2.Controls.Add(Me.chk2_3)
        Me.gbox_chk_2.Controls.Add(Me.chk2_2)
        Me.gbox_chk_2.Controls.Add(Me.chk2_1)
        Me.gbox_chk_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_chk_2.Location = New System.Drawing.Point(816, 4)
        Me.gbox_chk_2.Name = "gbox_chk_2"
        Me.gbox_chk_2.Size = New System.Drawing.Size(380, 62)
        Me.gbox_chk_2.TabIndex = 534
        Me.gbox_chk_2.TabStop = False
        Me.gbox_chk_2.Tag = "0"
        Me.gbox_chk_2.Text = "GroupBox_CHK2"
        Me.gbox_chk_2.Visible = False
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, -4)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(464, 64)
        Me.CntHP.TabIndex = 727
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 648)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(100, 100)
        Me.CntFP.TabIndex = 728
        '
        'AxSTARFAX1
        '
        Me.AxSTARFAX1.Enabled = True
        Me.AxSTARFAX1.Location = New System.Drawing.Point(612, 632)
        Me.AxSTARFAX1.Name = "AxSTARFAX1"
        Me.AxSTARFAX1.OcxState = CType(resources.GetObject("AxSTARFAX1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSTARFAX1.Size = New System.Drawing.Size(32, 32)
        Me.AxSTARFAX1.TabIndex = 729
        '
        'AxSfwDoc1
        '
        Me.AxSfwDoc1.Enabled = True
        Me.AxSfwDoc1.Location = New System.Drawing.Point(660, 632)
        Me.AxSfwDoc1.Name = "AxSfwDoc1"
        Me.AxSfwDoc1.OcxState = CType(resources.GetObject("AxSfwDoc1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSfwDoc1.Size = New System.Drawing.Size(32, 32)
        Me.AxSfwDoc1.TabIndex = 730
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SIIRE_NM, Me.TENPO_NM, Me.S_DATE, Me.DENP, Me.TANTO, Me.RESULT})
        Me.ListView1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(76, 368)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(836, 244)
        Me.ListView1.TabIndex = 731
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'SIIRE_NM
        '
        Me.SIIRE_NM.Text = "仕入先"
        Me.SIIRE_NM.Width = 200
        '
        'TENPO_NM
        '
        Me.TENPO_NM.Text = "            店舗名"
        Me.TENPO_NM.Width = 180
        '
        'S_DATE
        '
        Me.S_DATE.Text = "伝票日付"
        Me.S_DATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.S_DATE.Width = 120
        '
        'DENP
        '
        Me.DENP.Text = "伝票番号　　"
        Me.DENP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DENP.Width = 100
        '
        'TANTO
        '
        Me.TANTO.Text = "担当者No "
        Me.TANTO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TANTO.Width = 100
        '
        'RESULT
        '
        Me.RESULT.Text = "ＦＡＸ指示結果"
        Me.RESULT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RESULT.Width = 110
        '
        'frmTemplate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.AxSfwDoc1)
        Me.Controls.Add(Me.AxSTARFAX1)
        Me.Controls.Add(Me.lbl年月日４NmTo)
        Me.Controls.Add(Me.txt店舗Free)
        Me.Controls.Add(Me.txtメーカーFree)
        Me.Controls.Add(Me.txt仕入先Free)
        Me.Controls.Add(Me.txt季節Free)
        Me.Controls.Add(Me.gbox_rbn_3)
        Me.Controls.Add(Me.gbox_rbn_1)
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.CntHP)
        Me.Controls.Add(Me.lbl年月日２NmFrom)
        Me.Controls.Add(Me.lblクラスNmTo)
        Me.Controls.Add(Me.lbl担当者NmTo)
        Me.Controls.Add(Me.lbl得意先NmTo)
        Me.Controls.Add(Me.lbl商品NmTo)
        Me.Controls.Add(Me.lbl商品NmFrom)
        Me.Controls.Add(Me.lbl年月NmTo)
        Me.Controls.Add(Me.lbl年月日NmFrom)
        Me.Controls.Add(Me.lbl年月日２NmTo)
        Me.Controls.Add(Me.lbl年月日４NmFrom)
        Me.Controls.Add(Me.lbl年月日３NmTo)
        Me.Controls.Add(Me.lbl年月日３NmFrom)
        Me.Controls.Add(Me.lbl年月日NmTo)
        Me.Controls.Add(Me.lblメーカーNmTo)
        Me.Controls.Add(Me.lblメーカーNmFrom)
        Me.Controls.Add(Me.lbl仕入先NmTo)
        Me.Controls.Add(Me.lbl仕入先NmFrom)
        Me.Controls.Add(Me.lbl部門NmTo)
        Me.Controls.Add(Me.lbl部門NmFrom)
        Me.Controls.Add(Me.lbl分類NmTo)
        Me.Controls.Add(Me.lbl分類NmFrom)
        Me.Controls.Add(Me.lbl大分類NmTo)
        Me.Controls.Add(Me.lbl大分類NmFrom)
        Me.Controls.Add(Me.lbl日付NmTo)
        Me.Controls.Add(Me.lbl店舗NmTo)
        Me.Controls.Add(Me.Cbo商品From)
        Me.Controls.Add(Me.lbl年月日５から)
        Me.Controls.Add(Me.lbl年月日５)
        Me.Controls.Add(Me.lbl年月日５NmFrom)
        Me.Controls.Add(Me.lbl年月日５NmTo)
        Me.Controls.Add(Me.cbo年月日５To)
        Me.Controls.Add(Me.cbo年月日５From)
        Me.Controls.Add(Me.txt年月日５From)
        Me.Controls.Add(Me.txt年月日５To)
        Me.Controls.Add(Me.lblクラス)
        Me.Controls.Add(Me.lbl年月日５Note)
        Me.Controls.Add(Me.txt年月日４To)
        Me.Controls.Add(Me.cbo年月日４From)
        Me.Controls.Add(Me.txt年月日４From)
        Me.Controls.Add(Me.cbo年月日４To)
        Me.Controls.Add(Me.lbl年月日４)
        Me.Controls.Add(Me.lbl年月日４から)
        Me.Controls.Add(Me.lbl年月日４Note)
        Me.Controls.Add(Me.txt年月日２To)
        Me.Controls.Add(Me.txt年月日２From)
        Me.Controls.Add(Me.txt年月日３To)
        Me.Controls.Add(Me.cbo年月日３From)
        Me.Controls.Add(Me.txt年月日３From)
        Me.Controls.Add(Me.cbo年月日３To)
        Me.Controls.Add(Me.lbl年月日３)
        Me.Controls.Add(Me.lbl年月日３から)
        Me.Controls.Add(Me.lbl年月日３Note)
        Me.Controls.Add(Me.cbo年月日２From)
        Me.Controls.Add(Me.cbo年月日２To)
        Me.Controls.Add(Me.lbl年月日２)
        Me.Controls.Add(Me.lbl年月日２から)
        Me.Controls.Add(Me.cbo年月日To)
        Me.Controls.Add(Me.lbl年月日)
        Me.Controls.Add(Me.txt年月日To)
        Me.Controls.Add(Me.cbo年月日From)
        Me.Controls.Add(Me.lbl年月日から)
        Me.Controls.Add(Me.txt年月日From)
        Me.Controls.Add(Me.lbl年月日note)
        Me.Controls.Add(Me.lbl季節NmTo)
        Me.Controls.Add(Me.lbl季節NmFrom)
        Me.Controls.Add(Me.cbo季節To)
        Me.Controls.Add(Me.cbo季節From)
        Me.Controls.Add(Me.txt季節To)
        Me.Controls.Add(Me.lbl季節から)
        Me.Controls.Add(Me.lbl季節)
        Me.Controls.Add(Me.txt季節From)
        Me.Controls.Add(Me.lbl季節note)
        Me.Controls.Add(Me.lblサイズNmFrom)
        Me.Controls.Add(Me.lblサイズNmTo)
        Me.Controls.Add(Me.cboサイズTo)
        Me.Controls.Add(Me.cboサイズFrom)
        Me.Controls.Add(Me.txtサイズTo)
        Me.Controls.Add(Me.lblサイズから)
        Me.Controls.Add(Me.lblサイズ)
        Me.Controls.Add(Me.txtサイズFrom)
        Me.Controls.Add(Me.lblサイズNote)
        Me.Controls.Add(Me.lblカラーNmTo)
        Me.Controls.Add(Me.lblカラーNmFrom)
        Me.Controls.Add(Me.cboカラーTo)
        Me.Controls.Add(Me.cboカラーFrom)
        Me.Controls.Add(Me.txtカラーTo)
        Me.Controls.Add(Me.lblカラーから)
        Me.Controls.Add(Me.lblカラー)
        Me.Controls.Add(Me.txtカラーFrom)
        Me.Controls.Add(Me.lbl品番NmTo)
        Me.Controls.Add(Me.lbl品番NmFrom)
        Me.Controls.Add(Me.cbo品番To)
        Me.Controls.Add(Me.cbo品番From)
        Me.Controls.Add(Me.txt品番to)
        Me.Controls.Add(Me.lbl品番から)
        Me.Controls.Add(Me.lbl品番)
        Me.Controls.Add(Me.txt品番From)
        Me.Controls.Add(Me.lbl品番Note)
        Me.Controls.Add(Me.lblレジNmTo)
        Me.Controls.Add(Me.lblレジNmFrom)
        Me.Controls.Add(Me.cboレジTo)
        Me.Controls.Add(Me.cboレジFrom)
        Me.Controls.Add(Me.txtレジTo)
        Me.Controls.Add(Me.lblレジから)
        Me.Controls.Add(Me.lblレジ)
        Me.Controls.Add(Me.txtレジFrom)
        Me.Controls.Add(Me.lblレジNote)
        Me.Controls.Add(Me.txtレポートTo)
        Me.Controls.Add(Me.lblレポートから)
        Me.Controls.Add(Me.lblレポート)
        Me.Controls.Add(Me.txtレポートFrom)
        Me.Controls.Add(Me.lblレポートNote)
        Me.Controls.Add(Me.lblクラスNote)
        Me.Controls.Add(Me.txt委託To)
        Me.Controls.Add(Me.lbl委託から)
        Me.Controls.Add(Me.lbl委託)
        Me.Controls.Add(Me.txt委託From)
        Me.Controls.Add(Me.lbl委託Note)
        Me.Controls.Add(Me.txtクラスTo)
        Me.Controls.Add(Me.lblクラスから)
        Me.Controls.Add(Me.lblクラスNmFrom)
        Me.Controls.Add(Me.txtクラスFrom)
        Me.Controls.Add(Me.cboクラスTo)
        Me.Controls.Add(Me.cboクラスFrom)
        Me.Controls.Add(Me.txt担当者To)
        Me.Controls.Add(Me.lbl担当者から)
        Me.Controls.Add(Me.lbl担当者NmFrom)
        Me.Controls.Add(Me.lbl担当者)
        Me.Controls.Add(Me.txt担当者From)
        Me.Controls.Add(Me.lbl担当者Note)
        Me.Controls.Add(Me.cbo担当者To)
        Me.Controls.Add(Me.cbo担当者From)
        Me.Controls.Add(Me.txt得意先To)
        Me.Controls.Add(Me.lbl得意先から)
        Me.Controls.Add(Me.lbl得意先NmFrom)
        Me.Controls.Add(Me.lbl得意先)
        Me.Controls.Add(Me.txt得意先From)
        Me.Controls.Add(Me.lbl得意先Note)
        Me.Controls.Add(Me.cbo得意先to)
        Me.Controls.Add(Me.cbo得意先From)
        Me.Controls.Add(Me.txt商品To)
        Me.Controls.Add(Me.lbl商品から)
        Me.Controls.Add(Me.lbl商品)
        Me.Controls.Add(Me.txt商品From)
        Me.Controls.Add(Me.lbl商品Note)
        Me.Controls.Add(Me.cbo商品To)
        Me.Controls.Add(Me.cbo日付To)
        Me.Controls.Add(Me.cbo部門To)
        Me.Controls.Add(Me.cbo分類To)
        Me.Controls.Add(Me.cbo大分類To)
        Me.Controls.Add(Me.cbo店舗To)
        Me.Controls.Add(Me.lbl分類Note)
        Me.Controls.Add(Me.lbl大分類Note)
        Me.Controls.Add(Me.lbl店舗NmFrom)
        Me.Controls.Add(Me.lbl日付NmFrom)
        Me.Controls.Add(Me.lbl部門から)
        Me.Controls.Add(Me.lbl分類から)
        Me.Controls.Add(Me.lbl大分類から)
        Me.Controls.Add(Me.lbl店舗から)
        Me.Controls.Add(Me.txt部門To)
        Me.Controls.Add(Me.txt分類To)
        Me.Controls.Add(Me.txt大分類To)
        Me.Controls.Add(Me.txt店舗To)
        Me.Controls.Add(Me.lbl日付)
        Me.Controls.Add(Me.txt日付From)
        Me.Controls.Add(Me.lbl部門)
        Me.Controls.Add(Me.txt部門From)
        Me.Controls.Add(Me.lbl分類)
        Me.Controls.Add(Me.txt分類From)
        Me.Controls.Add(Me.lbl大分類)
        Me.Controls.Add(Me.txt大分類From)
        Me.Controls.Add(Me.lbl店舗)
        Me.Controls.Add(Me.txt店舗From)
        Me.Controls.Add(Me.cbo部門From)
        Me.Controls.Add(Me.cbo分類From)
        Me.Controls.Add(Me.cbo大分類From)
        Me.Controls.Add(Me.cbo店舗From)
        Me.Controls.Add(Me.cbo日付From)
        Me.Controls.Add(Me.lblメーカーから)
        Me.Controls.Add(Me.txtメーカーTo)
        Me.Controls.Add(Me.lblメーカー)
        Me.Controls.Add(Me.txtメーカーFrom)
        Me.Controls.Add(Me.cboメーカーFrom)
        Me.Controls.Add(Me.lbl仕入先Note)
        Me.Controls.Add(Me.lbl仕入先から)
        Me.Controls.Add(Me.txt仕入先To)
        Me.Controls.Add(Me.lbl仕入先)
        Me.Controls.Add(Me.txt仕入先From)
        Me.Controls.Add(Me.cbo仕入先from)
        Me.Controls.Add(Me.cboメーカーTo)
        Me.Controls.Add(Me.cbo仕入先To)
        Me.Controls.Add(Me.lbl日付から)
        Me.Controls.Add(Me.txt日付To)
        Me.Controls.Add(Me.lbl日付Note)
        Me.Controls.Add(Me.txt年月To)
        Me.Controls.Add(Me.lbl年月から)
        Me.Controls.Add(Me.lbl年月NmFrom)
        Me.Controls.Add(Me.lbl年月)
        Me.Controls.Add(Me.txt年月From)
        Me.Controls.Add(Me.lbl年月Note)
        Me.Controls.Add(Me.cbo年月To)
        Me.Controls.Add(Me.cbo年月From)
        Me.Controls.Add(Me.lbl部門Note)
        Me.Controls.Add(Me.txt部門Free)
        Me.Controls.Add(Me.lblメーカーNote)
        Me.Controls.Add(Me.lbl年月日２Note)
        Me.Controls.Add(Me.gbox_chk_1)
        Me.Controls.Add(Me.gbox_chk_2)
        Me.Controls.Add(Me.lbl店舗Note)
        Me.KeyPreview = True
        Me.Name = "frmTemplate"
        Me.Text = "Form1"
        Me.gbox_rbn_2.ResumeLayout(False)
        Me.gbox_chk_1.ResumeLayout(False)
        Me.gbox_chk_1.PerformLayout()
        Me.gbox_rbn_3.ResumeLayout(False)
        Me.gbox_rbn_1.ResumeLayout(False)
        Me.gbox_chk_2.ResumeLayout(False)
        Me.gbox_chk_2.PerformLayout()
        CType(Me.AxSTARFAX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxSfwDoc1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
