Partial Class frmDbCompare
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents cmdRefreshView As Windows.Forms.Button
    Friend WithEvents cmdTest As Windows.Forms.Button
    Friend WithEvents fraDb2 As Windows.Forms.GroupBox
    Friend WithEvents cmdRefreshView2 As Windows.Forms.Button
    Friend WithEvents cmdTest2 As Windows.Forms.Button
    Friend WithEvents cmdConnect2 As Windows.Forms.Button
    Friend WithEvents cboDb2 As Windows.Forms.ComboBox
    Public WithEvents txtPwd2 As Windows.Forms.TextBox
    Public WithEvents txtUser2 As Windows.Forms.TextBox
    Public WithEvents txtSrv2 As Windows.Forms.TextBox
    Public WithEvents Label5 As Windows.Forms.Label
    Public WithEvents Label16 As Windows.Forms.Label
    Public WithEvents Label70 As Windows.Forms.Label
    Public WithEvents Label71 As Windows.Forms.Label
    Friend WithEvents fraCompare As Windows.Forms.GroupBox
    Public WithEvents chkFunc As Windows.Forms.CheckBox
    Public WithEvents chkTrigger As Windows.Forms.CheckBox
    Public WithEvents chkProc As Windows.Forms.CheckBox
    Public WithEvents chkView As Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    Public WithEvents txtHelp As Windows.Forms.TextBox
    Public WithEvents txtNotSameView As Windows.Forms.TextBox
    Public WithEvents txtdb2View As Windows.Forms.TextBox
    Public WithEvents txtdb1View As Windows.Forms.TextBox
    Public WithEvents txtSameView As Windows.Forms.TextBox
    Public WithEvents Label6 As Windows.Forms.Label
    Public WithEvents Label7 As Windows.Forms.Label
    Public WithEvents Label12 As Windows.Forms.Label
    Public WithEvents Label13 As Windows.Forms.Label
    Public WithEvents txtNotSameProc As Windows.Forms.TextBox
    Public WithEvents txtdb2Proc As Windows.Forms.TextBox
    Public WithEvents txtdb1Proc As Windows.Forms.TextBox
    Public WithEvents txtSameProc As Windows.Forms.TextBox
    Public WithEvents Label14 As Windows.Forms.Label
    Public WithEvents Label15 As Windows.Forms.Label
    Public WithEvents Label17 As Windows.Forms.Label
    Public WithEvents Label18 As Windows.Forms.Label
    Public WithEvents txtNotSameFunc As Windows.Forms.TextBox
    Public WithEvents txtdb2Func As Windows.Forms.TextBox
    Public WithEvents txtdb1Func As Windows.Forms.TextBox
    Public WithEvents txtSameFunc As Windows.Forms.TextBox
    Public WithEvents Label19 As Windows.Forms.Label
    Public WithEvents Label66 As Windows.Forms.Label
    Public WithEvents Label67 As Windows.Forms.Label
    Public WithEvents Label68 As Windows.Forms.Label
    Public WithEvents txtNotSameTrigger As Windows.Forms.TextBox
#End Region
End Class
