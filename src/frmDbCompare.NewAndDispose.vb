' Builds the form's controls through InitializeComponent when constructed and frees the components
' container when disposed, while the WithEvents fields hold each control so Handles-bound handlers
' receive its events.
Partial Public Class frmDbCompare
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MyBase.New runs first so the Form base exists before InitializeComponent creates and places
    ''' controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only when disposing is True, meaning an explicit Dispose
        ' call.
        If disposing Then
            ' components stays Nothing when no container-owned components exist, so this check
            ' avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whatever disposing is, so the Form always frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Reassigning a WithEvents field moves Handles-bound handlers from the old control to the new
    ''' one.
    ''' </summary>
    Public WithEvents chkType As System.Windows.Forms.CheckBox
    Public WithEvents cmdSavePara As System.Windows.Forms.Button
    Public WithEvents cmdTable As System.Windows.Forms.Button
    Public WithEvents cmdSet As System.Windows.Forms.Button
    Public WithEvents cmdCompare As System.Windows.Forms.Button
    Public WithEvents txtNotSameTable As System.Windows.Forms.TextBox
    Public WithEvents txtdb2Table As System.Windows.Forms.TextBox
    Public WithEvents txtdb1Table As System.Windows.Forms.TextBox
    Public WithEvents txtSameTable As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents cmdBuildSql As System.Windows.Forms.Button
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents Button3 As System.Windows.Forms.Button
    Public WithEvents Button4 As System.Windows.Forms.Button
    Public WithEvents Button5 As System.Windows.Forms.Button
    Public WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Public WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents TextBox2 As System.Windows.Forms.TextBox

End Class
