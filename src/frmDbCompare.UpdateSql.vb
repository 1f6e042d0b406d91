Imports Art.Base.Database
Partial Public Class frmDbCompare
    Inherits System.Windows.Forms.Form


    '
    ' БэБрМ­
    '
    Private Sub TableUpdateSql()
        txtCreateTableSql.Text = ""
        txtNewFieldSql.Text = ""
        txtEditFieldSql.Text = ""
        If Not mb_Connected Then Exit Sub
        txtHelp.Text &= "Ёя.ЩњГЩБэБрМ­SQLгяОф......" & vbCrLf
        Dim TmpName1 As String = "", TmpName2 As String = "", TmpString As String = ""
        Dim sCodeString As String = ""
        Dim TmpRow1 As DataRow, TmpRow2 As DataRow
        Dim TmpI As Int32 = 0, TmpI1 As Int32 = 0, TmpI2 As Int32 = 0

        sCodeString = " ТыЪРОЃОЎаС"

        ' Collects database 1 names of tables and views, each followed by the marker string, so a
        ' name can be found later by searching for it with markers on both sides; the list starts
        ' with a space and the marker, so the first name has one before it too. Views are
        ' counted here as well as user tables.
        For Each TmpRow1 In mo_Table1.Select("type='U' OR type='V'")
            TmpI1 += 1
            sCodeString &= TmpRow1("name") & "ТыЪРОЃОЎаС"
        Next
        For Each TmpRow2 In mo_Table2.Select("type='U' OR type='V'")
            TmpI2 += 1
            ' InStr returns 0 when the name is absent. Names found only in database 2 go to
            ' TmpString. Names in both go to TmpName1 as a space-separated list.
            If InStr(1, sCodeString, "ТыЪРОЃОЎаС" & TmpRow2("name") & "ТыЪРОЃОЎаС") = 0 Then
                TmpString &= TmpRow2("name") & "ТыЪРОЃОЎаС"
            Else
                TmpI += 1
                TmpName1 &= TmpRow2("name") & " "
                ' Each name found in both is cut out of the database 1 list and replaced by one
                ' marker, so its neighbours keep theirs and the remainder holds only names missing
                ' from database 2.
                sCodeString = Replace(sCodeString, "ТыЪРОЃОЎаС" & TmpRow2("name") & "ТыЪРОЃОЎаС", "ТыЪРОЃОЎаС")
            End If
        Next

        ' Drops the first character. The rest is the list of database 1 names not matched in
        ' database 2.
        TmpName2 = Strings.Right(sCodeString, Len(sCodeString) - 1)

        Dim TmpString2 As String

        txtHelp.Text &= "  Ёё.ЩњГЩНЈБэSQLгяОф......" & vbCrLf
        TmpString2 = "--БэжЦзїROWSGUIDCOLЪє--" & vbCrLf
        ' When checked, database 2 is the source: scripts come from handle 2 and cover objects
        ' that exist only there. Otherwise database 1 is the source.
        If chkType.Checked Then
            txtCreateTableSql.Text = TmpString2 & mo_SqlHandle2.GetCreateTableSql(TmpString)
        Else
            txtCreateTableSql.Text = TmpString2 & mo_SqlHandle1.GetCreateTableSql(TmpName2)
        End If
        If TmpName1 <> "" Then
            txtHelp.Text &= "  Ёё.ЩњГЩБэаТдізжЖЮSQLгяОф......" & vbCrLf
            TmpString2 = "--ЛљЕафЖЎцБэЃЌзЊЖЈЙ§ћЃЌзЊЖЈЙ§ћЃЌЭтMapИФБф--" & vbCrLf
            ' TmpName1 ends with a space, so Split yields a trailing empty element, which the
            ' check below skips.
            Dim TmpAry() As String = Split(TmpName1)
            For TmpI = LBound(TmpAry) To UBound(TmpAry)
                If TmpAry(TmpI) <> "" Then
                    ' TOP 0 with a false WHERE returns the column structure with no rows, which is
                    ' all the comparison needs.
                    Dim TmpSql As String = "Select top 0 * From " & TmpAry(TmpI) & " Collate Chinese_PRC_CI_AS Where 1=2"
                    If chkType.Checked Then
                        ' The source database's handle compares its own definition against the
                        ' other side's columns.
                        Dim Tmpdt As DataTable = mo_SqlHandle1.GetDataTableBySql(TmpSql)
                        TmpString2 &= mo_SqlHandle2.CompareTwoTableSql(TmpAry(TmpI), Tmpdt)
                    Else
                        Dim Tmpdt As DataTable = mo_SqlHandle2.GetDataTableBySql(TmpSql)
                        TmpString2 &= mo_SqlHandle1.CompareTwoTableSql(TmpAry(TmpI), Tmpdt)
                    End If
                End If
            Next
            txtNewFieldSql.Text = TmpString2
            txtHelp.Text &= "  Ёё.ЩњГЩБэИФБфзжЖЮSQLгяОф......" & vbCrLf
            TmpString2 = "--ИФБфзжЖЮФЌШЯжЕЃЌLenЕШЃЌЗДЩњаЭ--"
            If chkType.Checked Then
                ' Takes the whole space-separated list of shared names at once.
                txtEditFieldSql.Text = TmpString2 & mo_SqlHandle2.CompareTableUpdateSql(TmpName1, mo_SqlHandle1)
            Else
                txtEditFieldSql.Text = TmpString2 & mo_SqlHandle1.CompareTableUpdateSql(TmpName1, mo_SqlHandle2)
            End If
        End If
        txtHelp.Text &= "  Ёё.БэБрМ­SQLжДааЭъБЯ......" & vbCrLf
    End Sub


    '
    ' ЪгЭМБрМ­
    '
    Private Sub ViewUpdateSql()
        ' Output is cleared before the connection check, so an old script never stays on screen
        ' after a failed run.
        txtViewSql.Text = ""
        If Not mb_Connected Then Exit Sub
        txtHelp.Text &= "Ёя.ЩњГЩЪгЭМБрМ­SQLгяОф......" & vbCrLf
        Dim TmpName1 As String = "", TmpName2 As String = "", TmpString As String = ""
        Dim sCodeString As String = ""
        Dim TmpRow1 As DataRow, TmpRow2 As DataRow
        Dim TmpI As Int32 = 0, TmpI1 As Int32 = 0, TmpI2 As Int32 = 0
        Dim TmpArr() As String
        Dim Tmpdt1, Tmpdt2 As DataTable

        sCodeString = " ТыЪРОЃОЎаС"

        For Each TmpRow1 In mo_Table1.Select("type='V'")
            TmpI1 += 1
            sCodeString &= TmpRow1("name") & "ТыЪРОЃОЎаС"
        Next
        For Each TmpRow2 In mo_Table2.Select("type='V'")
            TmpI2 += 1
            If InStr(1, sCodeString, "ТыЪРОЃОЎаС" & TmpRow2("name") & "ТыЪРОЃОЎаС") = 0 Then
                TmpString &= TmpRow2("name") & "ТыЪРОЃОЎаС"
            Else
                TmpI += 1
                TmpName1 &= TmpRow2("name") & " "
                sCodeString = Replace(sCodeString, "ТыЪРОЃОЎаС" & TmpRow2("name") & "ТыЪРОЃОЎаС", "ТыЪРОЃОЎаС")
            End If
        Next

        TmpName2 = Strings.Right(sCodeString, Len(sCodeString) - 1)
        ' Reused below to collect the names of shared views whose columns differ.
        sCodeString = ""

        If TmpName1 <> "" Then
            ' Trims the trailing space before splitting.
            TmpName1 = Strings.Left(TmpName1, Len(TmpName1) - 1)
            TmpArr = Split(TmpName1)
            For TmpI = LBound(TmpArr) To UBound(TmpArr)
                If TmpArr(TmpI) <> "" Then
                    Dim sSql As String = "Select top 0 * From " & TmpArr(TmpI) & " Collate Chinese_PRC_CI_AS Where 1=2"
                    Tmpdt1 = mo_SqlHandle1.GetDataTableBySql(sSql)
                    Tmpdt2 = mo_SqlHandle2.GetDataTableBySql(sSql)
                    ' Views are compared only by their result columns, not by their definition
                    ' text.
                    If Not CompareTwoTable(Tmpdt1, Tmpdt2) Then
                        sCodeString &= TmpArr(TmpI) & ","
                    End If
                    ' Both tables are disposed after each view, so only one pair is held at a
                    ' time.
                    Tmpdt1.Dispose() : Tmpdt1 = Nothing
                    Tmpdt2.Dispose() : Tmpdt2 = Nothing
                End If
            Next
        End If

        If chkType.Checked Then
            ' Views to recreate are the missing ones plus the changed ones. The missing-name list
            ' is joined to the changed-name list without any separator between them.
            txtViewSql.Text = mo_SqlHandle2.GetCreateViewSql(TmpString & sCodeString)
        Else
            txtViewSql.Text = mo_SqlHandle1.GetCreateViewSql(TmpName2 & sCodeString)
        End If
        txtHelp.Text &= "  Ёё.ЪгЭМБрМ­SQLжДааЭъБЯ......" & vbCrLf
    End Sub


    '
    ' ДцДЂЙ§ЪББрМ­
    '
    Private Sub ProcUpdateSql()
        txtProcSql.Text = ""
        If Not mb_Connected Then Exit Sub
        txtHelp.Text &= "Ёя.ЩњГЩДцДЂЙ§ЪББрМ­SQLгяОф......" & vbCrLf
        Dim TmpName1 As String = "", TmpName2 As String = "", TmpString As String = ""
        Dim sCodeString As String = ""
        Dim TmpRow1 As DataRow, TmpRow2 As DataRow
        Dim TmpI As Int32 = 0, TmpI1 As Int32 = 0, TmpI2 As Int32 = 0
        Dim TmpArr() As String
        Dim Tmpstring1, Tmpstring2 As String

        sCodeString = " ТыЪРОЃОЎаС"

        For Each TmpRow1 In mo_Table1.Select("type='P'")
            TmpI1 += 1
            sCodeString &= TmpRow1("name") & "ТыЪРОЃОЎаС"
        Next
        For Each TmpRow2 In mo_Table2.Select("type='P'")
            TmpI2 += 1
            If InStr(1, sCodeString, "ТыЪРОЃОЎаС" & TmpRow2("name") & "ТыЪРОЃОЎаС") = 0 Then
                TmpString &= TmpRow2("name") & "ТыЪРОЃОЎаС"
            Else
                TmpI += 1
                TmpName1 &= TmpRow2("name") & " "
                sCodeString = Replace(sCodeString, "ТыЪРОЃОЎаС" & TmpRow2("name") & "ТыЪРОЃОЎаС", "ТыЪРОЃОЎаС")
            End If
        Next

        TmpName2 = Strings.Right(sCodeString, Len(sCodeString) - 1)
        ' Reused below to hold the full create scripts of changed procedures, not names.
        sCodeString = ""

        If TmpName1 <> "" Then
            TmpName1 = Strings.Left(TmpName1, Len(TmpName1) - 1)
            TmpArr = Split(TmpName1)
            For TmpI = LBound(TmpArr) To UBound(TmpArr)
                If TmpArr(TmpI) <> "" Then
                    Tmpstring1 = mo_SqlHandle1.GetCreateProcSql(TmpArr(TmpI))
                    Tmpstring2 = mo_SqlHandle2.GetCreateProcSql(TmpArr(TmpI))
                    ' Procedures count as changed when their generated create script text differs
                    ' in any way. The source side's script is kept.
                    If Tmpstring1 <> Tmpstring2 Then
                        If chkType.Checked = True Then
                            sCodeString &= Tmpstring2
                        Else
                            sCodeString &= Tmpstring1
                        End If
                    End If
                End If
            Next
        End If

        If chkType.Checked Then
            ' Create scripts for missing procedures come first, followed by scripts for changed
            ' ones.
            txtProcSql.Text = mo_SqlHandle2.GetCreateProcSql(TmpString) & sCodeString
        Else
            txtProcSql.Text = mo_SqlHandle1.GetCreateProcSql(TmpName2) & sCodeString
        End If
        txtHelp.Text &= "  Ёё.ДцДЂЙ§ЪББрМ­SQLжДааЭъБЯ......" & vbCrLf
    End Sub


    '
    ' КЏЪ§БрМ­
    '
    Private Sub FuncUpdateSql()
        txtFuncSql.Text = ""
        If Not mb_Connected Then Exit Sub
        txtHelp.Text &= "Ёя.ЩњГЩКЏЪ§БрМ­SQLгяОф......" & vbCrLf
        Dim TmpName1 As String = "", TmpName2 As String = "", TmpString As String = ""
        Dim sCodeString As String = ""
        Dim TmpRow1 As DataRow, TmpRow2 As DataRow
        Dim TmpI As Int32 = 0, TmpI1 As Int32 = 0, TmpI2 As Int32 = 0
        Dim TmpArr() As String
        Dim Tmpstring1, Tmpstring2 As String

        sCodeString = " ТыЪРОЃОЎаС"

        For Each TmpRow1 In mo_Table1.Select("type='FN'")
            TmpI1 += 1
            sCodeString &= TmpRow1("name") & "ТыЪРОЃОЎаС"
        Next
        For Each TmpRow2 In mo_Table2.Select("type='FN'")
            TmpI2 += 1
            If InStr(1, sCodeString, "ТыЪРОЃОЎаС" & TmpRow2("name") & "ТыЪРОЃОЎаС") = 0 Then
                TmpString &= TmpRow2("name") & "ТыЪРОЃОЎаС"
            Else
                TmpI += 1
                TmpName1 &= TmpRow2("name") & " "
                sCodeString = Replace(sCodeString, "ТыЪРОЃОЎаС" & TmpRow2("name") & "ТыЪРОЃОЎаС", "ТыЪРОЃОЎаС")
            End If
        Next

        TmpName2 = Strings.Right(sCodeString, Len(sCodeString) - 1)
        sCodeString = ""

        If TmpName1 <> "" Then
            TmpName1 = Strings.Left(TmpName1, Len(TmpName1) - 1)
            TmpArr = Split(TmpName1)
            For TmpI = LBound(TmpArr) To UBound(TmpArr)
                If TmpArr(TmpI) <> "" Then
                    Tmpstring1 = mo_SqlHandle1.GetCreateFuncSql(TmpArr(TmpI))
                    Tmpstring2 = mo_SqlHandle2.GetCreateFuncSql(TmpArr(TmpI))
                    ' Functions follow the same rule as procedures: any difference in script text
                    ' marks them as changed.
                    If Tmpstring1 <> Tmpstring2 Then
                        If chkType.Checked = True Then
                            sCodeString &= Tmpstring2
                        Else
                            sCodeString &= Tmpstring1
                        End If
                    End If
                End If
            Next
        End If

        If chkType.Checked Then
            txtFuncSql.Text = mo_SqlHandle2.GetCreateFuncSql(TmpString) & sCodeString
        Else
            txtFuncSql.Text = mo_SqlHandle1.GetCreateFuncSql(TmpName2) & sCodeString
        End If
        txtHelp.Text &= "  Ёё.КЏЪ§БрМ­SQLжДааЭъБЯ......" & vbCrLf
    End Sub


End Class
