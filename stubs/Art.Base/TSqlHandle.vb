' Stand-in for the maker's library Art.Base, which is not served: its database handle, here on
' PostgreSQL through Npgsql. Only the members DbTool calls. The script members read the
' PostgreSQL catalog and return PostgreSQL DDL.
Imports Npgsql

Namespace Database

    Public Class TSqlHandle

        ' The compare window joins its name lists with this marker.
        Private Const Marker As String = "ТыЪРОЃОЎаС"
        Private Const CurrentSchema As String = "(SELECT oid FROM pg_namespace WHERE nspname = current_schema())"

        Private mo_Connection As NpgsqlConnection

        ''' <summary>Opens the connection; throws when it can't.</summary>
        Public Sub New(ByVal as_ConnectionString As String)
            mo_Connection = New NpgsqlConnection(as_ConnectionString)
            mo_Connection.Open()
        End Sub

        Public ReadOnly Property Database As String
            Get
                Return mo_Connection.Database
            End Get
        End Property

        ''' <summary>Runs a query; the values go in as its parameters @p0, @p1 and so on.</summary>
        Public Function GetDataTableBySql(ByVal as_Sql As String, ByVal ParamArray ao_Values() As Object) As DataTable
            Return Query(as_Sql, ao_Values)
        End Function

        ''' <summary>True when the statement ran without reporting 0 rows changed.</summary>
        Public Function UpdateSql(ByVal as_Sql As String, Optional ByVal as_Type As String = "") As Boolean
            Using lo_Command As New NpgsqlCommand(as_Sql, mo_Connection)
                Return lo_Command.ExecuteNonQuery() <> 0
            End Using
        End Function

        Public Sub ClearUp()
            If mo_Connection IsNot Nothing Then
                mo_Connection.Dispose()
                mo_Connection = Nothing
            End If
        End Sub

        Public Function GetCreateTableSql(ByVal as_Names As String) As String
            Dim ls_Sql As String = ""
            For Each ls_Name As String In SplitNames(as_Names)
                Dim lo_Columns As DataTable = Columns(ls_Name)
                If lo_Columns.Rows.Count = 0 Then Continue For
                Dim lo_Lines As New List(Of String)
                For Each lo_Row As DataRow In lo_Columns.Rows
                    Dim ls_Type As String = lo_Row("typ").ToString()
                    Dim ls_Default As String = lo_Row("def").ToString()
                    ' A column filled from its own sequence becomes serial, so the script needs no
                    ' sequence of the source database.
                    If ls_Default.StartsWith("nextval(") Then
                        ls_Type = If(ls_Type = "bigint", "bigserial", If(ls_Type = "smallint", "smallserial", "serial"))
                        ls_Default = ""
                    End If
                    lo_Lines.Add("    " & lo_Row("col").ToString() & " " & ls_Type & _
                                 If(CBool(lo_Row("notnull")), " NOT NULL", "") & _
                                 If(ls_Default = "", "", " DEFAULT " & ls_Default))
                Next
                For Each lo_Row As DataRow In Query("SELECT quote_ident(conname) AS name, pg_get_constraintdef(oid) AS def FROM pg_constraint " & _
                        "WHERE conrelid = to_regclass(quote_ident(@p0)) AND contype IN ('p', 'u', 'c') ORDER BY contype DESC, conname", ls_Name).Rows
                    lo_Lines.Add("    CONSTRAINT " & lo_Row("name").ToString() & " " & lo_Row("def").ToString())
                Next
                ls_Sql &= "CREATE TABLE " & lo_Columns.Rows(0)("tbl").ToString() & " (" & vbCrLf & _
                          String.Join("," & vbCrLf, lo_Lines) & vbCrLf & ");" & vbCrLf
            Next
            Return ls_Sql
        End Function

        Public Function GetCreateViewSql(ByVal as_Names As String) As String
            Dim ls_Sql As String = ""
            For Each ls_Name As String In SplitNames(as_Names)
                For Each lo_Row As DataRow In Query("SELECT quote_ident(relname) AS name, pg_get_viewdef(oid, true) AS def FROM pg_class " & _
                        "WHERE oid = to_regclass(quote_ident(@p0)) AND relkind = 'v'", ls_Name).Rows
                    ls_Sql &= "CREATE OR REPLACE VIEW " & lo_Row("name").ToString() & " AS" & vbCrLf & lo_Row("def").ToString() & vbCrLf
                Next
            Next
            Return ls_Sql
        End Function

        Public Function GetCreateProcSql(ByVal as_Names As String) As String
            Return GetRoutineSql(as_Names, "p.prokind = 'p'")
        End Function

        Public Function GetCreateFuncSql(ByVal as_Names As String) As String
            ' A trigger's function goes with its trigger.
            Return GetRoutineSql(as_Names, "p.prokind = 'f' AND p.prorettype <> 'trigger'::regtype")
        End Function

        Public Function GetCreateTriggerSql(ByVal as_Names As String) As String
            Dim ls_Sql As String = ""
            For Each ls_Name As String In SplitNames(as_Names)
                For Each lo_Row As DataRow In Query("SELECT quote_ident(t.tgname) AS name, t.tgrelid::regclass::text AS tbl, " & _
                        "pg_get_functiondef(t.tgfoid) AS func, pg_get_triggerdef(t.oid, true) AS def " & _
                        "FROM pg_trigger t JOIN pg_class c ON c.oid = t.tgrelid " & _
                        "WHERE t.tgname = @p0 AND NOT t.tgisinternal AND c.relnamespace = " & CurrentSchema & " ORDER BY t.oid", ls_Name).Rows
                    ls_Sql &= lo_Row("func").ToString() & ";" & vbCrLf & _
                              "DROP TRIGGER IF EXISTS " & lo_Row("name").ToString() & " ON " & lo_Row("tbl").ToString() & ";" & vbCrLf & _
                              lo_Row("def").ToString() & ";" & vbCrLf
                Next
            Next
            Return ls_Sql
        End Function

        ''' <summary>Adds the columns of this handle's table that the other table's columns lack.</summary>
        Public Function CompareTwoTableSql(ByVal as_Table As String, ByVal ao_Other As DataTable) As String
            Dim ls_Sql As String = ""
            For Each lo_Row As DataRow In Columns(as_Table).Rows
                If Not ao_Other.Columns.Contains(lo_Row("name").ToString()) Then
                    ls_Sql &= "ALTER TABLE " & lo_Row("tbl").ToString() & " ADD COLUMN " & lo_Row("col").ToString() & " " & lo_Row("typ").ToString() & ";" & vbCrLf
                End If
            Next
            Return ls_Sql
        End Function

        ''' <summary>Alters the shared columns whose type differs to this handle's type.</summary>
        Public Function CompareTableUpdateSql(ByVal as_Names As String, ByVal ao_Other As TSqlHandle) As String
            Dim ls_Sql As String = ""
            For Each ls_Name As String In SplitNames(as_Names)
                Dim lo_Other As DataTable = ao_Other.Columns(ls_Name)
                For Each lo_Row As DataRow In Columns(ls_Name).Rows
                    For Each lo_OtherRow As DataRow In lo_Other.Select("name = '" & lo_Row("name").ToString().Replace("'", "''") & "'")
                        If lo_OtherRow("typ").ToString() <> lo_Row("typ").ToString() Then
                            ls_Sql &= "ALTER TABLE " & lo_Row("tbl").ToString() & " ALTER COLUMN " & lo_Row("col").ToString() & _
                                      " TYPE " & lo_Row("typ").ToString() & ";" & vbCrLf
                        End If
                    Next
                Next
            Next
            Return ls_Sql
        End Function

        Private Function GetRoutineSql(ByVal as_Names As String, ByVal as_Kind As String) As String
            Dim ls_Sql As String = ""
            For Each ls_Name As String In SplitNames(as_Names)
                For Each lo_Row As DataRow In Query("SELECT pg_get_functiondef(p.oid) AS def FROM pg_proc p WHERE p.proname = @p0 AND " & as_Kind & _
                        " AND p.pronamespace = " & CurrentSchema & " ORDER BY p.oid", ls_Name).Rows
                    ls_Sql &= lo_Row("def").ToString() & ";" & vbCrLf
                Next
            Next
            Return ls_Sql
        End Function

        Private Function Columns(ByVal as_Table As String) As DataTable
            Return Query("SELECT c.oid::regclass::text AS tbl, a.attname AS name, quote_ident(a.attname) AS col, " & _
                         "format_type(a.atttypid, a.atttypmod) AS typ, a.attnotnull AS notnull, pg_get_expr(d.adbin, d.adrelid) AS def " & _
                         "FROM pg_class c JOIN pg_attribute a ON a.attrelid = c.oid " & _
                         "LEFT JOIN pg_attrdef d ON d.adrelid = c.oid AND d.adnum = a.attnum " & _
                         "WHERE c.oid = to_regclass(quote_ident(@p0)) AND c.relkind = 'r' AND a.attnum > 0 AND NOT a.attisdropped " & _
                         "ORDER BY a.attnum", as_Table)
        End Function

        Private Function Query(ByVal as_Sql As String, ParamArray ao_Values() As Object) As DataTable
            Using lo_Command As New NpgsqlCommand(as_Sql, mo_Connection)
                For li_Index As Integer = 0 To ao_Values.Length - 1
                    lo_Command.Parameters.AddWithValue("p" & li_Index, ao_Values(li_Index))
                Next
                Dim lo_Table As New DataTable
                Using lo_Adapter As New NpgsqlDataAdapter(lo_Command)
                    lo_Adapter.Fill(lo_Table)
                End Using
                Return lo_Table
            End Using
        End Function

        ''' <summary>Names as callers join them: by the marker, ',', ';', spaces or line breaks.</summary>
        Private Shared Function SplitNames(ByVal as_Names As String) As IEnumerable(Of String)
            Return (If(as_Names, "")).Replace(Marker, " ").Split(New Char() {","c, ";"c, " "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, _
                                                              StringSplitOptions.RemoveEmptyEntries).Distinct()
        End Function

    End Class

End Namespace
