Imports Art.Base.SafeCert

''' <summary>
''' Start-up registration, logging, the update check, documents and download, against the log
''' server stand-in that .ci/run starts; DBTOOL_LOGSERVER_DATA names its data folder.
''' </summary>
Public Class LogServerTests

    Private ReadOnly ms_Data As String = Environment.GetEnvironmentVariable("DBTOOL_LOGSERVER_DATA")

    Public Sub New()
        Ui.Start()
        Using lo_Dialogs As New Dialogs
            DbTool.RecordLogonInfo(1)
        End Using
    End Sub

    <Fact>
    Public Sub RegistrationGivesIdsAndLaterEntriesReachTheServer()
        Assert.True(DbTool.UserId > 0 And DbTool.UsingId > 0)
        Assert.Contains(File.ReadAllLines(Path.Combine(ms_Data, "usings.txt")), Function(ls_Line) ls_Line.StartsWith(DbTool.UsingId & vbTab & DbTool.UserId & vbTab & "DbTool" & vbTab))
        Dim ls_Mark As String = Guid.NewGuid().ToString()
        DbTool.RecordLog("LogServerTests,Probe", "info " & ls_Mark)
        DbTool.RecordError("LogServerTests", "Probe", "error " & ls_Mark)
        Dim ls_Log As String = File.ReadAllText(Path.Combine(ms_Data, "log.txt"))
        Assert.Contains(vbTab & "info " & ls_Mark, ls_Log)
        Assert.Contains(vbTab & "Probe" & vbTab, ls_Log)
        Assert.Contains(vbTab & "error " & ls_Mark, ls_Log)
        Assert.Contains("error " & ls_Mark, File.ReadAllText(LocalLog("dbtool_err")))
    End Sub

    <Fact>
    Public Sub UpdateIsOfferedOnlyWhenANewerVersionIsHeldAndDownloads()
        Dim ls_Update As String = Path.Combine(ms_Data, "updates", "DbTool_1001.xfu")
        File.WriteAllText(Path.Combine(ms_Data, "updates", "DbTool_1000.xfu"), "this version")
        Try
            Using lo_Dialogs As New Dialogs("No")
                DbTool.UpdateVersion()
                Assert.Empty(lo_Dialogs.Texts)
                File.WriteAllText(ls_Update, "newer")
                DbTool.UpdateVersion()
                Assert.StartsWith("提示信息: 数据库管理软件有新版本", lo_Dialogs.Texts.Single())
            End Using
            ' Yes downloads it; the save dialog is cancelled, so it goes to a temporary file.
            DbTool.gs_Para = ""
            Using lo_Dialogs As New Dialogs("Yes", Sub(lo_Form) Download(lo_Form, Nothing))
                DbTool.UpdateVersion()
            End Using
            Assert.Equal("newer", File.ReadAllText(DbTool.gs_Para))
        Finally
            File.Delete(ls_Update)
        End Try
    End Sub

    <Fact>
    Public Sub DocumentsWindowListsTheServersFilesAndDownloadsOneWhereTheUserSays()
        Dim lay_Content(100000) As Byte
        Dim lo_Random As New Random(7)
        lo_Random.NextBytes(lay_Content)
        File.WriteAllText(Path.Combine(ms_Data, "documents", "a.txt"), "a")
        File.WriteAllBytes(Path.Combine(ms_Data, "documents", "b.bin"), lay_Content)
        Dim lo_Form As New frmDocument
        lo_Form.Show()
        Dim ld_Until As DateTime = Now.AddSeconds(10)
        While lo_Form.ListView1.Items.Count < 2 And Now < ld_Until
            Application.DoEvents()
        End While
        Assert.Equal({"a.txt", "b.bin"}, lo_Form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(lo_Item) lo_Item.Text))

        ' The user saves over a larger file: none of its bytes stay.
        Dim ls_Saved As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".bin")
        File.WriteAllBytes(ls_Saved, New Byte(200000) {})
        lo_Form.ListView1.FocusedItem = lo_Form.ListView1.Items(1)
        Using lo_Dialogs As New Dialogs("OK", Sub(lo_Dialog) Download(lo_Dialog, ls_Saved))
            GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(
                lo_Form.ListView1, New Object() {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
            Assert.Contains("文件下载---: 文件下载成功啦...", lo_Dialogs.Texts)
        End Using
        Assert.Equal(ls_Saved, DbTool.gs_Para)
        Assert.Equal(lay_Content, File.ReadAllBytes(ls_Saved))
        File.Delete(ls_Saved)
        lo_Form.Close()
    End Sub

    ''' <summary>
    ''' Starts the download, then saves it as the given file, or cancels the save dialog when there
    ''' is none. The save dialog offers the document's name with （下载） before the extension.
    ''' </summary>
    Private Shared Sub Download(ByVal ao_Form As Form, ByVal as_SaveAs As String)
        Dim lo_Download As frmFileDownload = TryCast(ao_Form, frmFileDownload)
        If lo_Download IsNot Nothing Then
            Ui.Click(lo_Download.cmdDownload)
        ElseIf as_SaveAs Is Nothing Then
            ao_Form.Close()
        Else
            Dim lo_Name As ComboBox = ao_Form.Controls.OfType(Of ComboBox)().Single(Function(lo_Box) lo_Box.Text = "b.bin（下载）.bin")
            lo_Name.Text = as_SaveAs
            ao_Form.Controls.OfType(Of Button)().Single(Function(lo_Button) lo_Button.Text = "Save").PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Stop ends the download's worker, which releases its connection; the server answers the next
    ''' call at once.
    ''' </summary>
    <Fact>
    Public Sub AStoppedDownloadEndsAndHoldsUpNoOtherCall()
        Dim ls_Large As String = Path.Combine(ms_Data, "documents", "large.bin")
        Using lo_File As New FileStream(ls_Large, FileMode.Create)
            lo_File.SetLength(256 * 1024 * 1024)
        End Using
        Dim lo_Form As New frmFileDownload("large.bin", "large.bin")
        lo_Form.Show()
        Dim lo_Dialogs As New Dialogs
        Ui.Click(lo_Form.cmdDownload)
        Dim lo_Worker As Threading.Thread = GetType(frmFileDownload).GetField("mo_Thread", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(lo_Form)
        ' Stopped while the document comes in.
        Dim ld_Until As DateTime = Now.AddMilliseconds(300)
        While Now < ld_Until
            Application.DoEvents()
        End While
        Ui.Click(lo_Form.cmdCancel)
        ld_Until = Now.AddSeconds(10)
        While lo_Worker.IsAlive And Now < ld_Until
            Application.DoEvents()
        End While
        Application.DoEvents()
        lo_Dialogs.Dispose()
        Try
            Assert.False(lo_Worker.IsAlive)
            ' A stop is no error.
            Assert.Empty(lo_Dialogs.Texts)
            ' RecordLog on a thread of its own, so a call that hangs fails the test instead of holding it.
            Dim ls_Mark As String = Guid.NewGuid().ToString()
            Dim lo_Call As New Threading.Thread(Sub() DbTool.RecordLog("LogServerTests,AfterStop", ls_Mark)) With {.IsBackground = True}
            lo_Call.Start()
            Assert.True(lo_Call.Join(5000))
            Assert.Contains(ls_Mark, File.ReadAllText(Path.Combine(ms_Data, "log.txt")))
        Finally
            ' A worker still there would keep the test process from ending.
            If lo_Worker.IsAlive Then lo_Worker.Abort()
            lo_Form.Close()
            File.Delete(ls_Large)
        End Try
    End Sub

    ''' <summary>A download that fails on its way shows the error; the program goes on.</summary>
    <Fact>
    Public Sub AFailedDownloadShowsTheError()
        Dim ls_Gone As String = Path.Combine(ms_Data, "documents", "gone.bin")
        Using lo_File As New FileStream(ls_Gone, FileMode.Create)
            lo_File.SetLength(16 * 1024 * 1024)
        End Using
        Dim lo_Form As New frmFileDownload("gone.bin", "gone.bin")
        lo_Form.Show()
        Using lo_Dialogs As New Dialogs
            Ui.Click(lo_Form.cmdDownload)
            ' The worker's requests now find no such document.
            File.Delete(ls_Gone)
            Dim ld_Until As DateTime = Now.AddSeconds(20)
            While lo_Dialogs.Texts.Count = 0 And Now < ld_Until
                Application.DoEvents()
            End While
            Assert.StartsWith("xError Message: System.Net.WebException", lo_Dialogs.Texts.Single())
        End Using
        lo_Form.Close()
    End Sub

    <Fact>
    Public Sub AnErrorIsRecordedLocallyWhenTheServerCantBeReached()
        Dim ls_Url As String = DbTool.TelnetLog.Url
        DbTool.TelnetLog.Url = "http://localhost:1/TelnetLog.asmx"
        Try
            Dim ls_Mark As String = Guid.NewGuid().ToString()
            DbTool.RecordError("LogServerTests", "Offline", "error " & ls_Mark)
            Assert.Contains("error " & ls_Mark, File.ReadAllText(LocalLog("dbtool_err")))
        Finally
            DbTool.TelnetLog.Url = ls_Url
        End Try
    End Sub

    <Fact>
    Public Sub LocalLogRollsOverPastFiveMegabytes()
        Dim ls_Log As String = LocalLog("dbtool_info")
        Dim ls_Pattern As String = "dbtool_info" & Now.ToString("yyyyMM") & Now.ToString("yyyyMM") & "*.log"
        For Each ls_Old As String In Directory.GetFiles(TSafeCert.GetPath(), ls_Pattern)
            File.Delete(ls_Old)
        Next
        File.WriteAllText(ls_Log, New String("x"c, 5242880))
        DbTool.RecordLog("LogServerTests,Roll", "past the size")
        Assert.False(File.Exists(ls_Log))
        Dim ls_Rolled As String = Directory.GetFiles(TSafeCert.GetPath(), ls_Pattern).Single()
        Assert.EndsWith("past the size</log>""" & vbCrLf, File.ReadAllText(ls_Rolled))
        File.Delete(ls_Rolled)
    End Sub

    ''' <summary>This month's local log file of the given name.</summary>
    Private Shared Function LocalLog(ByVal as_Name As String) As String
        Return Path.Combine(TSafeCert.GetPath(), as_Name & Now.ToString("yyyyMM") & ".log")
    End Function

End Class
