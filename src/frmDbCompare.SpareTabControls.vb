' Declares 22 public control fields on the frmDbCompare form, ten TextBoxes and twelve Labels,
' each declared WithEvents so that any event handler with a Handles clause on the field is
' attached to whatever control is assigned to it.
Partial Public Class frmDbCompare
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' With WithEvents, assigning a different control to one of these fields moves its
    ''' Handles-based handlers from the old instance to the new one, and each field stays Nothing
    ''' until a control is assigned.
    ''' </summary>
    Public WithEvents TextBox47 As System.Windows.Forms.TextBox
    Public WithEvents Label54 As System.Windows.Forms.Label
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents Label57 As System.Windows.Forms.Label
    Public WithEvents TextBox48 As System.Windows.Forms.TextBox
    Public WithEvents TextBox49 As System.Windows.Forms.TextBox
    Public WithEvents TextBox50 As System.Windows.Forms.TextBox
    Public WithEvents TextBox51 As System.Windows.Forms.TextBox
    Public WithEvents TextBox52 As System.Windows.Forms.TextBox
    Public WithEvents TextBox53 As System.Windows.Forms.TextBox
    Public WithEvents TextBox54 As System.Windows.Forms.TextBox
    Public WithEvents TextBox55 As System.Windows.Forms.TextBox
    Public WithEvents TextBox56 As System.Windows.Forms.TextBox
    Public WithEvents Label58 As System.Windows.Forms.Label
    Public WithEvents Label59 As System.Windows.Forms.Label
    Public WithEvents Label60 As System.Windows.Forms.Label
    Public WithEvents Label61 As System.Windows.Forms.Label
    ''' <summary>
    ''' Being Public, these labels can be read or replaced by code outside the form.
    ''' </summary>
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
#End Region

End Class
