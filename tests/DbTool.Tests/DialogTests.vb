Imports System.Reflection

''' <summary>The dialogs the main window's menu opens, and their own rules.</summary>
Public Class DialogTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with a fresh go_Forms
    ''' collection and the configured HttpUrl.
    ''' </summary>
    Public Sub New()
        Ui.Start()
    End Sub

    ''' <summary>The main window, with the compare window's first database set to dbtool_cmp1.</summary>
    Private Function OpenMain() As frmMain
        ' The two compare databases are rebuilt first, so the compare window's first database
        ' holds the tables the condition dialog reads, such as t_both.
        Databases.Create()
        Dim lo_Main As New frmMain
        ' Any message box the main window raises while it opens is answered No; leaving the Using
        ' stops the answering timer before the menu is used.
        Using lo_Dialogs As New Dialogs("No")
            lo_Main.Show()
        End Using
        lo_Main.mnuDbCompare.PerformClick()
        ' go_Forms is keyed by the window's type name and returns Object, so the window the menu
        ' just opened is fetched from it and cast to fill in its first connection.
        Dim lo_Compare As frmDbCompare = DbTool.go_Forms("frmDbCompare")
        lo_Compare.txtSrv.Text = Databases.Server : lo_Compare.txtUser.Text = Databases.User
        lo_Compare.txtPwd.Text = Databases.Password : lo_Compare.cboDb.Text = "dbtool_cmp1"
        Return lo_Main
    End Function

    <Fact>
    Public Sub ConditionOnARealTableShowsAsItsQuery()
        Dim lo_Main As frmMain = OpenMain()
        Dim ls_Shown As String = Nothing
        ' One handler serves each dialog of the flow: the condition dialog, the SQL it shows, and
        ' the box that asks for the table's name; message boxes are answered OK.
        Using lo_Dialogs As New Dialogs("OK",
            Sub(lo_Form)
                If TypeOf lo_Form Is frmCondition Then
                    Dim lo_Condition As frmCondition = lo_Form
                    ' The field list comes from t_both in dbtool_cmp1, so it proves the name typed
                    ' into the first box reached the database.
                    Assert.Equal({"id", "name"}, lo_Condition.cboField.Items.Cast(Of String)())
                    ' Grid columns are connector, field, operator and value; the operator's ... is
                    ' where the value goes.
                    lo_Condition.DataGridView1.Rows.Add("AND", "name", "LIKE '...%'", "ab")
                    Ui.Click(lo_Condition.cmdQuery)
                ElseIf TypeOf lo_Form Is frmShowSql Then
                    ' The text is kept before Close, because closing ends the modal dialog and the
                    ' flow returns to the menu click.
                    ls_Shown = CType(lo_Form, frmShowSql).TextBox1.Text
                    lo_Form.Close()
                Else
                    ' The box that asks for the table's name.
                    lo_Form.Controls.OfType(Of TextBox)().Single().Text = "t_both"
                    lo_Form.AcceptButton.PerformClick()
                End If
            End Sub)
            lo_Main.mnuCondition.PerformClick()
        End Using
        ' Traced: the one row gives " name LIKE 'ab%' ", with its connector dropped as the first
        ' row; its leading space is the second space after WHERE.
        Assert.Equal("SELECT * FROM t_both WHERE  name LIKE 'ab%' ", ls_Shown)
        lo_Main.Close()
    End Sub

    <Fact>
    Public Sub ExportFormatIsShownToTheUser()
        ' No database is needed here, so the main window is opened without OpenMain.
        Dim lo_Main As New frmMain
        Using lo_Dialogs As New Dialogs("No")
            lo_Main.Show()
        End Using
        Using lo_Dialogs As New Dialogs("OK",
            Sub(lo_Form)
                CType(lo_Form, frmExportFlag).optTextCsv.Checked = True
                Ui.Click(CType(lo_Form, frmExportFlag).cmdOk)
            End Sub)
            lo_Main.mnuExportFlag.PerformClick()
            ' Texts holds "caption: text", so the caption 導出格式 appears once before the message,
            ' which starts with the same word and then the chosen code.
            Assert.Equal("導出格式: 導出格式: csv,,", lo_Dialogs.Texts.Last())
        End Using
        lo_Main.Close()
    End Sub

    <Fact>
    Public Sub StatisticsOnPostgreSqlEndsInTheErrorDialog()
        Dim lo_Main As frmMain = OpenMain()
        ' As the program's host does: an error no window catches goes to My.Application.
        Dim lo_Host As Threading.ThreadExceptionEventHandler = Sub(sender, e) GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnUnhandledException",
            BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(DbTool.My.MyProject.Application, New Object() {New ApplicationServices.UnhandledExceptionEventArgs(True, e.Exception)})
        ' Application.ThreadException is shared by the whole process, so the handler is removed in
        ' Finally, or later tests would route their errors through it.
        AddHandler Application.ThreadException, lo_Host
        Try
            ' The statistics window is left to close after its error, which Mono shows twice.
            Using lo_Dialogs As New Dialogs("OK", Sub(lo_Form) If Not TypeOf lo_Form Is frmStat Then lo_Form.Close())
                ' Texts(0) is the statistics window itself, which has no message text, and
                ' Texts(1) is the error dialog that follows the PostgreSQL failure.
                lo_Main.mnuStat.PerformClick()
                Assert.Equal("Table Statistics: ", lo_Dialogs.Texts(0))
                Assert.StartsWith("xError Message: Npgsql.PostgresException", lo_Dialogs.Texts(1))
                Assert.Contains("0xA00000", lo_Dialogs.Texts(1))
            End Using
        Finally
            RemoveHandler Application.ThreadException, lo_Host
        End Try
        lo_Main.Close()
    End Sub

    ''' <summary>Opens frmCondition on the fields id and name, with the given rows in its grid.</summary>
    Private Function Condition(ByVal ParamArray ao_Rows()() As String) As frmCondition
        ' gs_Para carries the field names in, each ended by ^, and after a query carries the
        ' condition back out, with gb_Para telling whether one was given.
        DbTool.gs_Para = "id^name^"
        Dim lo_Form As New frmCondition
        lo_Form.Show()
        For Each ls_Row As String() In ao_Rows
            lo_Form.DataGridView1.Rows.Add(ls_Row)
        Next
        Return lo_Form
    End Function

    <Fact>
    Public Sub ConditionQuotesValuesAndJoinsRowsByTheirConnector()
        ' Traced: the first row's AND is dropped; each value is quoted and its ' doubled (O'Neil
        ' becomes 'O''Neil'); ... in the LIKE pattern takes the value (a%b gives '%ab%'); IS NULL
        ' and IS NOT NULL ignore the value "-" and leave two spaces.
        Dim lo_Form As frmCondition = Condition({"AND", "id", ">=", "12"}, {"AND", "name", "=", "O'Neil"}, {"AND", "name", "<>", "007"},
                                                {"OR", "name", "LIKE '%...%'", "a%b"}, {"AND", "name", "IS NULL", "-"},
                                                {"OR", "id", "IS NOT NULL", "-"})
        Ui.Click(lo_Form.cmdQuery)
        Assert.True(DbTool.gb_Para)
        Assert.Equal(" id >= '12' AND name = 'O''Neil' AND name <> '007' OR name LIKE '%ab%'  AND name IS NULL  OR id IS NOT NULL ", DbTool.gs_Para)
    End Sub

    <Fact>
    Public Sub ConditionWithNoCompleteRowSaysSoAndStaysOpen()
        ' A row with no value does not count, so the grid holds no complete row.
        Dim lo_Form As frmCondition = Condition({"AND", "id", "=", Nothing})
        Using lo_Dialogs As New Dialogs
            Ui.Click(lo_Form.cmdQuery)
            Assert.Equal("条件不足: 条件不足：需要至少添加一行条件", lo_Dialogs.Texts.Single())
        End Using
        Assert.False(DbTool.gb_Para)
        Assert.True(lo_Form.Visible)
        lo_Form.Close()
    End Sub

    <Fact>
    Public Sub ConditionQueryAllMeansEveryRowAndCancelMeansNone()
        Dim lo_Form As frmCondition = Condition({"AND", "id", "=", "1"})
        ' Query all confirms with an empty condition, that is every row; closing leaves gb_Para
        ' False.
        Ui.Click(lo_Form.cmdQueryAll)
        Assert.True(DbTool.gb_Para)
        Assert.Equal("", DbTool.gs_Para)
        lo_Form = Condition({"AND", "id", "=", "1"})
        Ui.Click(lo_Form.cmdClose)
        Assert.False(DbTool.gb_Para)
    End Sub

    <Fact>
    Public Sub ExportFlagGivesEachOptionsCodeAndCancelNone()
        Dim lo_Codes As New List(Of String)
        ' Options are checked in the array's order, so lo_Codes lines up with the expected codes;
        ' csv and txt append their separator after a comma.
        For li_Option As Integer = 0 To 5
            Dim lo_Form As New frmExportFlag
            lo_Form.Show()
            lo_Form.txtCsvSplit.Text = "|"
            lo_Form.txtSplit.Text = vbTab
            CType({lo_Form.optExcel2007, lo_Form.optExcel2003, lo_Form.optXml, lo_Form.optTextCsv, lo_Form.optText, lo_Form.optSql}(li_Option), RadioButton).Checked = True
            Ui.Click(lo_Form.cmdOk)
            lo_Codes.Add(DbTool.gs_Para)
        Next
        Assert.Equal({"xlsx", "xls", "xml", "csv,|", "txt," & vbTab, "sql"}, lo_Codes)
        Dim lo_Cancelled As New frmExportFlag
        lo_Cancelled.Show()
        Ui.Click(lo_Cancelled.cmdCancel)
        ' Cancel clears gs_Para, so a stale code from the loop above cannot leak out.
        Assert.Equal("", DbTool.gs_Para)
    End Sub

    <Fact>
    Public Sub ErrorDialogShowsCopiesAndSavesTheDetails()
        Dim ls_File As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
        Dim ls_Detail As String = Nothing, li_Height As Integer
        Using lo_Dialogs As New Dialogs("OK",
            Sub(lo_Form)
                Dim lo_Error As frmErrorMsg = TryCast(lo_Form, frmErrorMsg)
                If lo_Error Is Nothing Then
                    ' The save dialog: the user names the file.
                    lo_Form.Controls.OfType(Of ComboBox)().Single(Function(lo_Box) lo_Box.Text = "").Text = ls_File
                    lo_Form.Controls.OfType(Of Button)().Single(Function(lo_Button) lo_Button.Text = "Save").PerformClick()
                    Return
                End If
                Ui.Click(lo_Error.cmdDetail)
                ' The height is taken after cmdDetail, when the details are shown, and is checked
                ' to be 206 below.
                li_Height = lo_Error.Height
                ls_Detail = lo_Error.txtDetail.Text
                Ui.Click(lo_Error.cmdCopy)
                Ui.Click(lo_Error.cmdSave)
                lo_Error.Close()
            End Sub)
            ' A plain exception shows the details under code number 9999, as the assertion below
            ' checks.
            DbTool.RaiseError(New InvalidOperationException("boom"))
        End Using
        Assert.Equal(206, li_Height)
        Assert.StartsWith(vbNewLine & "Code Number: 9999" & vbNewLine & "System.InvalidOperationException: boom", ls_Detail)
        Assert.Equal(ls_Detail, Clipboard.GetText())
        Assert.Equal(ls_Detail, File.ReadAllText(ls_File))
        File.Delete(ls_File)
    End Sub

End Class
