Imports System.Reflection

''' <summary>Drives the program's windows as a user does, from the test's own thread.</summary>
Friend Module Ui

    ''' <summary>Clicks a control through its Click event, so its Handles clauses run.</summary>
    Public Sub Click(ByVal ao_Control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ao_Control, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>What the program's start sets before any window opens.</summary>
    Public Sub Start()
        DbTool.go_Forms = New Collection
        DbTool.gs_HttpUrl = DbTool.My.MySettings.Default.HttpUrl
    End Sub

End Module

''' <summary>
''' Answers the modal dialogs that open while it lives: each is recorded as "caption: text", then a
''' message box is answered by the button named Answer (else its first), and any other dialog is
''' handed to OnDialog, or closed when there is none. One still open 2 seconds later is closed.
''' Gives up and closes all after 60 seconds.
''' </summary>
Friend NotInheritable Class Dialogs
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Public Answer As String
    Public OnDialog As Action(Of Form)

    Private ReadOnly mo_Timer As New Timer With {.Interval = 50}
    Private ReadOnly mo_Seen As New Dictionary(Of Form, DateTime)
    Private ReadOnly mo_Started As DateTime = Now

    Public Sub New(Optional ByVal as_Answer As String = "OK", Optional ByVal ao_OnDialog As Action(Of Form) = Nothing)
        Answer = as_Answer
        OnDialog = ao_OnDialog
        AddHandler mo_Timer.Tick, AddressOf Tick
        mo_Timer.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim lb_TimedOut As Boolean = (Now - mo_Started).TotalSeconds > 60
        For Each lo_Form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not lo_Form.Modal OrElse Not lo_Form.Visible Then Continue For
            If mo_Seen.ContainsKey(lo_Form) Then
                If lb_TimedOut Or (Now - mo_Seen(lo_Form)).TotalSeconds > 2 Then lo_Form.BeginInvoke(New Action(AddressOf lo_Form.Close))
                Continue For
            End If
            mo_Seen.Add(lo_Form, Now)
            Dim lo_Message As FieldInfo = lo_Form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim lo_Error As frmErrorMsg = TryCast(lo_Form, frmErrorMsg)
            Texts.Add(lo_Form.Text & ": " & If(lo_Message IsNot Nothing, CStr(lo_Message.GetValue(lo_Form)), If(lo_Error IsNot Nothing, lo_Error.ErrorMessage, "")))
            Dim lo_Answer As Action
            If lo_Message IsNot Nothing Then
                lo_Answer = Sub() lo_Form.Controls.OfType(Of Button)().OrderBy(Function(lo_Button) lo_Button.Text <> Answer).First().PerformClick()
            ElseIf OnDialog IsNot Nothing Then
                lo_Answer = Sub() OnDialog(lo_Form)
            Else
                lo_Answer = AddressOf lo_Form.Close
            End If
            lo_Form.BeginInvoke(lo_Answer)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mo_Timer.Dispose()
    End Sub

End Class
