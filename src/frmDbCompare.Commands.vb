' Compares the schemas of two SQL Server databases and keeps the connection settings in an XML
' file between sessions. Load restores the saved settings, cmdSet connects and caches each
' database's sysobjects rows in mo_Table1 and mo_Table2, and the compare and build buttons then
' work from those handles and cached tables. The buttons' Enabled states force that order, with
' mb_Connected as the shared flag. CompareTwoTable hands its column differences back through
' ms_FieldOneNames and ms_FieldTwoNames, which TableCompare reads straight after each call.
Imports Art.Base.Database
Imports System.Xml
Imports Art.Base.SafeCert
Partial Public Class frmDbCompare
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds both connections from the form fields and caches each database's object list, so a
    ''' later compare sees the databases as they were at this moment.
    ''' </summary>
    Private Sub cmdSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSet.Click
        Dim oCtrl As Control, oText As TextBox
        Try
            Call modGlobal.RecordLog(TypeName(Me) & "->设定连接", "POINT")
            ' On a second press the earlier tables and handles are released first, so a reconnect
            ' with new settings does not keep the old ones alive.
            If mb_Connected = True Then
                mo_Table1.Dispose()
                mo_Table1 = Nothing
                mo_Table2.Dispose()
                mo_Table2 = Nothing
                mo_SqlHandle1.ClearUp()
                mo_SqlHandle1 = Nothing
                mo_SqlHandle2.ClearUp()
                mo_SqlHandle2 = Nothing
                mb_Connected = False
            End If

            ms_ConnectionString1 = modGlobal.GetConnectionString(Me.txtSrv, Me.txtUser, Me.txtPwd, Me.cboDb)
            ms_ConnectionString2 = modGlobal.GetConnectionString(Me.txtSrv2, Me.txtUser2, Me.txtPwd2, Me.cboDb2)
            mo_SqlHandle1 = New TSqlHandle(ms_ConnectionString1)
            mo_SqlHandle2 = New TSqlHandle(ms_ConnectionString2)
            Dim ls_Sql As String
            ' The whole sysobjects catalogue is cached; TableCompare filters it by xtype, so
            ' objects added afterwards only appear after reconnecting.
            ls_Sql = "SELECT * FROM sysobjects"
            mo_Table1 = mo_SqlHandle1.GetDataTableBySql(ls_Sql)
            mo_Table2 = mo_SqlHandle2.GetDataTableBySql(ls_Sql)
            MsgBox("成功建立连接")
            mb_Connected = True
            ' Enabling compare, build and save only after a successful connect keeps them from
            ' running with null handles; compare and build re-enable this button when they finish.
            Me.cmdSet.Enabled = False
            Me.cmdCompare.Enabled = True
            Me.cmdBuildSql.Enabled = True
            Me.cmdSavePara.Enabled = True

            ' Only controls placed directly on the form are visited; the multiline boxes hold the
            ' previous results and are emptied, while single-line inputs keep their values.
            For Each oCtrl In Me.Controls
                If TypeName(oCtrl) = "TextBox" Then
                    oText = oCtrl
                    If oText.Multiline = True Then
                        oText.Text = ""
                    End If
                End If
            Next
        Catch oEx As Exception
            modErrorHandling.RaiseError(oEx)
            Call modGlobal.RecordError(oEx)
        End Try

    End Sub


    ''' <summary>
    ''' Each checked kind of object is compared against the cached catalogues; chkType plays no part
    ''' here.
    ''' </summary>
    Private Sub cmdCompare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCompare.Click
        Try
            Call modGlobal.RecordLog(TypeName(Me) & "->开始比较", "POINT")
            If Me.chkTable.Checked = True Then
                Call TableCompare()
            End If
            If Me.chkView.Checked = True Then
                Call ViewCompare()
            End If
            If Me.chkProc.Checked = True Then
                Call ProcCompare()
            End If

            If Me.chkFunc.Checked = True Then
                Call FuncCompare()
            End If

            If Me.chkTrigger.Checked = True Then
                Call TriggerCompare()
            End If

            Me.cmdCompare.Enabled = False
            Me.cmdSet.Enabled = True
            MsgBox("已完成数据库比较,结果保存在下面列出的文件,可用截屏查看,又可在文件打开处分析", MsgBoxStyle.Information, "提示")

        Catch oEx As Exception
            modErrorHandling.RaiseError(oEx)
            Call modGlobal.RecordError(oEx)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every setting as an attribute of one root element at ms_ParaFile, the path fixed in
    ''' Load; the Boolean checkbox values are stored as their "True"/"False" text, which Load turns
    ''' back into Booleans.
    ''' </summary>
    Private Sub cmdSavePara_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSavePara.Click
        Try
            Call modGlobal.RecordLog(TypeName(Me) & "->保存参数文件", "POINT")
            Dim oDoc As XmlDocument
            oDoc = New XmlDocument
            oDoc.LoadXml("<Data />")
            Dim oNode As XmlElement
            oNode = oDoc.DocumentElement
            oNode.SetAttribute("Server1", Me.txtSrv.Text)
            oNode.SetAttribute("Server2", Me.txtSrv2.Text)
            oNode.SetAttribute("User1", Me.txtUser.Text)
            oNode.SetAttribute("User2", Me.txtUser2.Text)
            ' Passwords are kept encrypted for the current user, never as plain text.
            oNode.SetAttribute("Passwd1", ProtectPassword(Me.txtPwd.Text))
            oNode.SetAttribute("Passwd2", ProtectPassword(Me.txtPwd2.Text))
            oNode.SetAttribute("Database1", Me.cboDb.Text)
            oNode.SetAttribute("Database2", Me.cboDb2.Text)

            oNode.SetAttribute("IncludeType", Me.chkType.Checked)
            oNode.SetAttribute("IncludeTable", Me.chkTable.Checked)
            oNode.SetAttribute("IncludeView", Me.chkView.Checked)
            oNode.SetAttribute("IncludeProc", Me.chkProc.Checked)
            oNode = Nothing
            oDoc.Save(ms_ParaFile)
            oDoc = Nothing
        Catch oEx As Exception
            modErrorHandling.RaiseError(oEx)
            Call modGlobal.RecordError(oEx)
        End Try
    End Sub

    Private Sub frmDbCompare_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Errors are swallowed so that closing the form can never fail.
            go_Forms.Remove("frmDbCompare")
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Fills in defaults first so the form is usable when no settings file can be read.
    ''' </summary>
    Private Sub frmDbCompare_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            mb_Connected = False
            Me.txtSrv.Text = "(local).Northwind"
            Me.txtSrv2.Text = "(local).Northwind"
            Me.txtUser.Text = "sa"
            Me.txtUser2.Text = "sa"
            Me.txtPwd.Text = ""
            Me.txtPwd2.Text = ""

            Me.cboDb.Text = ""
            Me.cboDb2.Text = ""
            ' Any exception in this block stops the restore at that point: fields already assigned
            ' keep the saved values, and the rest keep the defaults above.
            Try
                ms_ParaFile = TSafeCert.GetPath & "\dbCompare.xml"
                Dim oDoc As XmlDocument
                oDoc = New XmlDocument
                oDoc.Load(ms_ParaFile)
                Dim oNode As XmlElement
                oNode = oDoc.DocumentElement
                Me.txtSrv.Text = oNode.GetAttribute("Server1")
                Me.txtSrv2.Text = oNode.GetAttribute("Server2")
                Me.txtUser.Text = oNode.GetAttribute("User1")
                Me.txtUser2.Text = oNode.GetAttribute("User2")
                ' A saved password only decrypts under the Windows account that saved it;
                ' otherwise Unprotect throws and the inner Catch ends the restore here.
                Me.txtPwd.Text = UnprotectPassword(oNode.GetAttribute("Passwd1"))
                Me.txtPwd2.Text = UnprotectPassword(oNode.GetAttribute("Passwd2"))
                Me.cboDb.Text = oNode.GetAttribute("Database1")
                Me.cboDb2.Text = oNode.GetAttribute("Database2")
                ' Only four checkboxes are saved. chkFunc and chkTrigger are not restored.
                Me.chkType.Checked = oNode.GetAttribute("IncludeType")
                Me.chkTable.Checked = oNode.GetAttribute("IncludeTable")
                Me.chkView.Checked = oNode.GetAttribute("IncludeView")
                Me.chkProc.Checked = oNode.GetAttribute("IncludeProc")
                oNode = Nothing
                oDoc = Nothing
            Catch
            End Try

        Catch oEx As Exception
            modErrorHandling.RaiseError(oEx)
            Call modGlobal.RecordError(oEx)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike cmdCompare, this runs all five script generators whatever the checkboxes say.
    ''' </summary>
    Private Sub cmdBuildSql_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuildSql.Click
        Try
            Call modGlobal.RecordLog(TypeName(Me) & "->生成SQL语句", "POINT")
            Call TableUpdateSql()
            Call ViewUpdateSql()
            Call ProcUpdateSql()
            Call FuncUpdateSql()
            Call TriggerUpdateSql()
            Me.cmdBuildSql.Enabled = False
            Me.cmdSet.Enabled = True
            MsgBox("生成用于修改的SQL语句已完成,结果保存在](dbmodifys).sql和Data.sql中", MsgBoxStyle.Information, "提示")

        Catch oEx As Exception
            modErrorHandling.RaiseError(oEx)
            Call modGlobal.RecordError(oEx)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the user tables (xtype 'U') into those in both databases, those only in the first and
    ''' those only in the second, then compares the columns of each shared table.
    ''' </summary>
    Private Sub TableCompare()
        If mb_Connected = False Then
            Exit Sub
        End If
        Me.txtHelp.Text += "->开始比较表"
        Dim lts_Same() As String, ls_Same As String, ls_db1 As String, ls_db2 As String, ls_Temp As String, ls_Sql As String, lo_DataRow As DataRow
        Dim li_Count1 As Integer, li_Count2 As Integer, li_SameCount As Integer, lo_Table1 As DataTable, lo_Table2 As DataTable
        ls_Same = ""
        ls_db1 = ""
        ls_db2 = ""
        ' The leading comma lets every name be searched as ",name,", so a search for Order cannot
        ' match inside ",Orders,".
        ls_Temp = ","
        li_Count1 = 0
        li_Count2 = 0
        li_SameCount = 0
        For Each lo_DataRow In Me.mo_Table1.Select("xtype='U'")
            li_Count1 = li_Count1 + 1
            ls_Temp &= lo_DataRow("Name") & ","
        Next

        For Each lo_DataRow In Me.mo_Table2.Select("xtype='U'")
            li_Count2 = li_Count2 + 1
            ' Example: db1 has A, B, C and db2 has B, D; ls_Temp starts as ",A,B,C,". B is found,
            ' so ls_Same becomes "B," and ls_Temp becomes ",A,C,"; D is not found, so ls_db2
            ' becomes "D ".
            If InStr(1, ls_Temp, "," & lo_DataRow("Name") & ",") = 0 Then
                ls_db2 &= lo_DataRow("Name") & " "
            Else
                li_SameCount = li_SameCount + 1
                ls_Same &= lo_DataRow("Name") & ","
                ls_Temp = Replace(ls_Temp, "," & lo_DataRow("Name") & ",", ",")
            End If
        Next

        ' With the shared names removed, ls_Temp holds only the db1 tables; dropping the leading
        ' comma gives "A,C," in the example above.
        ls_db1 = Microsoft.VisualBasic.Right(ls_Temp, Len(ls_Temp) - 1)
        Me.txtSameTable.Text = Replace(ls_Same, ",", vbCrLf) & vbCrLf & "All [" & li_SameCount & "]tables "

        ' Tables only in db1 are its total minus the shared count: 3 - 1 = 2 in the example, and
        ' for db2 2 - 1 = 1.
        Me.txtdb1Table.Text = Replace(ls_db1, ",", vbCrLf) & vbCrLf & "All [" & li_Count1 - li_SameCount & "]tables "
        Me.txtdb2Table.Text = Replace(ls_db2, " ", vbCrLf) & vbCrLf & "All [" & li_Count2 - li_SameCount & "]tables "

        ' With no shared tables, the column comparison is skipped and the differing-tables box is
        ' emptied.
        If ls_Same = "" Then
            Me.txtNotSameTable.Text = ""
            Me.txtHelp.Text += "[完成主题为表的比较]"
            Exit Sub
        End If
        ' The trailing comma is cut so that Split yields no empty last item; the check below still
        ' skips any empty entry.
        ls_Same = Microsoft.VisualBasic.Left(ls_Same, Len(ls_Same) - 1)
        lts_Same = Split(ls_Same, ",")
        ' ls_Temp and li_Count2 are reused here as the report text and the count of differing
        ' tables.
        ls_Temp = ""
        li_Count2 = 0
        For li_Count1 = LBound(lts_Same) To UBound(lts_Same)
            If lts_Same(li_Count1) <> "" Then
                ' The table's columns with their lengths, as CompareTwoTable reads them.
                ls_Sql = "SELECT c.name AS Name, c.length AS Length FROM syscolumns c INNER JOIN sysobjects o ON c.id = o.id " & _
                         "WHERE o.xtype = 'U' AND o.name = @p0"

                lo_Table1 = Me.mo_SqlHandle1.GetDataTableBySql(ls_Sql, lts_Same(li_Count1))
                lo_Table2 = Me.mo_SqlHandle2.GetDataTableBySql(ls_Sql, lts_Same(li_Count1))
                ' CompareTwoTable leaves the differing columns in ms_FieldOneNames and
                ' ms_FieldTwoNames, so they must be read before the next call resets them.
                If CompareTwoTable(lo_Table1, lo_Table2) = False Then
                    ls_Temp = ls_Temp & lts_Same(li_Count1) & "::Db1--"
                    If ms_FieldOneNames <> "" Then
                        ls_Temp = ls_Temp & Space(4) & ms_FieldOneNames & ";"
                    End If
                    If ms_FieldTwoNames <> "" Then
                        ls_Temp = ls_Temp & Space(4) & ms_FieldTwoNames & ";"
                    End If
                    li_Count2 = li_Count2 + 1
                End If
                lo_Table1.Dispose()
                lo_Table1 = Nothing
                lo_Table2.Dispose()
                lo_Table2 = Nothing
            End If
        Next
        Me.txtNotSameTable.Text = ls_Temp & vbCrLf & " all is " & li_Count2 & " different tables"
        Me.txtHelp.Text += "[完成主题为表的比较]"
    End Sub

    ''' <summary>
    ''' Matches columns by name and length together. Each table2 column that is not found is added
    ''' to ms_FieldTwoNames, and each one that is found is removed from table1's list; whatever is
    ''' left of that list goes to ms_FieldOneNames. Example: table1 ID(4), Name(50) and table2
    ''' ID(4), Name(100) start as " ID(4); Name(50); ". ID(4) is removed, Name(100) goes to
    ''' ms_FieldTwoNames, and ms_FieldOneNames ends as "Name(50); ".
    ''' </summary>
    Private Function CompareTwoTable(ByVal ao_Table1 As DataTable, ByVal ao_Table2 As DataTable) As Boolean
        Dim lo_DataRow As DataRow, ls_str As String
        Me.ms_FieldOneNames = ""
        Me.ms_FieldTwoNames = ""
        ls_str = " "
        For Each lo_DataRow In ao_Table1.Rows
            ls_str = ls_str & lo_DataRow("Name") & "(" & CStr(lo_DataRow("Length")) & "); "
        Next
        For Each lo_DataRow In ao_Table2.Rows
            If InStr(1, ls_str, " " & lo_DataRow("Name") & "(" & CStr(lo_DataRow("Length")) & "); ") = 0 Then
                Me.ms_FieldTwoNames = Me.ms_FieldTwoNames & lo_DataRow("Name") & "(" & CStr(lo_DataRow("Length")) & "); "
            Else
                ls_str = Replace(ls_str, " " & lo_DataRow("Name") & "(" & CStr(lo_DataRow("Length")) & "); ", " ")
            End If
        Next
        ' Every token starts with a space, so a fully matched list shrinks to " ", and cutting
        ' that space leaves an empty string.
        Me.ms_FieldOneNames = Microsoft.VisualBasic.Right(ls_str, Len(ls_str) - 1)
        ' True when both leftover lists agree, which in practice means both are empty and every
        ' column matched.
        Return Me.ms_FieldOneNames = ms_FieldTwoNames
    End Function

    ''' <summary>
    ''' Encrypts with Windows DPAPI in the current user's scope and stores the result as Base64, so
    ''' only the same Windows account can read it back.
    ''' </summary>
    Private Shared Function ProtectPassword(ByVal as_Password As String) As String
        Return Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(as_Password), _
            Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
    End Function

    Private Shared Function UnprotectPassword(ByVal as_Saved As String) As String
        Return System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(as_Saved), _
            Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
    End Function
End Class
