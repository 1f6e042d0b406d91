' Compares the triggers of two databases and gives the UI actions that apply SQL and manage
' connections for either side. TriggerCompare reads the object rows already held in mo_Table1 and
' mo_Table2, splits the trigger names into three groups: shared, first only and second only. It
' then asks mo_SqlHandle1 and mo_SqlHandle2 for each shared trigger's create script and lists the
' triggers whose scripts differ. The run buttons pass the text of their SQL box through RunSql to
' mo_SqlHandle2. The connection buttons build a connection string from one of two sets of server,
' user, password and database controls, then fill the database list, test the connection, or
' refresh views and procedures through RefreshView.
Imports Art.Base.Database
Imports Art.Base.Tools
Imports System.Web

Partial Public Class frmDbCompare
    Inherits System.Windows.Forms.Form

#Region "触发器比较"
    ''' <summary>
    ''' Matches names through one comma-delimited string. First-database names go in as ",A,B,C,".
    ''' Each second-database name found there is moved to the shared list and cut out, which leaves
    ''' ",A," as the first-only names.
    ''' </summary>
    Private Sub TriggerCompare()
        ' When not connected, the result boxes keep whatever they showed before.
        If mb_Connected = False Then Exit Sub

        txtHelp.Text &= "触发器比较开始" & vbCrLf
        Dim ls_Same As String = ""
        Dim ls_db1 As String = ""
        Dim ls_db2 As String = ""
        ' The leading comma gives the first name a delimiter on both sides, like every later name.
        Dim ls_Temp As String = ","
        Dim li_db1 As Integer = 0
        Dim li_db2 As Integer = 0
        Dim li_same As Integer = 0
        Dim lo_Row As DataRow
        Dim lo_SubTable As DataRow()

        ' Both tables are filtered on the trigger code TR.
        lo_SubTable = mo_Table1.Select("xtype = 'TR'")
        For Each lo_Row In lo_SubTable
            li_db1 = li_db1 + 1
            ls_Temp = ls_Temp & lo_Row("name") & ","
        Next


        lo_SubTable = mo_Table2.Select("xtype = 'TR'")
        For Each lo_Row In lo_SubTable
            li_db2 = li_db2 + 1
            ' InStr returns 0 when the name is absent. The commas on both sides make only whole
            ' names match: ",B," is not found in ",AB,".
            If InStr(1, ls_Temp, "," & lo_Row("name") & ",") = 0 Then
                ls_db2 = ls_db2 & lo_Row("name") & ","
            Else
                li_same = li_same + 1
                ls_Same = ls_Same & lo_Row("name") & ","
                ' In ",A,B,C,", removing ",B," with "," gives ",A,C,", which keeps the delimiters
                ' of the neighbouring names intact.
                ls_Temp = Replace(ls_Temp, "," & lo_Row("name") & ",", ",")
            End If
        Next
        ' Drops the leading comma, also when the second database has no triggers.
        ls_db1 = Strings.Right(ls_Temp, Len(ls_Temp) - 1)

        ' Each list still ends with a comma, so the Replace leaves a blank line before the count
        ' line.
        txtSameTrigger.Text = Replace(ls_Same, ",", vbCrLf) & vbCrLf & "数量:" & li_same & "个"
        ' Shared names were counted in both totals. In the A,B,C / B,C,D example, 3 - 2 = 1
        ' trigger is only in the first and 3 - 2 = 1 only in the second.
        txtdb1Trigger.Text = Replace(ls_db1, ",", vbCrLf) & vbCrLf & "数量:" & (li_db1 - li_same) & "个"
        txtdb2Trigger.Text = Replace(ls_db2, ",", vbCrLf) & vbCrLf & "数量:" & (li_db2 - li_same) & "个"

        ' With no shared triggers, the mismatch box is emptied and the method ends here.
        If ls_Same = "" Then
            txtNotSameTrigger.Text = ""
            txtHelp.Text &= "触发器比较结束" & vbCrLf
            Exit Sub
        End If
        ' Dropping the trailing comma keeps Split from adding an empty last element: "B,C,"
        ' becomes "B,C" and splits into {"B","C"}.
        ls_Same = Strings.Left(ls_Same, Len(ls_Same) - 1)
        Dim lts_Same As String() = Split(ls_Same, ",")
        Dim ls_SqlText1 As String, ls_SqlText2 As String

        ' ls_Temp and li_db2 are reused here. They now collect the shared names whose scripts
        ' differ, and li_db1 serves as the array index.
        ls_Temp = ""
        li_db2 = 0
        For li_db1 = LBound(lts_Same) To UBound(lts_Same)
            If lts_Same(li_db1) <> "" Then
                ls_SqlText1 = mo_SqlHandle1.GetCreateTriggerSql(lts_Same(li_db1))
                ls_SqlText2 = mo_SqlHandle2.GetCreateTriggerSql(lts_Same(li_db1))
                ' The two scripts are compared as whole strings, so any difference in their text
                ' puts the trigger in the mismatch list.
                If ls_SqlText1 <> ls_SqlText2 Then
                    ls_Temp = ls_Temp & lts_Same(li_db1) & vbCrLf
                    li_db2 = li_db2 + 1
                End If
            End If
        Next
        ' With no differing scripts, the box shows only a blank line and a count of 0.
        txtNotSameTrigger.Text = ls_Temp & vbCrLf & "数量:" & li_db2 & "个"
        txtHelp.Text &= "触发器比较结束" & vbCrLf
    End Sub
#End Region

#Region "SQL处理"
#Region "被动SQL添加"

    ''' <summary>
    ''' Every run button sends its SQL through mo_SqlHandle2, so scripts are only ever applied to
    ''' the second database.
    ''' </summary>
    Private Sub cmdCreateTableRunSql_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateTableRunSql.Click
        RecordLog(TypeName(Me) & ":cmdCreateTableRunSql_Click", "Click")

        RunSql(mo_SqlHandle2, txtCreateTableSql.Text)
    End Sub
    '新增字段
    Private Sub cmdNewFieldRunSql_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewFieldRunSql.Click
        RecordLog(TypeName(Me) & ":cmdNewFieldRunSql_Click", "Click")

        RunSql(mo_SqlHandle2, txtNewFieldSql.Text)
    End Sub
    '更新字段
    Private Sub cmdEditFieldRunSql_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditFieldRunSql.Click
        RecordLog(TypeName(Me) & ":cmdEditFieldRunSql_Click", "Click")

        RunSql(mo_SqlHandle2, txtEditFieldSql.Text)
    End Sub
    '视图
    Private Sub cmdViewRunSql_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewRunSql.Click
        RecordLog(TypeName(Me) & ":cmdViewRunSql_Click", "Click")

        RunSql(mo_SqlHandle2, txtViewSql.Text)
    End Sub
    '存储过程
    Private Sub cmdProcRunSql_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcRunSql.Click
        RecordLog(TypeName(Me) & ":cmdProcRunSql_Click", "Click")

        RunSql(mo_SqlHandle2, txtProcSql.Text)
    End Sub
    '函数
    Private Sub cmdFuncRunSql_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFuncRunSql.Click
        RecordLog(TypeName(Me) & ":cmdFuncRunSql_Click", "Click")

        RunSql(mo_SqlHandle2, txtFuncSql.Text)
    End Sub
    ''' <summary>
    ''' Runs the contents of the trigger SQL box against the second database, in the same way as the
    ''' other run buttons.
    ''' </summary>
    Private Sub cmdTriggerRunSql_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTriggerRunSql.Click
        RecordLog(TypeName(Me) & ":cmdTriggerRunSql_Click", "Click")

        RunSql(mo_SqlHandle2, txtTriggerSql.Text)
    End Sub
#End Region

#Region "数据库连接"
    '第一个连接
    Private Sub cmdConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnect.Click
        RecordLog(TypeName(Me) & ":cmdConnect_Click", "Click")

        ' The first connection uses txtSrv, txtUser, txtPwd and cboDb. The handlers for the second
        ' connection are the same apart from the controls ending in 2.
        Dim ls_ConnectString As String = GetConnectionString(txtSrv, txtUser, txtPwd, cboDb)
        SetDatabaseNames(ls_ConnectString, cboDb)
    End Sub

    '刷新视图
    Private Sub cmdRefreshView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefreshView.Click
        RecordLog(TypeName(Me) & ":cmdRefreshView_Click", "Click")

        Dim ls_ConnectionString As String = GetConnectionString(txtSrv, txtUser, txtPwd, cboDb)
        ' Declared outside the Try and set to Nothing, so the Finally can tell whether the
        ' constructor succeeded before it calls ClearUp.
        Dim oSql As Art.Base.Database.TSqlHandle = Nothing
        Try
            oSql = New Art.Base.Database.TSqlHandle(ls_ConnectionString)
            RefreshView(oSql)
            ' RefreshView shows its own completion message, so a successful refresh shows two
            ' messages.
            MsgBox("刷新完毕", MsgBoxStyle.Information, "信息提示")
        Catch ex As Exception
            MsgBox("刷新失败:" & ex.ToString, MsgBoxStyle.Information, "信息提示")
        Finally
            ' The connection is released also when the refresh fails.
            If oSql IsNot Nothing Then oSql.ClearUp()
            oSql = Nothing
        End Try
    End Sub

    '测试
    Private Sub cmdTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTest.Click
        RecordLog(TypeName(Me) & ":cmdTest_Click", "Click")

        Dim ls_ConnectionString As String = GetConnectionString(txtSrv, txtUser, txtPwd, cboDb)
        Try
            ' The test counts as successful when the handle is built without an exception. Any
            ' exception it throws is reported by the Catch.
            Dim oSql As Art.Base.Database.TSqlHandle = New Art.Base.Database.TSqlHandle(ls_ConnectionString)
            MsgBox("连接成功", MsgBoxStyle.Information, "信息提示")
            oSql.ClearUp()
            oSql = Nothing
        Catch ex As Exception
            MsgBox("连接失败:" & ex.ToString, MsgBoxStyle.Information, "信息提示")
        End Try
    End Sub

    '第二个连接
    Private Sub cmdConnect2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnect2.Click
        RecordLog(TypeName(Me) & ":cmdConnect2_Click", "Click")

        ' Same as cmdConnect_Click, but with the second set of connection controls.
        Dim ls_ConnectString As String = GetConnectionString(txtSrv2, txtUser2, txtPwd2, cboDb2)
        SetDatabaseNames(ls_ConnectString, cboDb2)
    End Sub

    '刷新视图
    Private Sub cmdRefreshView2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefreshView2.Click
        RecordLog(TypeName(Me) & ":cmdRefreshView2_Click", "Click")

        Dim ls_ConnectionString As String = GetConnectionString(txtSrv2, txtUser2, txtPwd2, cboDb2)
        Dim oSql As Art.Base.Database.TSqlHandle = Nothing
        Try
            oSql = New Art.Base.Database.TSqlHandle(ls_ConnectionString)
            ' Refreshes the objects of the database chosen in cboDb2.
            RefreshView(oSql)
            MsgBox("刷新完毕", MsgBoxStyle.Information, "信息提示")
        Catch ex As Exception
            MsgBox("刷新失败:" & ex.ToString, MsgBoxStyle.Information, "信息提示")
        Finally
            ' The connection is released also when the refresh fails.
            If oSql IsNot Nothing Then oSql.ClearUp()
            oSql = Nothing
        End Try
    End Sub

    '测试
    Private Sub cmdTest2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTest2.Click
        RecordLog(TypeName(Me) & ":cmdTest2_Click", "Click")

        Dim ls_ConnectionString As String = GetConnectionString(txtSrv2, txtUser2, txtPwd2, cboDb2)
        Try
            ' Same test as cmdTest_Click, but for the second connection's controls.
            Dim oSql As Art.Base.Database.TSqlHandle = New Art.Base.Database.TSqlHandle(ls_ConnectionString)
            MsgBox("连接成功", MsgBoxStyle.Information, "信息提示")
            oSql.ClearUp()
            oSql = Nothing
        Catch ex As Exception
            MsgBox("连接失败:" & ex.ToString, MsgBoxStyle.Information, "信息提示")
        End Try
    End Sub
#End Region

#Region "私有函数"
    '执行SQL语句
    Private Sub RunSql(ByVal ao_Handle As Art.Base.Database.TSqlHandle, ByVal as_SqlText As String)
        ' A missing handle or empty SQL text returns without showing any message.
        If ao_Handle Is Nothing Then Exit Sub
        If String.IsNullOrEmpty(as_SqlText) Then Exit Sub
        Try
            ' A False result is reported as nothing updated. Only an exception is reported as a
            ' failure.
            If ao_Handle.UpdateSql(as_SqlText, "SQL") = True Then
                MsgBox("更新成功", MsgBoxStyle.Information, "信息提示")
            Else
                MsgBox("未更新到数据", MsgBoxStyle.Information, "信息提示")
            End If
        Catch ex As Exception
            MsgBox("更新失败:" & ex.ToString, MsgBoxStyle.Information, "信息提示")
        End Try

    End Sub

    Private Sub RefreshView(ByVal ao_SqlHandle As Art.Base.Database.TSqlHandle)
        Dim ls_SqlText As String
        ' Lists views (V) and stored procedures (P) by name, leaving out F_SPLITSTRING and
        ' internal tables.
        ls_SqlText = "SELECT name, type FROM sys.objects WHERE(type = 'V' OR type = 'P') and name <> 'F_SPLITSTRING' AND type_desc <> 'INTERNAL_TABLE' ORDER BY name"
        Dim rsViews As DataTable = ao_SqlHandle.GetDataTableBySql(ls_SqlText)
        ' Each object has its own Try. A failed refresh shows a message and the loop goes on with
        ' the next name.
        For Each rs As DataRow In rsViews.Rows
            Try
                ' Single quotes are doubled so names that contain them stay inside the string
                ' literal.
                ' SP_REFRESHSQLMODULE refreshes views and stored procedures alike.
                ls_SqlText = String.Format("EXEC SP_REFRESHSQLMODULE '{0}'", Replace(rs("name").ToString(), "'", "''"))
                ' A False return and an exception both produce a failure message for this object.
                ' Only the exception adds its details.
                If ao_SqlHandle.UpdateSql(ls_SqlText) = False Then
                    MsgBox(String.Format("[{0}].{1} 刷新失败!", ao_SqlHandle.Database, rs("name")), MsgBoxStyle.Information, "信息提示")
                End If
            Catch ex As Exception
                MsgBox(String.Format("[{0}].{1} 刷新失败!{2}", ao_SqlHandle.Database, rs("name"), ex.ToString), MsgBoxStyle.Information, "信息提示")
            End Try
        Next
        ' Shown after the loop even when some objects failed to refresh.
        MsgBox(String.Format("[{0}] 刷新完毕!", ao_SqlHandle.Database), MsgBoxStyle.Information, "信息提示")
    End Sub
#End Region


#End Region

#Region "公共属性"
    ''' <summary>
    ''' These boxes hold the SQL that the run buttons execute against the second database.
    ''' </summary>
    Public WithEvents txtCreateTableSql As System.Windows.Forms.TextBox
    Public WithEvents txtEditFieldSql As System.Windows.Forms.TextBox
    Public WithEvents txtViewSql As System.Windows.Forms.TextBox
    Public WithEvents txtProcSql As System.Windows.Forms.TextBox
    Public WithEvents txtNewFieldSql As System.Windows.Forms.TextBox
    Public WithEvents txtTriggerSql As System.Windows.Forms.TextBox
    Public WithEvents txtFuncSql As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Connection inputs for the first database, read by GetConnectionString in the first-side
    ''' handlers.
    ''' </summary>
    Public WithEvents txtPwd As System.Windows.Forms.TextBox
    Public WithEvents txtUser As System.Windows.Forms.TextBox
    Public WithEvents txtSrv As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TriggerCompare writes its result lists into these boxes, each list followed by a count line.
    ''' </summary>
    Public WithEvents txtdb2Trigger As System.Windows.Forms.TextBox
    Public WithEvents txtdb1Trigger As System.Windows.Forms.TextBox
    Public WithEvents txtSameTrigger As System.Windows.Forms.TextBox
#End Region

End Class
