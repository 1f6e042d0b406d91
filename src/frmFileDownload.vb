' Downloads one file from the server's JS.asp handler. The constructor builds the URL, the
' Download button reads the response length to size the progress bar, and a worker thread reads
' the body into memory. The worker goes through Invoke to move the bar, to ask for a save path in
' SetSaveFile and to close the form. The path lands in ms_File and, after the write, in the shared
' gs_Para, which Load clears. Cancel aborts that thread and re-enables Download.
Imports System.Math, System.Net, System.IO, System.Threading, Art.Base.FileHandle
Public Class frmFileDownload

    '下载后的文件
    Dim ms_File As String = String.Empty
    'Http请求
    Dim mo_WebRequest As WebRequest
    '下载文件资源
    Dim ms_Url As String = String.Empty
    '下载线程
    Dim mo_Thread As Thread = Nothing

    '文件下载窗体
    '--输入参数
    '   --as_File, 文件下载处理的文件名, JS.asp?type=Download&File=***.exe 中的File参数内容
    '   --as_Name, 显示在窗体中的文件名称
    Public Sub New(ByVal as_File As String, ByVal as_Name As String)
        InitializeComponent()
        '构造下载文件url
        Me.ms_Url = String.Format("{0}/JS.asp?Type=Download&File={1}", gs_HttpUrl, as_File)
        Me.lblTitle.Text = "下载文件:" & as_Name
        ' Centres the title; a form 400 wide and a label 120 wide give Left 140.
        Me.lblTitle.Left = (Me.Width - Me.lblTitle.Width) / 2
    End Sub

    Private Sub cmdDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDownload.Click
        Me.cmdDownload.Enabled = False
        Me.mo_WebRequest = WebRequest.Create(Me.ms_Url)
        ' This response is opened only for its ContentLength, which sets the progress bar maximum
        ' that DownloadFile later uses as the buffer size.
        Dim lo_Response As WebResponse = Me.mo_WebRequest.GetResponse
        ' The worker thread touches the form only through Invoke; this setting applies
        ' process-wide.
        Control.CheckForIllegalCrossThreadCalls = False
        Me.ProgressBar1.Maximum = lo_Response.ContentLength
        Me.ProgressBar1.Value = 0
        Me.ProgressBar1.Step = 1
        lo_Response.Close()
        Me.cmdCancel.Enabled = True
        Me.mo_Thread = New Thread(AddressOf DownloadFile)
        ' SetSaveFile shows SaveFileDialog on the form's own thread, through Invoke.
        Me.mo_Thread.SetApartmentState(ApartmentState.STA)
        Me.mo_Thread.Start()
    End Sub

    Private Sub DownloadFile()
        Dim lo_Client As New WebClient
        Dim lo_Stream As Stream = Nothing
        Try
            lo_Client.DownloadData(Me.ms_Url)
            Dim li_RemainingBytes As Integer
            Dim li_TotalBytes As Integer
            Dim li_ReadBytes As Integer
            Dim lo_NewFileStream As FileStream
            Dim lo_ReadStream As StreamReader
            Dim byteBuffer() As Byte
            lo_Stream = lo_Client.OpenRead(Me.ms_Url)
            lo_ReadStream = New StreamReader(lo_Stream)
            li_TotalBytes = Me.ProgressBar1.Maximum
            ' ReDim takes an upper bound, so a length of 5000 gives 5001 bytes and
            ' li_RemainingBytes starts at 5001.
            ReDim byteBuffer(li_TotalBytes)
            li_RemainingBytes = byteBuffer.Length
            li_ReadBytes = 0
            Dim li_ActualData As Integer
            ' li_TotalBytes stays fixed, so the loop ends only when Read returns 0; reads of 4096
            ' and 904 leave li_ReadBytes at 5000 and li_RemainingBytes at 1.
            While li_TotalBytes > 0
                li_ActualData = lo_Stream.Read(byteBuffer, li_ReadBytes, li_RemainingBytes)
                If li_ActualData = 0 Then
                    Exit While
                Else
                    li_ReadBytes += li_ActualData
                    li_RemainingBytes -= li_ActualData
                    Me.Invoke(New MethodInvoker(Sub() Me.ProgressBar1.Value += li_ActualData))
                End If
            End While
            ' Invoke waits for the dialog to close, so ms_File is set before the file is created
            ' below.
            Me.Invoke(New MethodInvoker(AddressOf SetSaveFile))
            ' Create empties a file that is already there, so none of its old bytes stay behind.
            lo_NewFileStream = New FileStream(Me.ms_File, FileMode.Create, FileAccess.Write)
            lo_NewFileStream.Write(byteBuffer, 0, li_ReadBytes)
            lo_NewFileStream.Close()
            lo_ReadStream.Close()
            Me.Invoke(New MethodInvoker(Sub() Me.ProgressBar1.Value = Me.ProgressBar1.Maximum))

            Me.Invoke(New MethodInvoker(Sub() MsgBox("文件下载成功啦...", MsgBoxStyle.Information, "文件下载---")))
            ' Load reset gs_Para to an empty string, so it holds a path only when a download got
            ' this far.
            gs_Para = Me.ms_File

            Me.Invoke(New MethodInvoker(AddressOf Me.Close))
        Catch ex As Exception When TypeOf ex.GetBaseException() Is ThreadAbortException
            ' Stop ends the download, also while WebClient reads it.
        Catch ex As Exception
            ' A network error ends the download too; the open form shows it.
            Call modGlobal.RecordError(ex)
            ' BeginInvoke queues the report on the UI thread without making the worker wait; the
            ' IsDisposed check skips it once the form is gone.
            If Not Me.IsDisposed Then Me.BeginInvoke(New MethodInvoker(Sub() modErrorHandling.RaiseError(ex)))
        Finally
            If lo_Stream IsNot Nothing Then lo_Stream.Close()
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Try
            ' Aborting ends the worker, which closes its stream and connection.
            Me.mo_Thread.Abort()
        Catch ex As Exception

        End Try
        ' Clearing the thread and swapping the buttons lets Download start a fresh thread.
        Me.mo_Thread = Nothing
        Me.cmdDownload.Enabled = True
        Me.cmdCancel.Enabled = False
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()


    End Sub

    Private Sub frmFileDownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        gs_Para = ""
    End Sub

    Private Sub SetSaveFile()
        Dim ls_Ext As String = TFileHandle.GetFileExt(Me.ms_Url)

        With SaveFileDialog1

            .Title = "文件另存为"
            ' The title is a five-character prefix plus as_Name, so dropping five characters
            ' recovers the name: "下载文件:setup" with extension exe gives "setup（下载）.exe".
            .FileName = Strings.Right(Me.lblTitle.Text, Len(Me.lblTitle.Text) - 5) & "（下载）." & ls_Ext
            .Filter = String.Format("All files (*.{0})|*.{0}|All files (*.*)|*.*", ls_Ext)

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.ms_File = .FileName
            Else
                ' Cancelling the dialog still saves the data, to a temporary path with the same
                ' extension.
                Me.ms_File = TFileHandle.GetTempFile(ls_Ext)
            End If

        End With

    End Sub

End Class
