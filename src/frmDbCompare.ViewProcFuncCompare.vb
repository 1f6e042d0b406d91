' Compares the views, stored procedures and functions of two connected databases and writes the
' results into the form's text boxes. Each of the three methods takes the object names of one type
' code from mo_Table1 and mo_Table2 and splits them into names found only in the first, only in
' the second, and in both. Each group is shown as a pipe-joined list with a total line. For each
' shared name the method then fetches definitions through mo_SqlHandle1 and mo_SqlHandle2 and
' lists the names whose definitions differ. All three methods do nothing unless mb_Connected is
' set, and each brackets its work with start and end markers appended to txtHelp.
Option Strict Off
Option Explicit On

Imports Art.Base.Database


Partial Public Class frmDbCompare
    Inherits System.Windows.Forms.Form

    Private Sub ViewCompare()
        ' Without a connection nothing is written, not even the start marker in txtHelp.
        If mb_Connected = False Then
            Exit Sub
        End If

        txtHelp.Text += "[View]" + vbCrLf
        Dim ls_Same As String = ""
        Dim ls_db1, ls_db2, ls_SameTree As String
        ' The list starts with a line break, so every name sits between two of them.
        ls_SameTree = vbCrLf
        ls_db1 = ""
        ls_db2 = ""
        Dim li_Count1, li_Count2, li_SameCount As Integer
        li_Count1 = 0
        li_Count2 = 0
        li_SameCount = 0
        Dim lo_Row As DataRow
        For Each lo_Row In mo_Table1.Select("Type = 'V'")
            li_Count1 += 1
            ls_SameTree &= lo_Row("name") & vbCrLf
        Next

        For Each lo_Row In mo_Table2.Select("Type = 'V'")
            li_Count2 += 1

            ' Searching for the name with a line break on each side matches whole entries only, so
            ' B is not found inside AB.
            If InStr(1, ls_SameTree, vbCrLf & lo_Row("name") & vbCrLf) = 0 Then
                ls_db2 &= lo_Row("name") & vbCrLf
            Else
                li_SameCount += 1

                ls_Same &= lo_Row("name") & vbCrLf

                ' Removing each matched name leaves ls_SameTree holding only the first-only names
                ' once the loop ends. For example, with views A and B in the first database and B
                ' and C in the second, the tree goes from CrLf A CrLf B CrLf to CrLf A CrLf. That
                ' leaves ls_Same as B, ls_db2 as C, and the trimmed first-only list as A.
                ls_SameTree = Replace(ls_SameTree, vbCrLf & lo_Row("name") & vbCrLf, vbCrLf)
            End If
        Next
        ' Drops the leading line break, also when the second database has no views.
        ls_db1 = Strings.Right(ls_SameTree, Len(ls_SameTree) - 2)

        ' Each box shows the names joined by "|", with a trailing "|" from the last line break,
        ' then a total line. The one-sided totals are the per-database counts minus the shared
        ' count.
        txtSameView.Text = Replace(ls_Same, vbCrLf, "|") + vbCrLf + "总共( " + CType(li_SameCount, String) + " )个"

        txtdb1View.Text = Replace(ls_db1, vbCrLf, "|") + vbCrLf + "总共( " + CType(li_Count1 - li_SameCount, String) + " )个"

        txtdb2View.Text = Replace(ls_db2, vbCrLf, "|") + vbCrLf + "总共( " + CType(li_Count2 - li_SameCount, String) + " )个"

        ' With no shared names, the box for differing objects is emptied and the method ends here.
        If ls_Same = "" Then
            txtNotSameView.Text = ""
            txtHelp.Text += "[View] 结束" + vbCrLf
            Exit Sub
        End If

        ' Drops the last line break, both of its characters.
        ls_Same = Strings.Left(ls_Same, Len(ls_Same) - 2)

        Dim lts_Same() As String
        lts_Same = Split(ls_Same, vbCrLf)

        ls_db1 = ""
        Dim ls_check As String
        Dim lo_db1Table, lo_db2Table As DataTable
        Dim ls_db1Sql As String
        Dim ls_db2Sql As String
        li_Count2 = 0
        ' li_Count1 is reused here as the array index, and li_Count2, reset above, now counts the
        ' mismatched views.
        For li_Count1 = LBound(lts_Same) To UBound(lts_Same)

            If lts_Same(li_Count1) <> "" Then
                ' The condition 1=2 is always false, so each query returns no rows and only the
                ' column layout of the view.
                ls_check = "select * from " + lts_Same(li_Count1) + " where 1=2"

                lo_db1Table = mo_SqlHandle1.GetDataTableBySql(ls_check)
                lo_db2Table = mo_SqlHandle2.GetDataTableBySql(ls_check)

                ' Both definitions are fetched for every shared view, whether or not the column
                ' layouts match.
                ls_db1Sql = mo_SqlHandle1.GetCreateViewSql(lts_Same(li_Count1))
                ls_db2Sql = mo_SqlHandle2.GetCreateViewSql(lts_Same(li_Count1))

                ' A view is reported when its column layout or its definition text differs.
                If CompareTwoTable(lo_db1Table, lo_db2Table) = False Or ls_db1Sql <> ls_db2Sql Then


                    ' Entries are run together on one line, separated only by trailing spaces. Or
                    ' evaluates both of its sides, so CompareTwoTable has already run for this
                    ' view before the two field-name fields are read and appended when non-empty.
                    ls_db1 = ls_db1 + lts_Same(li_Count1) + " 相同但不一致  "
                    If ms_FieldOneNames <> "" Then
                        ls_db1 += Space(4) + ms_FieldOneNames + " 字段 "
                    End If

                    If ms_FieldTwoNames <> "" Then
                        ls_db1 += Space(4) + ms_FieldTwoNames + " 字段 "
                    End If

                    li_Count2 += 1
                End If

                ' Releases this view's schema tables before the next name reassigns both
                ' variables.
                lo_db1Table.Dispose()
                lo_db1Table = Nothing
                lo_db2Table.Dispose()
                lo_db2Table = Nothing
            End If


        Next

        ' The total shown here counts only the mismatched views, not all shared ones.
        txtNotSameView.Text = ls_db1 + vbCrLf + "总共( " + CType(li_Count2, String) + " )个"

        txtHelp.Text += "[View] 结束" + vbCrLf
    End Sub

    ''' <summary>
    ''' Uses the same name split as ViewCompare for type 'P'. A shared procedure counts as differing
    ''' only when the GetCreateProcSql texts differ; columns are not checked.
    ''' </summary>
    Private Sub ProcCompare()
        If mb_Connected = False Then
            Exit Sub
        End If

        txtHelp.Text += "[Proc]" + vbCrLf
        Dim ls_Same As String = ""
        Dim ls_db1, ls_db2, ls_SameTree As String
        ls_SameTree = vbCrLf
        ls_db1 = ""
        ls_db2 = ""
        Dim li_Count1, li_Count2, li_SameCount As Integer
        li_Count1 = 0
        li_Count2 = 0
        li_SameCount = 0
        Dim lo_Row As DataRow
        For Each lo_Row In mo_Table1.Select("Type = 'P'")
            li_Count1 += 1
            ls_SameTree &= lo_Row("name") & vbCrLf

        Next

        For Each lo_Row In mo_Table2.Select("Type = 'P'")
            li_Count2 += 1

            If InStr(1, ls_SameTree, vbCrLf & lo_Row("name") & vbCrLf) = 0 Then
                ls_db2 &= lo_Row("name") & vbCrLf
            Else
                li_SameCount += 1

                ls_Same &= lo_Row("name") & vbCrLf

                ls_SameTree = Replace(ls_SameTree, vbCrLf & lo_Row("name") & vbCrLf, vbCrLf)
            End If
        Next
        ' Drops the leading line break of the first-only list, as in ViewCompare.
        ls_db1 = Strings.Right(ls_SameTree, Len(ls_SameTree) - 2)

        txtSameProc.Text = Replace(ls_Same, vbCrLf, "|") + vbCrLf + "总共( " + CType(li_SameCount, String) + " )个"

        txtdb1Proc.Text = Replace(ls_db1, vbCrLf, "|") + vbCrLf + "总共( " + CType(li_Count1 - li_SameCount, String) + " )个"

        txtdb2Proc.Text = Replace(ls_db2, vbCrLf, "|") + vbCrLf + "总共( " + CType(li_Count2 - li_SameCount, String) + " )个"

        If ls_Same = "" Then
            txtNotSameProc.Text = ""
            txtHelp.Text += "[Proc] 结束" + vbCrLf
            Exit Sub
        End If

        ls_Same = Strings.Left(ls_Same, Len(ls_Same) - 2)

        Dim lts_Same() As String
        lts_Same = Split(ls_Same, vbCrLf)

        ls_db1 = ""

        Dim ls_db1Sql As String
        Dim ls_db2Sql As String
        li_Count2 = 0
        For li_Count1 = LBound(lts_Same) To UBound(lts_Same)

            If lts_Same(li_Count1) <> "" Then
                ls_db1Sql = mo_SqlHandle1.GetCreateProcSql(lts_Same(li_Count1))
                ls_db2Sql = mo_SqlHandle2.GetCreateProcSql(lts_Same(li_Count1))

                If ls_db1Sql <> ls_db2Sql Then
                    ' Only the name is recorded for a differing procedure.
                    ls_db1 = ls_db1 + lts_Same(li_Count1) + " 相同但不一致  "
                    li_Count2 += 1

                End If
            End If


        Next

        txtNotSameProc.Text = ls_db1 + vbCrLf + "总共( " + CType(li_Count2, String) + " )个"

        txtHelp.Text += "[Proc] 结束" + vbCrLf
    End Sub

    ''' <summary>
    ''' Uses the same name split for type 'FN', then compares the GetCreateFuncSql texts of each
    ''' shared function.
    ''' </summary>
    Private Sub FuncCompare()
        If mb_Connected = False Then
            Exit Sub
        End If

        txtHelp.Text += "[Func]" + vbCrLf
        Dim ls_Same As String = ""
        Dim ls_db1, ls_db2, ls_SameTree As String
        ls_SameTree = vbCrLf
        ls_db1 = ""
        ls_db2 = ""
        Dim li_Count1, li_Count2, li_SameCount As Integer
        li_Count1 = 0
        li_Count2 = 0
        li_SameCount = 0
        Dim lo_Row As DataRow
        For Each lo_Row In mo_Table1.Select("Type = 'FN'")
            li_Count1 += 1
            ls_SameTree &= lo_Row("name") & vbCrLf

        Next

        For Each lo_Row In mo_Table2.Select("Type = 'FN'")
            li_Count2 += 1

            If InStr(1, ls_SameTree, vbCrLf & lo_Row("name") & vbCrLf) = 0 Then
                ls_db2 &= lo_Row("name") & vbCrLf
            Else
                li_SameCount += 1

                ls_Same &= lo_Row("name") & vbCrLf

                ls_SameTree = Replace(ls_SameTree, vbCrLf & lo_Row("name") & vbCrLf, vbCrLf)
            End If
        Next
        ls_db1 = Strings.Right(ls_SameTree, Len(ls_SameTree) - 2)

        txtSameFunc.Text = Replace(ls_Same, vbCrLf, "|") + vbCrLf + "总共( " + CType(li_SameCount, String) + " )个"

        txtdb1Func.Text = Replace(ls_db1, vbCrLf, "|") + vbCrLf + "总共( " + CType(li_Count1 - li_SameCount, String) + " )个"

        txtdb2Func.Text = Replace(ls_db2, vbCrLf, "|") + vbCrLf + "总共( " + CType(li_Count2 - li_SameCount, String) + " )个"

        If ls_Same = "" Then
            txtNotSameFunc.Text = ""
            txtHelp.Text += "[Func] 结束" + vbCrLf
            Exit Sub
        End If

        ls_Same = Strings.Left(ls_Same, Len(ls_Same) - 2)

        Dim lts_Same() As String
        lts_Same = Split(ls_Same, vbCrLf)

        ls_db1 = ""
        Dim ls_funcName As String
        Dim ls_db1Sql As String
        Dim ls_db2Sql As String
        li_Count2 = 0
        For li_Count1 = LBound(lts_Same) To UBound(lts_Same)

            If lts_Same(li_Count1) <> "" Then
                ' Unlike the view and procedure branches, GetCreateFuncSql receives the shared
                ' name prefixed with "select * from " rather than the bare name.
                ls_funcName = "select * from " + lts_Same(li_Count1)
                ls_db1Sql = mo_SqlHandle1.GetCreateFuncSql(ls_funcName)
                ls_db2Sql = mo_SqlHandle2.GetCreateFuncSql(ls_funcName)

                If ls_db1Sql <> ls_db2Sql Then
                    ' For a differing function, both definition texts are appended back to back in
                    ' place of its name, so the box holds the raw texts followed by the mismatch
                    ' count.
                    ls_db1 = ls_db1 + ls_db1Sql + ls_db2Sql
                    li_Count2 += 1

                End If
            End If


        Next

        txtNotSameFunc.Text = ls_db1 + vbCrLf + "总共( " + CType(li_Count2, String) + " )个"

        txtHelp.Text += "[Func] 结束" + vbCrLf
    End Sub
End Class
