Partial Class frmTemplate
    Inherits System.Windows.Forms.Form


    Public WithEvents txt担当者From As NnsTextBox.NnsTextBox
    Public WithEvents chk1_8 As System.Windows.Forms.CheckBox
    Public WithEvents lbl担当者Note As System.Windows.Forms.Label
    Public WithEvents cbo担当者To As System.Windows.Forms.ComboBox
    Public WithEvents cbo担当者From As System.Windows.Forms.ComboBox
    Public WithEvents txt得意先To As NnsTextBox.NnsTextBox
    Public WithEvents lbl得意先NmTo As System.Windows.Forms.Label
    Public WithEvents lbl得意先から As System.Windows.Forms.Label
    Public WithEvents chk1_5 As System.Windows.Forms.CheckBox
    Public WithEvents lbl得意先NmFrom As System.Windows.Forms.Label
    Public WithEvents lbl得意先 As System.Windows.Forms.Label
    Public WithEvents txt得意先From As NnsTextBox.NnsTextBox
    Public WithEvents lbl得意先Note As System.Windows.Forms.Label
    Public WithEvents chk1_7 As System.Windows.Forms.CheckBox
    Public WithEvents chk1_6 As System.Windows.Forms.CheckBox
    Public WithEvents cbo得意先to As System.Windows.Forms.ComboBox
    Public WithEvents cbo得意先From As System.Windows.Forms.ComboBox
    Public WithEvents txt商品To As NnsTextBox.NnsTextBox
    Public WithEvents lbl商品NmTo As System.Windows.Forms.Label
    Public WithEvents lbl商品から As System.Windows.Forms.Label
    Public WithEvents lbl商品NmFrom As System.Windows.Forms.Label
    Public WithEvents lbl商品 As System.Windows.Forms.Label
    Public WithEvents txt商品From As NnsTextBox.NnsTextBox
    Public WithEvents lbl商品Note As System.Windows.Forms.Label
    Public WithEvents cbo商品To As System.Windows.Forms.ComboBox
    Public WithEvents cbo日付To As System.Windows.Forms.ComboBox
    Public WithEvents cbo部門To As System.Windows.Forms.ComboBox
    Public WithEvents cbo分類To As System.Windows.Forms.ComboBox
    Public WithEvents cbo大分類To As System.Windows.Forms.ComboBox
    Public WithEvents cbo店舗To As System.Windows.Forms.ComboBox
    Public WithEvents chk1_4 As System.Windows.Forms.CheckBox
    Public WithEvents lbl分類Note As System.Windows.Forms.Label
    Public WithEvents lbl大分類Note As System.Windows.Forms.Label
    Public WithEvents lbl部門NmTo As System.Windows.Forms.Label
    Public WithEvents lbl分類NmTo As System.Windows.Forms.Label
    Public WithEvents lbl大分類NmTo As System.Windows.Forms.Label
    Public WithEvents lbl店舗NmTo As System.Windows.Forms.Label
    Public WithEvents lbl部門NmFrom As System.Windows.Forms.Label
    Public WithEvents lbl分類NmFrom As System.Windows.Forms.Label
    Public WithEvents lbl大分類NmFrom As System.Windows.Forms.Label
    Public WithEvents lbl店舗NmFrom As System.Windows.Forms.Label
    Public WithEvents lbl日付NmFrom As System.Windows.Forms.Label
    Public WithEvents lbl部門から As System.Windows.Forms.Label
    Public WithEvents lbl分類から As System.Windows.Forms.Label
    Public WithEvents lbl大分類から As System.Windows.Forms.Label
    Public WithEvents lbl店舗から As System.Windows.Forms.Label
End Class
