' Shows an error dialog whose caller sets ErrorMessage, and optionally DetailErrorMessage, before
' showing it; Load copies them into the label and detail box. The form opens collapsed, the detail
' button enlarges it once, and the detail text can be copied to the clipboard or saved to a text
' file.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Friend Class frmErrorMsg
	Inherits System.Windows.Forms.Form
	Public ErrorMessage As String = ""
	Public DetailErrorMessage As String = ""
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Close()
	End Sub
	
	Private Sub cmdDetail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDetail.Click
		' The 206 height reveals the detail box hidden by Load's 81, and disabling the button
		' makes expansion one-way.
		Me.Height = 206
		Me.cmdDetail.Enabled = False
	End Sub
	
	Private Sub cmdCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCopy.Click
		My.Computer.Clipboard.Clear()
		My.Computer.Clipboard.SetText(Me.txtDetail.Text)
	End Sub
	
	Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
		Dim intHandle As Short = 0
		Try
            With Me.cdgFileSave
                .Title = "Save Error Information"
                .Filter = "Text File(*.txt)|*.txt"
                If .ShowDialog() <> DialogResult.OK Then Exit Sub
                ' Dir returns an empty string when nothing matches, so any other result means the
                ' file exists.
                If Dir(.FileName) <> "" Then
                    If MsgBox("Cover this file?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "WARNING") = MsgBoxResult.No Then Exit Sub
                    ' Deleting first matters because Binary mode does not truncate, so a longer
                    ' old file would leave trailing bytes.
                    Kill(.FileName)
                End If
                intHandle = FreeFile()
                FileOpen(intHandle, .FileName, OpenMode.Binary)
                FilePut(intHandle, Me.txtDetail.Text)
                FileClose(intHandle)
            End With
		Catch ex As Exception
			' A file left open by a failed write is closed, and the user learns the details weren't saved.
			If intHandle <> 0 Then FileClose(intHandle)
			MsgBox(ex.Message, MsgBoxStyle.Exclamation, "WARNING")
		End Try
	End Sub
	
	Private Sub frmErrorMsg_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Centres horizontally, e.g. a 1920-wide screen and 400-wide form give Left 760.
		Me.Left = CInt((Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2)
		Me.Top = CInt(Screen.PrimaryScreen.Bounds.Height / 6)
		Me.Height = 81
		Me.lblError.Text = ErrorMessage
		' Without detail, the short message fills the box so Copy and Save still have text.
		If Me.DetailErrorMessage = "" Then
			Me.txtDetail.Text = ErrorMessage
		Else
			Me.txtDetail.Text = DetailErrorMessage
		End If
	End Sub
End Class
