''' <summary>
''' Records the chosen export format in gs_Para as a keyword, with a comma and separator text for
''' CSV or text, or empty when cancelled.
''' </summary>
Public Class frmExportFlag

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        SendKeys.Send("{F1}")
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' An empty gs_Para marks the dialog as cancelled.
        gs_Para = ""
        Me.Close()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' The first checked option wins; if none is checked, the result is "sql". For example, CSV
        ' with separator ";" gives "csv,;".
        If optExcel2007.Checked Then gs_Para = "xlsx" : GoTo Clean_Up
        If optExcel2003.Checked Then gs_Para = "xls" : GoTo Clean_Up
        If optXml.Checked Then gs_Para = "xml" : GoTo Clean_Up
        If optTextCsv.Checked Then gs_Para = "csv," + txtCsvSplit.Text : GoTo Clean_Up
        If optText.Checked Then gs_Para = "txt," + txtSplit.Text : GoTo Clean_Up
        gs_Para = "sql"
Clean_Up:
        Me.Close()
    End Sub
End Class
