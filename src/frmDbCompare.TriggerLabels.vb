Option Strict Off
Option Explicit On

Partial Public Class frmDbCompare
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these labels, and reassigning a field moves those
    ''' handlers to the new control.
    ''' </summary>
    Public WithEvents Label62 As System.Windows.Forms.Label
    Public WithEvents Label63 As System.Windows.Forms.Label
    Public WithEvents Label64 As System.Windows.Forms.Label
    Public WithEvents Label65 As System.Windows.Forms.Label
    ''' <summary>
    ''' Public, so code outside the form can read or set its Checked state directly.
    ''' </summary>
    Public WithEvents chkTable As System.Windows.Forms.CheckBox
End Class
