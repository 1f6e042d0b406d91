' Loads a document list on a background thread and shows it in a list view on the UI thread.
' ListDocument fetches the XML text, parses it and stores it in mo_Xml. Timer1, started at load,
' polls that field and, once it is set, adds one item per child element. Double-clicking an item
' opens a modal download dialog with the item's stored path and text.
Imports System.Threading
Imports System.Xml

Public Class frmDocument

    ''' <summary>
    ''' Handoff from the worker thread to the timer; Nothing means nothing is waiting to be shown.
    ''' </summary>
    Dim mo_Xml As XmlDocument = Nothing

    Private Sub frmDocument_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try

            DbTool.go_Forms.Remove(Me.Name)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub frmDocument_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim lo_Thread As New Thread(AddressOf ListDocument)
        lo_Thread.Start()
        lo_Thread = Nothing

        Timer1.Enabled = True

    End Sub

    Private Sub ListDocument()

        Dim lo_XmlDocument As XmlDocument
        Dim ls_Xml As String

        ' Any failure leaves mo_Xml Nothing and the list empty, and is shown to the user.
        Try

            ls_Xml = DbTool.TelnetLog.GetDocumentXml()
            RecordLog(TypeName(Me), "ListDocument", "Start")

            lo_XmlDocument = New XmlDocument
            ' A null resolver keeps the parser from fetching external DTDs or entities.
            lo_XmlDocument.XmlResolver = Nothing
            lo_XmlDocument.LoadXml(ls_Xml)
            mo_Xml = lo_XmlDocument

        Catch ex As Exception When TypeOf ex.GetBaseException() Is ThreadAbortException
            ' A thread aborted as the program ends shows nothing.
        Catch ex As Exception
            RecordError(ex)
            ' BeginInvoke moves the error display onto the UI thread, and is skipped once the form
            ' is disposed.
            If Not Me.IsDisposed Then Me.BeginInvoke(New MethodInvoker(Sub() RaiseError(ex)))
        End Try


    End Sub

    Private Sub DownLoadFile(ByVal as_File As String, ByVal as_Name As String)

        Dim lo_Form As New frmFileDownload(as_File, as_Name)
        lo_Form.ShowDialog()
        lo_Form.Dispose()
        lo_Form = Nothing

    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick

        If ListView1.FocusedItem Is Nothing Then Exit Sub
        DownLoadFile(CType(ListView1.FocusedItem.Tag, String), ListView1.FocusedItem.Text)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim lo_XmlElement As XmlElement

        If mo_Xml Is Nothing Then Exit Sub

        Dim li_Index As Integer = 0
        For Each lo_XmlElement In mo_Xml.DocumentElement.ChildNodes

            ' The Tag holds the path that a double-click later passes to DownLoadFile. Image
            ' indexes cycle, so with 3 images the elements get 0, 1, 2, 0 and so on.
            ListView1.Items.Add("" & lo_XmlElement.GetAttribute("文件编号"), lo_XmlElement.GetAttribute("文件名称"), li_Index).Tag = lo_XmlElement.GetAttribute("路径")
            li_Index += 1
            If li_Index = ImageList1.Images.Count Then li_Index = 0

        Next

        ' Clearing the field stops later ticks from adding the same items again.
        mo_Xml = Nothing

    End Sub

End Class
