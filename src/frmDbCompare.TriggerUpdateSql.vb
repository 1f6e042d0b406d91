Imports Art.Base
Imports Art.Base.Database
Imports Art.Base.System

Partial Public Class frmDbCompare
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills txtTriggerSql with the trigger script. When not connected it returns early and the
    ''' script stays empty.
    ''' </summary>
    Private Sub TriggerUpdateSql()

        txtTriggerSql.Text = ""
        If Not mb_Connected Then
            Exit Sub
        End If

        txtHelp.Text &= "现有触发器："

        Dim ls_SameNames As String = ""
        Dim ls_db2Names As String = ""
        Dim ls_db1Names As String = ""
        Dim ls_Temp As String = ""

        Dim li_Index As Int32 = 0

        ' Collects the names of the first table's triggers, one per line, each after a tab and
        ' ending in ";".
        For Each row As DataRow In mo_Table1.Select("xtype='TR'")
            ls_Temp &= vbTab & row("name") & ";" & vbCrLf
        Next

        For Each row As DataRow In mo_Table2.Select("xtype='TR'")

            ' A trigger counts as present in both when the collected names contain a tab, its name
            ' and ";".
            If InStr(1, ls_Temp, vbTab & row("name") & ";") = 0 Then
                ls_db2Names &= row("name") & ";"
            Else
                ls_SameNames &= row("name") & ";"
                ' Overwrites the matched marker so a repeated name in the second table cannot
                ' match again and goes to ls_db2Names.
                ls_Temp = Replace(ls_Temp, vbTab & row("name") & ";", vbTab & "[DELETED];")
            End If
        Next row

        ' Drops the first character, then reuses the buffer for changed triggers.
        ls_db1Names = Mid(ls_Temp, 2)
        ls_Temp = ""


        If ls_SameNames <> "" Then

            ' Strips the trailing ";" so Split yields no empty final name.
            ls_SameNames = Strings.Left(ls_SameNames, Len(ls_SameNames) - 1)
            Dim lts_SameNames() As String = Split(ls_SameNames, ";")
            Dim ls_Sql1 As String
            Dim ls_Sql2 As String

            For li_Index = LBound(lts_SameNames) To UBound(lts_SameNames)
                If lts_SameNames(li_Index) <> "" Then
                    ls_Sql1 = mo_SqlHandle1.GetCreateTriggerSql(lts_SameNames(li_Index))
                    ls_Sql2 = mo_SqlHandle2.GetCreateTriggerSql(lts_SameNames(li_Index))
                    ' Only names whose definitions differ are added; chkType picks the second
                    ' database's version when checked.
                    If ls_Sql1 <> ls_Sql2 Then
                        If chkType.Checked Then
                            ls_Temp &= ls_Sql2
                        Else
                            ls_Temp &= ls_Sql1
                        End If
                    End If
                End If
            Next
        End If

        If chkType.Checked Then
            txtTriggerSql.Text = mo_SqlHandle2.GetCreateTriggerSql(ls_db2Names) & ls_Temp
        Else
            txtTriggerSql.Text = mo_SqlHandle1.GetCreateTriggerSql(ls_db1Names) & ls_Temp
        End If

        txtHelp.Text &= "*完成。"


    End Sub


    Private Sub cmdTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTable.Click

        RecordLog(TypeName(Me) + ":列出所有触发器", "开始")

        MsgBox("此功能暂不开放...", MsgBoxStyle.Information, "提示：")

    End Sub


End Class
