' Builds SQL scripts that bring one database's objects in line with the other's, and writes one
' text box per object kind: tables, views, stored procedures and functions (rows typed U, V, P and
' FN in mo_Table1 and mo_Table2). Each of the four subs sorts names into three groups with a
' marker-delimited string search: only in database 1, only in database 2, and in both. chkType
' picks the direction: when checked, scripts come from mo_SqlHandle2 for objects only database 2
' has; when unchecked, they come from mo_SqlHandle1 for objects only database 1 has. Each sub
' clears its output first, stops unless mb_Connected is set, and appends progress lines to
' txtHelp.
Imports Art.Base.Database
Partial Public Class frmDbCompare
    Inherits System.Windows.Forms.Form


    '
    ' БэБрМ­
    '
    Private Sub TableUpdateSql()
        ' All three outputs are cleared before the connection check, so a run without a connection
        ' leaves them empty instead of showing old scripts.
        txtCreateTableSql.Text = ""
        txtNewFieldSql.Text = ""
        txtEditFieldSql.Text = ""
        If Not mb_Connected Then Exit Sub
        txtHelp.Text &= "Ёя.ЩњГЩБэБрМ­SQLгяОф......" & vbCrLf
        Dim ls_SameNames As String = "", ls_db1Names As String = "", ls_db2Names As String = ""
        Dim ls_Temp As String = ""
        Dim lo_Row1 As DataRow, lo_Row2 As DataRow
        Dim li_Index As Int32 = 0

        ' The database 1 list is seeded with a space and the marker; Strings.Right later drops
        ' just that space, so the finished list starts with the marker.
        ls_Temp = " ТыЪРОЃОЎаС"

        ' Collects database 1 names of tables and views, each followed by the marker string, so a
        ' name can be found later by searching for it with markers on both sides; the list starts
        ' with a space and the marker, so the first name has one before it too. Views are
        ' listed here as well as user tables.
        For Each lo_Row1 In mo_Table1.Select("type='U' OR type='V'")
            ls_Temp &= lo_Row1("name") & "ТыЪРОЃОЎаС"
        Next
        For Each lo_Row2 In mo_Table2.Select("type='U' OR type='V'")
            ' InStr returns 0 when the name is absent. Names found only in database 2 go to
            ' ls_db2Names. Names in both go to ls_SameNames as a space-separated list.
            If InStr(1, ls_Temp, "ТыЪРОЃОЎаС" & lo_Row2("name") & "ТыЪРОЃОЎаС") = 0 Then
                ls_db2Names &= lo_Row2("name") & "ТыЪРОЃОЎаС"
            Else
                ls_SameNames &= lo_Row2("name") & " "
                ' Each name found in both is cut out of the database 1 list and replaced by one
                ' marker, so its neighbours keep theirs and the remainder holds only names missing
                ' from database 2.
                ls_Temp = Replace(ls_Temp, "ТыЪРОЃОЎаС" & lo_Row2("name") & "ТыЪРОЃОЎаС", "ТыЪРОЃОЎаС")
            End If
        Next

        ' Example, writing M for the marker: database 1 has A and B, and database 2 has B and C.
        ' The seed grows to " MAMBM". B is found, so ls_SameNames becomes "B " and the seed
        ' shrinks to " MAM". C is absent, so ls_db2Names becomes "CM". Dropping the first
        ' character gives ls_db1Names "MAM".
        ls_db1Names = Strings.Right(ls_Temp, Len(ls_Temp) - 1)

        Dim ls_Script As String

        txtHelp.Text &= "  Ёё.ЩњГЩНЈБэSQLгяОф......" & vbCrLf
        ls_Script = "--БэжЦзїROWSGUIDCOLЪє--" & vbCrLf
        ' Only the list for the chosen side is scripted here: database 2's names with its handle
        ' when checked, and database 1's otherwise.
        If chkType.Checked Then
            txtCreateTableSql.Text = ls_Script & mo_SqlHandle2.GetCreateTableSql(ls_db2Names)
        Else
            txtCreateTableSql.Text = ls_Script & mo_SqlHandle1.GetCreateTableSql(ls_db1Names)
        End If
        If ls_SameNames <> "" Then
            txtHelp.Text &= "  Ёё.ЩњГЩБэаТдізжЖЮSQLгяОф......" & vbCrLf
            ls_Script = "--ЛљЕафЖЎцБэЃЌзЊЖЈЙ§ћЃЌзЊЖЈЙ§ћЃЌЭтMapИФБф--" & vbCrLf
            ' ls_SameNames ends with a space, so Split yields a trailing empty element, which the
            ' check below skips.
            Dim lts_SameNames() As String = Split(ls_SameNames)
            For li_Index = LBound(lts_SameNames) To UBound(lts_SameNames)
                If lts_SameNames(li_Index) <> "" Then
                    ' Both TOP 0 and the false WHERE condition keep rows out of the result, so the
                    ' DataTable carries only the column layout of the named table.
                    Dim ls_Sql As String = "Select top 0 * From " & lts_SameNames(li_Index) & " Collate Chinese_PRC_CI_AS Where 1=2"
                    ' The layout is read from the opposite database and passed, with the name, to
                    ' the chosen side's CompareTwoTableSql; whatever text it returns is appended
                    ' to the script.
                    If chkType.Checked Then
                        Dim lo_Table As DataTable = mo_SqlHandle1.GetDataTableBySql(ls_Sql)
                        ls_Script &= mo_SqlHandle2.CompareTwoTableSql(lts_SameNames(li_Index), lo_Table)
                    Else
                        Dim lo_Table As DataTable = mo_SqlHandle2.GetDataTableBySql(ls_Sql)
                        ls_Script &= mo_SqlHandle1.CompareTwoTableSql(lts_SameNames(li_Index), lo_Table)
                    End If
                End If
            Next
            ' txtNewFieldSql gets the header plus each appended result, and ls_Script is then
            ' reused for the next section's header.
            txtNewFieldSql.Text = ls_Script
            txtHelp.Text &= "  Ёё.ЩњГЩБэИФБфзжЖЮSQLгяОф......" & vbCrLf
            ls_Script = "--ИФБфзжЖЮФЌШЯжЕЃЌLenЕШЃЌЗДЩњаЭ--"
            If chkType.Checked Then
                ' CompareTableUpdateSql receives the whole space-separated list in one call,
                ' trailing space included, together with the opposite handle.
                txtEditFieldSql.Text = ls_Script & mo_SqlHandle2.CompareTableUpdateSql(ls_SameNames, mo_SqlHandle1)
            Else
                txtEditFieldSql.Text = ls_Script & mo_SqlHandle1.CompareTableUpdateSql(ls_SameNames, mo_SqlHandle2)
            End If
        End If
        txtHelp.Text &= "  Ёё.БэБрМ­SQLжДааЭъБЯ......" & vbCrLf
    End Sub


    '
    ' ЪгЭМБрМ­
    '
    Private Sub ViewUpdateSql()
        txtViewSql.Text = ""
        If Not mb_Connected Then Exit Sub
        txtHelp.Text &= "Ёя.ЩњГЩЪгЭМБрМ­SQLгяОф......" & vbCrLf
        Dim ls_SameNames As String = "", ls_db1Names As String = "", ls_db2Names As String = ""
        Dim ls_Temp As String = ""
        Dim lo_Row1 As DataRow, lo_Row2 As DataRow
        Dim li_Index As Int32 = 0
        Dim lts_SameNames() As String
        Dim lo_Table1, lo_Table2 As DataTable

        ' This uses the same marker scheme as the table sub, but only for rows of type V.
        ls_Temp = " ТыЪРОЃОЎаС"

        For Each lo_Row1 In mo_Table1.Select("type='V'")
            ls_Temp &= lo_Row1("name") & "ТыЪРОЃОЎаС"
        Next
        For Each lo_Row2 In mo_Table2.Select("type='V'")
            If InStr(1, ls_Temp, "ТыЪРОЃОЎаС" & lo_Row2("name") & "ТыЪРОЃОЎаС") = 0 Then
                ls_db2Names &= lo_Row2("name") & "ТыЪРОЃОЎаС"
            Else
                ls_SameNames &= lo_Row2("name") & " "
                ls_Temp = Replace(ls_Temp, "ТыЪРОЃОЎаС" & lo_Row2("name") & "ТыЪРОЃОЎаС", "ТыЪРОЃОЎаС")
            End If
        Next

        ls_db1Names = Strings.Right(ls_Temp, Len(ls_Temp) - 1)
        ' ls_Temp is reused here: once the database 1 list has been taken from it, it is cleared
        ' to collect comma-separated names of shared views whose layouts differ.
        ls_Temp = ""

        If ls_SameNames <> "" Then
            ' Dropping the trailing space means Split yields no empty last element; the empty
            ' check below still guards each entry.
            ls_SameNames = Strings.Left(ls_SameNames, Len(ls_SameNames) - 1)
            lts_SameNames = Split(ls_SameNames)
            For li_Index = LBound(lts_SameNames) To UBound(lts_SameNames)
                If lts_SameNames(li_Index) <> "" Then
                    Dim ls_Sql As String = "Select top 0 * From " & lts_SameNames(li_Index) & " Collate Chinese_PRC_CI_AS Where 1=2"
                    ' Both databases run the same no-row query for the view, so CompareTwoTable
                    ' sees just the two column layouts.
                    lo_Table1 = mo_SqlHandle1.GetDataTableBySql(ls_Sql)
                    lo_Table2 = mo_SqlHandle2.GetDataTableBySql(ls_Sql)
                    ' When CompareTwoTable returns False, the view name is queued with a trailing
                    ' comma, to be scripted along with the views only the chosen side has.
                    If Not CompareTwoTable(lo_Table1, lo_Table2) Then
                        ls_Temp &= lts_SameNames(li_Index) & ","
                    End If
                    ' Each pair of tables is disposed inside the loop, so only one pair is held at
                    ' a time.
                    lo_Table1.Dispose() : lo_Table1 = Nothing
                    lo_Table2.Dispose() : lo_Table2 = Nothing
                End If
            Next
        End If

        ' The chosen side's marker-separated list is joined directly to the comma-separated
        ' changed names and passed to GetCreateViewSql as a single string.
        If chkType.Checked Then
            txtViewSql.Text = mo_SqlHandle2.GetCreateViewSql(ls_db2Names & ls_Temp)
        Else
            txtViewSql.Text = mo_SqlHandle1.GetCreateViewSql(ls_db1Names & ls_Temp)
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
        Dim ls_SameNames As String = "", ls_db1Names As String = "", ls_db2Names As String = ""
        Dim ls_Temp As String = ""
        Dim lo_Row1 As DataRow, lo_Row2 As DataRow
        Dim li_Index As Int32 = 0
        Dim lts_SameNames() As String
        Dim ls_Sql1, ls_Sql2 As String

        ' This uses the same name split as the table sub, applied to rows of type P.
        ls_Temp = " ТыЪРОЃОЎаС"

        For Each lo_Row1 In mo_Table1.Select("type='P'")
            ls_Temp &= lo_Row1("name") & "ТыЪРОЃОЎаС"
        Next
        For Each lo_Row2 In mo_Table2.Select("type='P'")
            If InStr(1, ls_Temp, "ТыЪРОЃОЎаС" & lo_Row2("name") & "ТыЪРОЃОЎаС") = 0 Then
                ls_db2Names &= lo_Row2("name") & "ТыЪРОЃОЎаС"
            Else
                ls_SameNames &= lo_Row2("name") & " "
                ls_Temp = Replace(ls_Temp, "ТыЪРОЃОЎаС" & lo_Row2("name") & "ТыЪРОЃОЎаС", "ТыЪРОЃОЎаС")
            End If
        Next

        ls_db1Names = Strings.Right(ls_Temp, Len(ls_Temp) - 1)
        ' ls_Temp is cleared here so it can collect the script text for shared procedures that
        ' differ.
        ls_Temp = ""

        If ls_SameNames <> "" Then
            ls_SameNames = Strings.Left(ls_SameNames, Len(ls_SameNames) - 1)
            lts_SameNames = Split(ls_SameNames)
            For li_Index = LBound(lts_SameNames) To UBound(lts_SameNames)
                If lts_SameNames(li_Index) <> "" Then
                    ' For each shared procedure, the script text from each database is fetched and
                    ' compared as plain strings. Any character difference counts as a change, and
                    ' the chosen side's text is appended; equal text adds nothing.
                    ls_Sql1 = mo_SqlHandle1.GetCreateProcSql(lts_SameNames(li_Index))
                    ls_Sql2 = mo_SqlHandle2.GetCreateProcSql(lts_SameNames(li_Index))
                    If ls_Sql1 <> ls_Sql2 Then
                        If chkType.Checked = True Then
                            ls_Temp &= ls_Sql2
                        Else
                            ls_Temp &= ls_Sql1
                        End If
                    End If
                End If
            Next
        End If

        If chkType.Checked Then
            ' Here GetCreateProcSql is given a whole marker-separated list instead of one name.
            ' Scripts for procedures only the chosen side has come first, followed by those whose
            ' text differs.
            txtProcSql.Text = mo_SqlHandle2.GetCreateProcSql(ls_db2Names) & ls_Temp
        Else
            txtProcSql.Text = mo_SqlHandle1.GetCreateProcSql(ls_db1Names) & ls_Temp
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
        Dim ls_SameNames As String = "", ls_db1Names As String = "", ls_db2Names As String = ""
        Dim ls_Temp As String = ""
        Dim lo_Row1 As DataRow, lo_Row2 As DataRow
        Dim li_Index As Int32 = 0
        Dim lts_SameNames() As String
        Dim ls_Sql1, ls_Sql2 As String

        ' This is the same name split as the procedure sub, applied to rows of type FN.
        ls_Temp = " ТыЪРОЃОЎаС"

        For Each lo_Row1 In mo_Table1.Select("type='FN'")
            ls_Temp &= lo_Row1("name") & "ТыЪРОЃОЎаС"
        Next
        For Each lo_Row2 In mo_Table2.Select("type='FN'")
            If InStr(1, ls_Temp, "ТыЪРОЃОЎаС" & lo_Row2("name") & "ТыЪРОЃОЎаС") = 0 Then
                ls_db2Names &= lo_Row2("name") & "ТыЪРОЃОЎаС"
            Else
                ls_SameNames &= lo_Row2("name") & " "
                ls_Temp = Replace(ls_Temp, "ТыЪРОЃОЎаС" & lo_Row2("name") & "ТыЪРОЃОЎаС", "ТыЪРОЃОЎаС")
            End If
        Next

        ls_db1Names = Strings.Right(ls_Temp, Len(ls_Temp) - 1)
        ' ls_Temp is cleared here so it can collect the script text for shared functions that
        ' differ.
        ls_Temp = ""

        If ls_SameNames <> "" Then
            ls_SameNames = Strings.Left(ls_SameNames, Len(ls_SameNames) - 1)
            lts_SameNames = Split(ls_SameNames)
            For li_Index = LBound(lts_SameNames) To UBound(lts_SameNames)
                If lts_SameNames(li_Index) <> "" Then
                    ' Shared functions are compared by their generated script text as whole
                    ' strings; when the texts differ, only the chosen side's text is kept.
                    ls_Sql1 = mo_SqlHandle1.GetCreateFuncSql(lts_SameNames(li_Index))
                    ls_Sql2 = mo_SqlHandle2.GetCreateFuncSql(lts_SameNames(li_Index))
                    If ls_Sql1 <> ls_Sql2 Then
                        If chkType.Checked = True Then
                            ls_Temp &= ls_Sql2
                        Else
                            ls_Temp &= ls_Sql1
                        End If
                    End If
                End If
            Next
        End If

        If chkType.Checked Then
            ' The scripts for functions only the chosen side has are written first, followed by
            ' the changed functions collected above.
            txtFuncSql.Text = mo_SqlHandle2.GetCreateFuncSql(ls_db2Names) & ls_Temp
        Else
            txtFuncSql.Text = mo_SqlHandle1.GetCreateFuncSql(ls_db1Names) & ls_Temp
        End If
        txtHelp.Text &= "  Ёё.КЏЪ§БрМ­SQLжДааЭъБЯ......" & vbCrLf
    End Sub


End Class
