Imports Art.Base.Database

''' <summary>
''' The main window: an MDI container. At start it registers the machine with the log server and
''' checks for an update; its menu opens each child window once, kept in go_Forms, and the dialogs.
''' </summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuDbCompare As New ToolStripMenuItem("數據庫比較")
    Friend WithEvents mnuDbContent As New ToolStripMenuItem("數據庫內容")
    Friend WithEvents mnuDocument As New ToolStripMenuItem("文檔下載")
    Friend WithEvents mnuCondition As New ToolStripMenuItem("多條件查詢")
    Friend WithEvents mnuExportFlag As New ToolStripMenuItem("導出格式")
    Friend WithEvents mnuStat As New ToolStripMenuItem("表統計")

    ''' <summary>
    ''' The menu is built in code: each top-level item gets its three drop-down items through the
    ''' ToolStripMenuItem constructor that takes text, an image (none here) and the items. The
    ''' clicks reach the handlers below through the Handles clauses on the WithEvents fields.
    ''' </summary>
    Public Sub New()
        Dim lo_Menu As New MenuStrip
        lo_Menu.Items.Add(New ToolStripMenuItem("窗口", Nothing, mnuDbCompare, mnuDbContent, mnuDocument))
        lo_Menu.Items.Add(New ToolStripMenuItem("工具", Nothing, mnuCondition, mnuExportFlag, mnuStat))
        Me.Controls.Add(lo_Menu)
        Me.MainMenuStrip = lo_Menu
        Me.IsMdiContainer = True
        Me.ClientSize = New Size(1000, 700)
        Me.Text = "DbTool"
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' go_Forms must exist before any ShowChild call, since every child-window path looks it up
        ' by key.
        go_Forms = New Collection
        gs_HttpUrl = My.Settings.HttpUrl
        ' If RecordLogonInfo throws, UpdateVersion is skipped. The error goes to RaiseError and
        ' the window still opens.
        Try
            RecordLogonInfo(1)
            UpdateVersion()
        Catch ex As Exception
            RaiseError(ex)
        End Try
    End Sub

    '打开子窗体, 每个只打开一次
    Private Function ShowChild(ByVal as_Key As String, ByVal ao_Type As Type) As Form
        ' A Visual Basic Collection throws when a key is added twice. The Contains check makes a
        ' second click reuse the stored form instead of creating another one.
        If Not go_Forms.Contains(as_Key) Then
            ' Activator.CreateInstance needs the form type to have a public parameterless
            ' constructor.
            Dim lo_Form As Form = Activator.CreateInstance(ao_Type)
            lo_Form.MdiParent = Me
            go_Forms.Add(lo_Form, as_Key)
            lo_Form.Show()
        End If
        ' The same instance is returned whether it was just created or found, so OpenFirstDatabase
        ' can read the compare window's controls.
        Dim lo_Child As Form = go_Forms(as_Key)
        lo_Child.Activate()
        Return lo_Child
    End Function

    Private Sub mnuDbCompare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDbCompare.Click
        ShowChild("frmDbCompare", GetType(frmDbCompare))
    End Sub

    Private Sub mnuDbContent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDbContent.Click
        ' This child is stored under the literal key ".Name", not its type name, so any other
        ' lookup of it must use that same string.
        ShowChild(".Name", GetType(frmDbContent))
    End Sub

    Private Sub mnuDocument_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDocument.Click
        ShowChild("frmDocument", GetType(frmDocument))
    End Sub

    '比较窗体中第一个数据库的连接
    Private Function OpenFirstDatabase() As TSqlHandle
        Dim lo_Compare As frmDbCompare = ShowChild("frmDbCompare", GetType(frmDbCompare))
        ' Each call builds a new handle from the compare window's server, user, password and
        ' database controls. mnuCondition calls ClearUp on it once the schema is read, and mnuStat
        ' hands it on through go_Object.
        Return New TSqlHandle(GetConnectionString(lo_Compare.txtSrv, lo_Compare.txtUser, lo_Compare.txtPwd, lo_Compare.cboDb))
    End Function

    Private Sub mnuCondition_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCondition.Click
        Try
            ' InputBox gives an empty string on Cancel, so cancelling and a blank name both end
            ' here.
            Dim ls_Table As String = InputBox("表名:", "多條件查詢")
            If ls_Table = "" Then Exit Sub
            Dim lo_SqlHandle As TSqlHandle = OpenFirstDatabase()
            Dim lo_Table As DataTable = lo_SqlHandle.GetDataTableBySql("SELECT * FROM " & ls_Table & " WHERE 1=2")
            lo_SqlHandle.ClearUp()
            ' The column names are joined with "^", so columns Id and Name give "Id^Name". This is
            ' what gs_Para holds while frmCondition is open. After the dialog closes, gb_Para and
            ' gs_Para are read back as its result.
            gs_Para = String.Join("^", lo_Table.Columns.Cast(Of DataColumn).Select(Function(lo_Column) lo_Column.ColumnName))
            Dim lo_Condition As New frmCondition
            lo_Condition.ShowDialog()
            If gb_Para Then
                ' An empty condition means every row.
                gs_Para = "SELECT * FROM " & ls_Table & If(gs_Para = "", "", " WHERE " & gs_Para)
                Dim lo_ShowSql As New frmShowSql
                lo_ShowSql.ShowDialog()
            End If
        Catch ex As Exception
            RaiseError(ex)
        End Try
    End Sub

    Private Sub mnuExportFlag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExportFlag.Click
        ' gs_Para is cleared first, so the message shows only what the dialog left there, which is
        ' empty if it set nothing.
        gs_Para = ""
        Dim lo_ExportFlag As New frmExportFlag
        lo_ExportFlag.ShowDialog()
        MsgBox("導出格式: " & gs_Para, MsgBoxStyle.Information, "導出格式")
    End Sub

    Private Sub mnuStat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStat.Click
        Try
            go_Object = OpenFirstDatabase()
            Dim lo_Stat As New frmStat
            lo_Stat.ShowDialog()
        Catch ex As Exception
            RaiseError(ex)
        End Try
    End Sub

End Class
