Partial Class frmTemplate
    Inherits System.Windows.Forms.Form

    Public WithEvents txt部門To As NnsTextBox.NnsTextBox
    Public WithEvents txt分類To As NnsTextBox.NnsTextBox
    Public WithEvents txt大分類To As NnsTextBox.NnsTextBox
    Public WithEvents txt店舗To As NnsTextBox.NnsTextBox
    Public WithEvents lbl日付 As System.Windows.Forms.Label
    Public WithEvents txt日付From As NnsTextBox.NnsTextBox
    Public WithEvents lbl部門 As System.Windows.Forms.Label
    Public WithEvents txt部門From As NnsTextBox.NnsTextBox
    Public WithEvents lbl分類 As System.Windows.Forms.Label
    Public WithEvents txt分類From As NnsTextBox.NnsTextBox
    Public WithEvents lbl大分類 As System.Windows.Forms.Label
    Public WithEvents txt大分類From As NnsTextBox.NnsTextBox
    Public WithEvents lbl店舗 As System.Windows.Forms.Label
    Public WithEvents txt店舗From As NnsTextBox.NnsTextBox
    Public WithEvents cbo部門From As System.Windows.Forms.ComboBox
    Public WithEvents cbo分類From As System.Windows.Forms.ComboBox
    Public WithEvents cbo大分類From As System.Windows.Forms.ComboBox
    Public WithEvents cbo店舗From As System.Windows.Forms.ComboBox
    Public WithEvents cbo日付From As System.Windows.Forms.ComboBox
    Public WithEvents lblメーカーNmTo As System.Windows.Forms.Label
    Public WithEvents lblメーカーNmFrom As System.Windows.Forms.Label
    Public WithEvents lblメーカーから As System.Windows.Forms.Label
    Public WithEvents txtメーカーTo As NnsTextBox.NnsTextBox
    Public WithEvents lblメーカー As System.Windows.Forms.Label
    Public WithEvents txtメーカーFrom As NnsTextBox.NnsTextBox
    Public WithEvents cboメーカーFrom As System.Windows.Forms.ComboBox
    Public WithEvents lbl仕入先Note As System.Windows.Forms.Label
    Public WithEvents lbl仕入先NmTo As System.Windows.Forms.Label
    Public WithEvents lbl仕入先NmFrom As System.Windows.Forms.Label
    Public WithEvents lbl仕入先から As System.Windows.Forms.Label
    Public WithEvents txt仕入先To As NnsTextBox.NnsTextBox
    Public WithEvents lbl仕入先 As System.Windows.Forms.Label
End Class
