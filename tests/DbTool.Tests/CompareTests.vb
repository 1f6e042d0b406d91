''' <summary>The compare window's jobs on two PostgreSQL databases with known differences.</summary>
Public Class CompareTests
    Implements IDisposable

    Private ReadOnly mo_Form As frmDbCompare

    ''' <summary>
    ''' xUnit builds a new instance of this class for every Fact, so this constructor runs before
    ''' each test, and Dispose runs after it. Each test therefore drives a window opened just for
    ''' it, after Databases.Create has run again.
    ''' </summary>
    Public Sub New()
        Databases.Create()
        mo_Form = Databases.OpenCompare()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mo_Form.Close()
    End Sub

    ''' <summary>Clicks a button and answers what it asks; gives the dialogs' texts.</summary>
    Private Function Press(ByVal ao_Button As Button) As List(Of String)
        ' The Using opens the Dialogs scope before the click. Texts is read inside the Using,
        ' before lo_Dialogs is disposed, and the scope is disposed even when Ui.Click throws.
        Using lo_Dialogs As New Dialogs
            Ui.Click(ao_Button)
            Return lo_Dialogs.Texts
        End Using
    End Function

    <Fact>
    Public Sub ConnectListsTheDatabasesOfBothSides()
        Press(mo_Form.cmdConnect)
        Press(mo_Form.cmdConnect2)
        ' Items holds Object, so each entry is turned into its text before the name is looked for.
        Assert.Contains("dbtool_cmp1", mo_Form.cboDb.Items.Cast(Of Object).Select(Function(lo_Item) lo_Item.ToString()))
        Assert.Contains("dbtool_cmp2", mo_Form.cboDb2.Items.Cast(Of Object).Select(Function(lo_Item) lo_Item.ToString()))
    End Sub

    <Fact>
    Public Sub TestSaysWhetherTheConnectionOpens()
        ' Only side 2 gets the wrong password, so side 1's test must report success and side 2's
        ' must report failure. Single also demands exactly one dialog per press.
        mo_Form.txtPwd2.Text = "wrong"
        Assert.Equal("信息提示: 连接成功", Press(mo_Form.cmdTest).Single())
        Assert.StartsWith("信息提示: 连接失败:", Press(mo_Form.cmdTest2).Single())
    End Sub

    <Fact>
    Public Sub RefreshRunsItsSqlServerSqlAndSaysItFailed()
        ' The test expects the refresh to end in a failure message shown as its only dialog.
        Assert.StartsWith("信息提示: 刷新失败:", Press(mo_Form.cmdRefreshView).Single())
    End Sub

    <Fact>
    Public Sub ReadEnablesCompareBuildAndSave()
        ' Compare, build and save become enabled only after this read, and the read button itself
        ' is then disabled.
        Assert.EndsWith(": 成功建立连接", Press(mo_Form.cmdSet).Single())
        Assert.True(mo_Form.cmdCompare.Enabled And mo_Form.cmdBuildSql.Enabled And mo_Form.cmdSavePara.Enabled)
        Assert.False(mo_Form.cmdSet.Enabled)
    End Sub

    <Fact>
    Public Sub ReadAgainAfterAFailedReadConnects()
        ' Read, compare, then read with a bad password and read again with the good one. The error
        ' from the third press and the success from the fourth show that a failed read does not
        ' block the next read.
        Press(mo_Form.cmdSet)
        mo_Form.chkTable.Checked = False
        Press(mo_Form.cmdCompare)
        mo_Form.txtPwd2.Text = "wrong"
        Assert.StartsWith("xError Message: ", Press(mo_Form.cmdSet).Single())
        mo_Form.txtPwd2.Text = Password
        Assert.EndsWith(": 成功建立连接", Press(mo_Form.cmdSet).Single())
    End Sub

    <Fact>
    Public Sub CompareListsSharedOnlyInOneAndDifferingObjects()
        ' Tables are switched off and the other four kinds on, so the compare fills only the view,
        ' procedure, function and trigger boxes.
        mo_Form.chkTable.Checked = False
        mo_Form.chkView.Checked = True : mo_Form.chkProc.Checked = True : mo_Form.chkFunc.Checked = True : mo_Form.chkTrigger.Checked = True
        Press(mo_Form.cmdSet)
        Assert.StartsWith("提示: 已完成数据库比较", Press(mo_Form.cmdCompare).Single())

        ' View, procedure and function lists join names with "|" and end with a count line, "总共( n
        ' )个"; here each view box holds one name.
        Assert.StartsWith("v_both|" & vbCrLf & "总共( 1 )个", mo_Form.txtSameView.Text)
        Assert.StartsWith("v_only1|" & vbCrLf & "总共( 1 )个", mo_Form.txtdb1View.Text)
        Assert.StartsWith("v_only2|" & vbCrLf & "总共( 1 )个", mo_Form.txtdb2View.Text)
        ' v_both's definition differs; the name is listed without a stray line-break character.
        Assert.StartsWith("v_both 相同但不一致  ", mo_Form.txtNotSameView.Text)
        ' p_both and p_common are both shared, but only p_both is also listed as differing.
        Assert.StartsWith("p_both|p_common|" & vbCrLf & "总共( 2 )个", mo_Form.txtSameProc.Text)
        Assert.StartsWith("p_only1|", mo_Form.txtdb1Proc.Text)
        Assert.StartsWith("p_only2|", mo_Form.txtdb2Proc.Text)
        Assert.StartsWith("p_both", mo_Form.txtNotSameProc.Text)
        Assert.EndsWith("相同但不一致  " & vbCrLf & "总共( 1 )个", mo_Form.txtNotSameProc.Text)
        Assert.StartsWith("f_both|", mo_Form.txtSameFunc.Text)
        Assert.StartsWith("f_only1|", mo_Form.txtdb1Func.Text)
        ' The differing function box shows the bodies from both sides, one with SELECT 1 and one
        ' with SELECT 2.
        Assert.Contains("SELECT 1", mo_Form.txtNotSameFunc.Text)
        Assert.Contains("SELECT 2", mo_Form.txtNotSameFunc.Text)
        ' Trigger lists put each name on its own line and end with a blank line and "数量:n个",
        ' unlike the "|" lists above.
        Assert.Equal("tr_both" & vbCrLf & vbCrLf & "数量:1个", mo_Form.txtSameTrigger.Text)
        Assert.Equal("tr_only1" & vbCrLf & vbCrLf & "数量:1个", mo_Form.txtdb1Trigger.Text)
        Assert.Equal("tr_only2" & vbCrLf & vbCrLf & "数量:1个", mo_Form.txtdb2Trigger.Text)
        Assert.StartsWith("tr_both" & vbCrLf, mo_Form.txtNotSameTrigger.Text)
    End Sub

    <Fact>
    Public Sub TableCompareListsTablesAndTheColumnsThatDiffer()
        mo_Form.chkTable.Checked = True : mo_Form.chkView.Checked = False
        Press(mo_Form.cmdSet)
        Assert.StartsWith("提示: 已完成数据库比较", Press(mo_Form.cmdCompare).Single())
        Assert.StartsWith("t_both" & vbCrLf, mo_Form.txtSameTable.Text)
        Assert.StartsWith("t_only1" & vbCrLf, mo_Form.txtdb1Table.Text)
        Assert.StartsWith("t_only2" & vbCrLf, mo_Form.txtdb2Table.Text)
        ' The whole text is pinned: t_both differs in name's size (20 against 40) and in the
        ' column extra(4). The closing line counts 1 differing table.
        Assert.Equal("t_both::Db1--    name(20); ;    name(40); extra(4); ;" & vbCrLf & " all is 1 different tables", mo_Form.txtNotSameTable.Text)
    End Sub

    <Fact>
    Public Sub FirstOnlyListsAreFilledWhenDatabase2HasNoneOfAKind()
        ' Every view, procedure, function and trigger of database 2 is dropped. Each first-only
        ' list must then hold all of database 1's objects of that kind: 2 views, 3 procedures, 2
        ' functions and 2 triggers.
        Databases.Run(2, "DROP VIEW v_both, v_only2; DROP PROCEDURE p_both, p_common, p_only2; DROP FUNCTION f_both, f_only2; " &
                         "DROP TRIGGER tr_both ON t_both; DROP TRIGGER tr_only2 ON t_only2;")
        mo_Form.chkTable.Checked = False
        mo_Form.chkView.Checked = True : mo_Form.chkProc.Checked = True : mo_Form.chkFunc.Checked = True : mo_Form.chkTrigger.Checked = True
        Press(mo_Form.cmdSet)
        Press(mo_Form.cmdCompare)
        Assert.Equal("v_both|v_only1|" & vbCrLf & "总共( 2 )个", mo_Form.txtdb1View.Text)
        Assert.Equal("p_both|p_common|p_only1|" & vbCrLf & "总共( 3 )个", mo_Form.txtdb1Proc.Text)
        Assert.Equal("f_both|f_only1|" & vbCrLf & "总共( 2 )个", mo_Form.txtdb1Func.Text)
        Assert.Equal("tr_both" & vbCrLf & "tr_only1" & vbCrLf & vbCrLf & "数量:2个", mo_Form.txtdb1Trigger.Text)
    End Sub

    <Fact>
    Public Sub BuildWritesTheScriptsAndRunSqlBringsDatabase2InLine()
        ' No table or view in both: their build step runs SQL Server's "Select top 0 ... Collate".
        Databases.Run(2, "DROP VIEW v_both; ALTER TABLE t_both RENAME TO t_two; ALTER INDEX t_both_pkey RENAME TO t_two_pkey;")
        Press(mo_Form.cmdSet)
        Assert.StartsWith("提示: 生成用于修改的SQL语句已完成", Press(mo_Form.cmdBuildSql).Single())
        Assert.Contains("CREATE TABLE t_both", mo_Form.txtCreateTableSql.Text)
        Assert.Contains("CREATE TABLE t_only1", mo_Form.txtCreateTableSql.Text)
        Assert.Contains("CREATE OR REPLACE VIEW v_both", mo_Form.txtViewSql.Text)
        Assert.Contains("CREATE OR REPLACE VIEW v_only1", mo_Form.txtViewSql.Text)
        Assert.Contains("PROCEDURE public.p_both()", mo_Form.txtProcSql.Text)
        Assert.Contains("PROCEDURE public.p_only1()", mo_Form.txtProcSql.Text)
        Assert.Contains("FUNCTION public.f_both()", mo_Form.txtFuncSql.Text)
        Assert.Contains("FUNCTION public.f_only1()", mo_Form.txtFuncSql.Text)
        Assert.Contains("CREATE TRIGGER tr_both BEFORE INSERT", mo_Form.txtTriggerSql.Text)
        Assert.Contains("CREATE TRIGGER tr_only1", mo_Form.txtTriggerSql.Text)
        ' p_only2 exists only in database 2, and p_common is shared and not listed as differing,
        ' so the procedure script holds neither.
        Assert.DoesNotContain("p_only2", mo_Form.txtProcSql.Text)
        Assert.DoesNotContain("p_common", mo_Form.txtProcSql.Text)

        ' Each run button must report success once. The name checks below then show what the
        ' scripts created in database 2.
        For Each lo_Button As Button In {mo_Form.cmdCreateTableRunSql, mo_Form.cmdViewRunSql, mo_Form.cmdProcRunSql, mo_Form.cmdFuncRunSql, mo_Form.cmdTriggerRunSql}
            Assert.Equal("信息提示: 更新成功", Press(lo_Button).Single())
        Next
        ' t_both and t_only1 now stand beside database 2's own t_only2 and t_two.
        Assert.Equal("t_both,t_only1,t_only2,t_two", Databases.Names(2, "U"))
        Assert.Equal("v_both,v_only1,v_only2", Databases.Names(2, "V"))
        ' tr_both of database 2 is on t_two, the new one on t_both.
        Assert.Equal("tr_both,tr_both,tr_only1,tr_only2", Databases.Names(2, "TR"))

        ' Read and compare again: what was only in 1 is now in both.
        mo_Form.chkTable.Checked = False : mo_Form.chkProc.Checked = True
        Press(mo_Form.cmdSet)
        Press(mo_Form.cmdCompare)
        Assert.StartsWith("p_both|p_common|p_only1|" & vbCrLf & "总共( 3 )个", mo_Form.txtSameProc.Text)
        ' After the procedure script ran, p_both matches too, so the differing box keeps only its
        ' count line of 0.
        Assert.Equal("总共( 0 )个", mo_Form.txtNotSameProc.Text.Trim())
    End Sub

    <Fact>
    Public Sub BuildGetsThroughWithNoTriggerInDatabase1()
        ' Database 1 is left with no trigger, so the trigger script must come out empty while the
        ' build still reports success.
        Databases.Run(1, "DROP TRIGGER tr_both ON t_both; DROP TRIGGER tr_only1 ON t_only1;")
        Databases.Run(2, "DROP VIEW v_both; DROP TABLE t_both;")
        Press(mo_Form.cmdSet)
        Assert.StartsWith("提示: 生成用于修改的SQL语句已完成", Press(mo_Form.cmdBuildSql).Single())
        Assert.Equal("", mo_Form.txtTriggerSql.Text)
    End Sub

    <Fact>
    Public Sub RunSqlSaysWhenNoRowChanged()
        Press(mo_Form.cmdSet)
        ' WHERE false matches no row, so the statement changes 0 rows, which the window must
        ' report as "未更新到数据" rather than as success.
        mo_Form.txtNewFieldSql.Text = "UPDATE t_only2 SET id = 1 WHERE false"
        Assert.Equal("信息提示: 未更新到数据", Press(mo_Form.cmdNewFieldRunSql).Single())
    End Sub

    <Fact>
    Public Sub SavedFieldsComeBackWhenTheWindowOpens()
        ' Two check boxes are set before saving so the test can see that they come back in the new
        ' window.
        mo_Form.chkType.Checked = True : mo_Form.chkProc.Checked = True
        Press(mo_Form.cmdSet)
        Press(mo_Form.cmdSavePara)
        mo_Form.Close()
        ' A new window is opened after the save; every connection field and both check boxes must
        ' come back from the saved file.
        Dim lo_Form As New frmDbCompare
        lo_Form.Show()
        Assert.Equal({Server, User, Password, "dbtool_cmp1", Server, User, Password, "dbtool_cmp2"},
                     {lo_Form.txtSrv.Text, lo_Form.txtUser.Text, lo_Form.txtPwd.Text, lo_Form.cboDb.Text,
                      lo_Form.txtSrv2.Text, lo_Form.txtUser2.Text, lo_Form.txtPwd2.Text, lo_Form.cboDb2.Text})
        Assert.True(lo_Form.chkType.Checked And lo_Form.chkProc.Checked)
        lo_Form.Close()
        Dim ls_File As String = Path.Combine(Art.Base.SafeCert.TSafeCert.GetPath(), "dbCompare.xml")
        Dim ls_Saved As String = File.ReadAllText(ls_File)
        ' The saved file is deleted, so a later test's window does not open with these fields.
        File.Delete(ls_File)
        ' The passwords are not in the file as plain text.
        Assert.DoesNotContain("Passwd1=""" & Password & """", ls_Saved)
        Assert.DoesNotContain("Passwd2=""" & Password & """", ls_Saved)
    End Sub

    <Fact>
    Public Sub ReadTablesSaysItIsNotOpen()
        ' The read-tables button must answer with a single "not open" notice.
        Assert.Equal("提示：: 此功能暂不开放...", Press(mo_Form.cmdTable).Single())
    End Sub

End Class
