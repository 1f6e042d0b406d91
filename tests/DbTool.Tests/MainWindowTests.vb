''' <summary>The start and the main window's menu.</summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartRegistersAndTheMenuOpensEachWindowOnce()
        Dim lo_Main As New frmMain
        ' The message box raised at start-up is answered No while the window opens.
        Using lo_Dialogs As New Dialogs("No")
            lo_Main.Show()
        End Using
        Assert.True(DbTool.UserId > 0)
        ' Each menu item is clicked twice; the single window per type below shows that the second
        ' click does not open another.
        For li_Time As Integer = 1 To 2
            lo_Main.mnuDbCompare.PerformClick()
            lo_Main.mnuDbContent.PerformClick()
            lo_Main.mnuDocument.PerformClick()
        Next
        Assert.Equal({"frmDbCompare", "frmDbContent", "frmDocument"}, lo_Main.MdiChildren.Select(Function(lo_Form) lo_Form.GetType().Name).OrderBy(Function(ls_Name) ls_Name))
        ' A closed window leaves go_Forms, so the menu opens it again.
        lo_Main.MdiChildren.OfType(Of frmDbCompare)().Single().Close()
        Assert.False(DbTool.go_Forms.Contains("frmDbCompare"))
        ' Once closed, the compare window is opened afresh, and it is the only one.
        lo_Main.mnuDbCompare.PerformClick()
        Assert.Single(lo_Main.MdiChildren.OfType(Of frmDbCompare)())
        lo_Main.Close()
    End Sub

End Class
