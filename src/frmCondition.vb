''' <summary>
''' Builds a condition string from rows entered in a grid and hands it back through the shared
''' gs_Para and gb_Para. On load, gs_Para is read as a "^"-separated list of field names for the
''' field choices, and gb_Para is cleared. On Query, each complete row adds a connector, field,
''' operator and value, and the joined text replaces gs_Para. Query All empties gs_Para; both set
''' gb_Para True before closing, while Close leaves it False, so gs_Para must hold the field list
''' before the form loads and is read with gb_Para after it closes.
''' </summary>
Public Class frmCondition

    Private Sub frmCondition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            RecordLog(TypeName(Me) & ".Load", "ENT_START")
            With cboSign.Items
                .Clear()
                .Add("AND")
                .Add("OR")
            End With

            Dim ls_Field() As String
            Dim ls_FieldName As String

            ' Split keeps empty pieces, so "Name^^Age^" gives four entries, and the check below
            ' drops the two empty ones.
            ls_Field = Split(gs_Para, "^")

            With cboField.Items
                .Clear()
                For Each ls_FieldName In ls_Field
                    If Not String.IsNullOrEmpty(ls_FieldName) Then
                        .Add(ls_FieldName)
                    End If
                Next
            End With

            With cboCompare.Items
                .Clear()
                .Add("=")
                .Add("<>")
                .Add(">")
                .Add(">=")
                .Add("<")
                .Add("<=")
                .Add("IS NULL")
                .Add("IS NOT NULL")
                .Add("LIKE '%...%'")
                .Add("LIKE '...%'")
                .Add("LIKE '%...'")
            End With

            ''載入時設定取消状態。比如该窗体画面是动态的，按取消时不想退出时，在这里设置
            gb_Para = False

        Catch ex As Exception
            RaiseError(ex)
            RecordError(ex)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuery.Click
        Try
            Dim ls_Str As String
            Dim ls_Add As String
            Dim lb_Flag As Boolean

            ls_Str = ""
            Dim R As DataGridViewRow
            For Each R In DataGridView1.Rows
                ' Cells are read as 0 connector, 1 field, 2 operator, 3 value; a row with any of
                ' them empty or unset, the grid's blank new row included, is skipped, so an IS
                ' NULL row still needs some value typed.
                lb_Flag = True
                If String.IsNullOrEmpty(R.Cells(0).Value) Then
                    lb_Flag = False
                End If
                If String.IsNullOrEmpty(R.Cells(1).Value) Then
                    lb_Flag = False
                End If
                If String.IsNullOrEmpty(R.Cells(2).Value) Then
                    lb_Flag = False
                End If
                If String.IsNullOrEmpty(R.Cells(3).Value) Then
                    lb_Flag = False
                End If

                If lb_Flag Then
                    ' Any connector other than exactly "AND" becomes OR.
                    If R.Cells(0).Value = "AND" Then
                        ls_Add = " AND "
                    Else
                        ls_Add = " OR "
                    End If

                    ls_Add += R.Cells(1).Value
                    Select Case R.Cells(2).Value
                        Case "="
                            ' Values go in quoted, numbers too, so "007" stays "007" in a text
                            ' field: "12" gives " = '12'", "abc" gives " = 'abc'".
                            ls_Add += " = '{0}'"
                        Case "<>"
                            ls_Add += " <> '{0}'"
                        Case ">"
                            ls_Add += " > '{0}'"
                        Case ">="
                            ls_Add += " >= '{0}'"
                        Case "<"
                            ls_Add += " < '{0}'"
                        Case "<="
                            ls_Add += " <= '{0}'"
                        ' This template has no {0}, so the Format call below inserts nothing and
                        ' the typed value is ignored.
                        Case "IS NULL"
                            ls_Add += " IS NULL "
                        Case "IS NOT NULL"
                            ls_Add += " IS NOT NULL "
                        Case "LIKE '%...%'"
                            ls_Add += " LIKE '%{0}%' "
                        Case "LIKE '...%'"
                            ls_Add += " LIKE '{0}%' "
                        Case "LIKE '%...'"
                            ls_Add += " LIKE '%{0}' "
                    End Select

                    ' Percent signs are stripped from the value so wildcards come only from the
                    ' LIKE templates.
                    If R.Cells(2).Value = "IS NOT NULL" Then
                        ls_Add = String.Format(ls_Add, Replace(R.Cells(3).Value, "%", ""))
                    Else
                        ' Single quotes are doubled so the value stays inside its quotes: O'Neil
                        ' becomes O''Neil.
                        ls_Add = String.Format(ls_Add, Replace(Replace(R.Cells(3).Value, "%", ""), "'", "''"))
                    End If

                    ls_Str += ls_Add
                End If
            Next

            ' Still empty here means no row was complete.
            If ls_Str = "" Then
                MsgBox("条件不足：需要至少添加一行条件", MsgBoxStyle.Information, "条件不足")
                Exit Sub
            End If

            ' Drops the first four characters, the leading connector: " OR Age > '3'" becomes "Age
            ' > '3'", while " AND Age > '3'" keeps one leading space.
            gs_Para = Microsoft.VisualBasic.Right(ls_Str, Len(ls_Str) - 4)
            ' True marks gs_Para as holding a condition; Load set it False, so closing through
            ' cmdClose reports none.
            gb_Para = True

            Me.Close()

        Catch ex As Exception
            RaiseError(ex)
            RecordError(ex)
        End Try
    End Sub

    Private Sub cmdQueryAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQueryAll.Click
        ''直接Query所有，不带Where条件
        gs_Para = ""
        ' The same True flag as Query, so the result differs from a built condition only by
        ' gs_Para being empty.
        gb_Para = True

        Me.Close()

    End Sub
End Class
