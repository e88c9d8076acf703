Partial Class frmTemplate
    Inherits System.Windows.Forms.Form

    Public WithEvents cbo年月日To As System.Windows.Forms.ComboBox
    Public WithEvents lbl年月日NmFrom As System.Windows.Forms.Label
    Public WithEvents lbl年月日 As System.Windows.Forms.Label
    Public WithEvents txt年月日To As NnsTextBox.NnsTextBox
    Public WithEvents cbo年月日From As System.Windows.Forms.ComboBox
    Public WithEvents lbl年月日から As System.Windows.Forms.Label
    Public WithEvents txt年月日From As NnsTextBox.NnsTextBox
    Public WithEvents lbl年月日note As System.Windows.Forms.Label
    Public WithEvents lbl年月日NmTo As System.Windows.Forms.Label
    Public WithEvents lbl季節NmTo As System.Windows.Forms.Label
    Public WithEvents lbl季節NmFrom As System.Windows.Forms.Label
    Public WithEvents cbo季節To As System.Windows.Forms.ComboBox
    Public WithEvents cbo季節From As System.Windows.Forms.ComboBox
    Public WithEvents txt季節To As NnsTextBox.NnsTextBox
    Public WithEvents lbl季節から As System.Windows.Forms.Label
    Public WithEvents lbl季節 As System.Windows.Forms.Label
    Public WithEvents txt季節From As NnsTextBox.NnsTextBox
    Public WithEvents lbl季節note As System.Windows.Forms.Label
    Public WithEvents lblサイズNmFrom As System.Windows.Forms.Label
    Public WithEvents lblサイズNmTo As System.Windows.Forms.Label
    Public WithEvents cboサイズTo As System.Windows.Forms.ComboBox
    Public WithEvents cboサイズFrom As System.Windows.Forms.ComboBox
    Public WithEvents txtサイズTo As NnsTextBox.NnsTextBox
    Public WithEvents lblサイズから As System.Windows.Forms.Label
    Public WithEvents lblサイズ As System.Windows.Forms.Label
    Public WithEvents txtサイズFrom As NnsTextBox.NnsTextBox
    Public WithEvents lblサイズNote As System.Windows.Forms.Label
    Public WithEvents lblカラーNmTo As System.Windows.Forms.Label
    Public WithEvents lblカラーNmFrom As System.Windows.Forms.Label
    Public WithEvents cboカラーTo As System.Windows.Forms.ComboBox
    Public WithEvents cboカラーFrom As System.Windows.Forms.ComboBox
    Public WithEvents txtカラーTo As NnsTextBox.NnsTextBox
    Public WithEvents lblカラーから As System.Windows.Forms.Label
    Public WithEvents lblカラー As System.Windows.Forms.Label
    Public WithEvents txtカラーFrom As NnsTextBox.NnsTextBox
    Public WithEvents lblカラーNote As System.Windows.Forms.Label
    Public WithEvents lbl品番NmTo As System.Windows.Forms.Label
    Public WithEvents lbl品番NmFrom As System.Windows.Forms.Label
    Public WithEvents cbo品番To As System.Windows.Forms.ComboBox
    Public WithEvents cbo品番From As System.Windows.Forms.ComboBox
End Class
