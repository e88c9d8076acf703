Partial Class frmTemplate
    Inherits System.Windows.Forms.Form

    Public WithEvents txt品番to As NnsTextBox.NnsTextBox
    Public WithEvents lbl品番から As System.Windows.Forms.Label
    Public WithEvents lbl品番 As System.Windows.Forms.Label
    Public WithEvents txt品番From As NnsTextBox.NnsTextBox
    Public WithEvents lbl品番Note As System.Windows.Forms.Label
    Public WithEvents lblレジNmTo As System.Windows.Forms.Label
    Public WithEvents lblレジNmFrom As System.Windows.Forms.Label
    Public WithEvents cboレジTo As System.Windows.Forms.ComboBox
    Public WithEvents cboレジFrom As System.Windows.Forms.ComboBox
    Public WithEvents txtレジTo As NnsTextBox.NnsTextBox
    Public WithEvents lblレジから As System.Windows.Forms.Label
    Public WithEvents lblレジ As System.Windows.Forms.Label
    Public WithEvents txtレジFrom As NnsTextBox.NnsTextBox
    Public WithEvents lblレジNote As System.Windows.Forms.Label
    Public WithEvents txtレポートTo As NnsTextBox.NnsTextBox
    Public WithEvents lblレポートから As System.Windows.Forms.Label
    Public WithEvents lblレポート As System.Windows.Forms.Label
    Public WithEvents txtレポートFrom As NnsTextBox.NnsTextBox
    Public WithEvents lblレポートNote As System.Windows.Forms.Label
    Public WithEvents lblクラスNote As System.Windows.Forms.Label
    Public WithEvents txt委託To As NnsTextBox.NnsTextBox
    Public WithEvents lbl委託から As System.Windows.Forms.Label
    Public WithEvents lbl委託 As System.Windows.Forms.Label
    Public WithEvents txt委託From As NnsTextBox.NnsTextBox
    Public WithEvents lbl委託Note As System.Windows.Forms.Label
    Public WithEvents txtクラスTo As NnsTextBox.NnsTextBox
    Public WithEvents lblクラスNmTo As System.Windows.Forms.Label
    Public WithEvents lblクラスから As System.Windows.Forms.Label
    Public WithEvents lblクラスNmFrom As System.Windows.Forms.Label
    Public WithEvents txtクラスFrom As NnsTextBox.NnsTextBox
    Public WithEvents cboクラスTo As System.Windows.Forms.ComboBox
    Public WithEvents cboクラスFrom As System.Windows.Forms.ComboBox
    Public WithEvents txt担当者To As NnsTextBox.NnsTextBox
    Public WithEvents lbl担当者NmTo As System.Windows.Forms.Label
    Public WithEvents lbl担当者から As System.Windows.Forms.Label
    Public WithEvents lbl担当者NmFrom As System.Windows.Forms.Label
    Public WithEvents lbl担当者 As System.Windows.Forms.Label

End Class
