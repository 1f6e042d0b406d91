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

        Dim tabTriggerNames1 As String = ""
        Dim tabTriggerNames2 As String = ""
        Dim tabTriggerNames1Insert As String = ""
        Dim tabTriggerInsertSql As String = ""

        Dim ta As Int32 = 0
        Dim tb As Int32 = 0

        Dim nDistinctCount As Int32 = 0

        ' Collects the names of the first table's triggers, one per line, each after a tab and
        ' ending in ";".
        For Each row As DataRow In mo_Table1.Select("xtype='TR'")
            ta += 1
            tabTriggerInsertSql &= vbTab & row("name") & ";" & vbCrLf
        Next

        For Each row As DataRow In mo_Table2.Select("xtype='TR'")

            tb += 1
            ' A trigger counts as present in both when the collected names contain a tab, its name
            ' and ";".
            If InStr(1, tabTriggerInsertSql, vbTab & row("name") & ";") = 0 Then
                tabTriggerNames2 &= row("name") & ";"
            Else
                nDistinctCount += 1
                tabTriggerNames1 &= row("name") & ";"
                ' Overwrites the matched marker so a repeated name in the second table cannot
                ' match again and goes to tabTriggerNames2.
                tabTriggerInsertSql = Replace(tabTriggerInsertSql, vbTab & row("name") & ";", vbTab & "[DELETED];")
            End If
        Next row

        ' Drops the first character, then reuses the buffer for changed triggers.
        tabTriggerNames1Insert = Mid(tabTriggerInsertSql, 2)
        tabTriggerInsertSql = ""


        If tabTriggerNames1 <> "" Then

            ' Strips the trailing ";" so Split yields no empty final name.
            tabTriggerNames1 = Strings.Left(tabTriggerNames1, Len(tabTriggerNames1) - 1)
            Dim rows1() As String = Split(tabTriggerNames1, ";")
            Dim triggerSql1 As String
            Dim triggerSql2 As String

            For ta = LBound(rows1) To UBound(rows1)
                If rows1(ta) <> "" Then
                    triggerSql1 = mo_SqlHandle1.GetCreateTriggerSql(rows1(ta))
                    triggerSql2 = mo_SqlHandle2.GetCreateTriggerSql(rows1(ta))
                    ' Only names whose definitions differ are added; chkType picks the second
                    ' database's version when checked.
                    If triggerSql1 <> triggerSql2 Then
                        If chkType.Checked Then
                            tabTriggerInsertSql &= triggerSql2
                        Else
                            tabTriggerInsertSql &= triggerSql1
                        End If
                    End If
                End If
            Next
        End If

        If chkType.Checked Then
            txtTriggerSql.Text = mo_SqlHandle2.GetCreateTriggerSql(tabTriggerNames2) & tabTriggerInsertSql
        Else
            txtTriggerSql.Text = mo_SqlHandle1.GetCreateTriggerSql(tabTriggerNames1Insert) & tabTriggerInsertSql
        End If

        txtHelp.Text &= "*完成。"


    End Sub


    Private Sub cmdTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTable.Click

        RecordLog(TypeName(Me) + ":列出所有触发器", "开始")

        MsgBox("此功能暂不开放...", MsgBoxStyle.Information, "提示：")

    End Sub


End Class
