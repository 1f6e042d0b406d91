' Stand-in for the maker's log server, which can't be had: a small HTTP server on localhost that
' answers the SOAP 1.1 calls DbTool's TelnetLog client makes (SetComputerInfo, RecordLog, Version,
' GetDocumentXml) and its JS.asp download, from the files of its data folder:
'   users.txt      one line per machine: key, user id
'   usings.txt     one line per registration: using id, user id, soft code, version, time
'   machines/      the XML each machine last sent, by user id
'   log.txt        the entries RecordLog received
'   updates/       the update files it holds, DbTool_N.xfu
'   documents/     the documents it lists and serves
' Usage: mono LogServer.exe [port, default 8765] [data folder, default data beside the program]
Imports System.Net
Imports System.Text

Module LogServer

    Private Const Ns As String = "http://tempuri.org//TelnetLog"
    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Private ms_Data As String
    Private ReadOnly ms_Lock As New Object

    Sub Main(ByVal as_Args() As String)
        Dim ls_Port As String = If(as_Args.Length > 0, as_Args(0), "8765")
        ms_Data = Path.GetFullPath(If(as_Args.Length > 1, as_Args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")))
        Directory.CreateDirectory(Path.Combine(ms_Data, "documents"))
        Directory.CreateDirectory(Path.Combine(ms_Data, "updates"))
        Directory.CreateDirectory(Path.Combine(ms_Data, "machines"))
        Dim lo_Listener As New HttpListener
        lo_Listener.Prefixes.Add("http://localhost:" & ls_Port & "/")
        lo_Listener.Start()
        Console.WriteLine("LogServer listening on http://localhost:{0}/, data in {1}", ls_Port, ms_Data)
        ' Each request is answered on its own thread, so a client that stops reading holds up only
        ' its own answer.
        Do
            Dim lo_Thread As New Threading.Thread(AddressOf Serve)
            lo_Thread.IsBackground = True
            lo_Thread.Start(lo_Listener.GetContext())
        Loop
    End Sub

    Private Sub Serve(ByVal ao_Context As Object)
        Dim lo_Context As HttpListenerContext = ao_Context
        Try
            Answer(lo_Context)
        Catch ex As Exception
            Console.WriteLine(ex)
            Try
                Send(lo_Context.Response, 500, "text/plain", Encoding.UTF8.GetBytes(ex.Message))
            Catch
            End Try
        End Try
        Try
            lo_Context.Response.Close()
        Catch
        End Try
    End Sub

    Private Sub Answer(ByVal ao_Context As HttpListenerContext)
        Dim lo_Request As HttpListenerRequest = ao_Context.Request
        If lo_Request.HttpMethod = "GET" AndAlso lo_Request.Url.AbsolutePath.EndsWith("/JS.asp", StringComparison.OrdinalIgnoreCase) Then
            Dim ls_File As String = FindFile(If(lo_Request.QueryString("File"), ""))
            If lo_Request.QueryString("Type") <> "Download" OrElse ls_File Is Nothing Then
                Send(ao_Context.Response, 404, "text/plain", Encoding.UTF8.GetBytes("not found"))
            Else
                Send(ao_Context.Response, 200, "application/octet-stream", File.ReadAllBytes(ls_File))
            End If
            Return
        End If

        Dim lo_Envelope As New XmlDocument
        lo_Envelope.Load(lo_Request.InputStream)
        Dim lo_Call As XmlElement = lo_Envelope.GetElementsByTagName("Body", SoapNs)(0).ChildNodes.OfType(Of XmlElement)().First()
        Dim ls_Action As String = If(lo_Request.Headers("SOAPAction"), "").Trim(""""c)
        If lo_Call.NamespaceURI <> Ns OrElse ls_Action <> Ns & "/" & lo_Call.LocalName Then
            Fault(ao_Context.Response, "Unknown call " & ls_Action)
            Return
        End If
        Dim ls_Result As String
        ' The data files are read and written by one call at a time.
        SyncLock ms_Lock
            Select Case lo_Call.LocalName
                Case "SetComputerInfo"
                    ls_Result = SetComputerInfo(Arg(lo_Call, "as_Content"), Arg(lo_Call, "as_SoftCode"), Arg(lo_Call, "as_Version"))
                Case "RecordLog"
                    File.AppendAllText(Path.Combine(ms_Data, "log.txt"), String.Join(vbTab, Now.ToString("s"), Arg(lo_Call, "al_UserId"), Arg(lo_Call, "al_UsingId"), _
                        Arg(lo_Call, "ai_Type"), Arg(lo_Call, "as_Key"), Arg(lo_Call, "as_Date"), Arg(lo_Call, "as_Content").Replace(vbCr, "\r").Replace(vbLf, "\n")) & vbLf)
                    ls_Result = Nothing
                Case "Version"
                    ls_Result = Version(Arg(lo_Call, "as_SoftCode"), Arg(lo_Call, "as_Version"))
                Case "GetDocumentXml"
                    ls_Result = DocumentXml()
                Case Else
                    Fault(ao_Context.Response, "Unknown call " & lo_Call.LocalName)
                    Return
            End Select
        End SyncLock

        Dim lo_Answer As New StringBuilder
        Using lo_Writer As XmlWriter = XmlWriter.Create(lo_Answer, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            lo_Writer.WriteStartElement("soap", "Envelope", SoapNs)
            lo_Writer.WriteStartElement("soap", "Body", SoapNs)
            lo_Writer.WriteStartElement(lo_Call.LocalName & "Response", Ns)
            If ls_Result IsNot Nothing Then lo_Writer.WriteElementString(lo_Call.LocalName & "Result", Ns, ls_Result)
        End Using
        Send(ao_Context.Response, 200, "text/xml; charset=utf-8", Encoding.UTF8.GetBytes(lo_Answer.ToString()))
    End Sub

    ''' <summary>Records the machine; the same machine keeps its user id, each call gets a new using id.</summary>
    Private Function SetComputerInfo(ByVal as_Content As String, ByVal as_SoftCode As String, ByVal as_Version As String) As String
        Dim lo_Machine As New XmlDocument
        lo_Machine.LoadXml(as_Content)
        Dim lo_Network As XmlElement = lo_Machine.DocumentElement("network")
        Dim ls_Key As String = lo_Network.GetAttribute("hostname") & "|" & lo_Network.GetAttribute("mac") & "|" & lo_Network.GetAttribute("uuidboard")
        Dim lo_Users As List(Of String()) = ReadRows("users.txt")
        Dim lo_User As String() = lo_Users.FirstOrDefault(Function(lo_Row) lo_Row(0) = ls_Key)
        Dim ls_UserId As String
        If lo_User Is Nothing Then
            ls_UserId = (lo_Users.Count + 1).ToString()
            File.AppendAllText(Path.Combine(ms_Data, "users.txt"), ls_Key & vbTab & ls_UserId & vbLf)
        Else
            ls_UserId = lo_User(1)
        End If
        lo_Machine.Save(Path.Combine(ms_Data, "machines", ls_UserId & ".xml"))
        Dim ls_UsingId As String = (ReadRows("usings.txt").Count + 1).ToString()
        File.AppendAllText(Path.Combine(ms_Data, "usings.txt"), String.Join(vbTab, ls_UsingId, ls_UserId, as_SoftCode, as_Version, Now.ToString("s")) & vbLf)
        Return ls_UserId & "," & ls_UsingId
    End Function

    ''' <summary>
    ''' "softId,versionId": softId is the caller's version as one number (1.0.0.0 is 1000), versionId
    ''' the newest N of the update files SoftCode_N.xfu held, or 0.
    ''' </summary>
    Private Function Version(ByVal as_SoftCode As String, ByVal as_Version As String) As String
        Dim lo_Version As New System.Version(as_Version)
        Dim li_SoftId As Integer = lo_Version.Major * 1000 + lo_Version.Minor * 100 + lo_Version.Build * 10 + lo_Version.Revision
        Dim li_Newest As Integer = 0
        For Each ls_File As String In Directory.GetFiles(Path.Combine(ms_Data, "updates"), as_SoftCode & "_*.xfu")
            Dim li_Number As Integer
            If Integer.TryParse(Path.GetFileNameWithoutExtension(ls_File).Substring(as_SoftCode.Length + 1), li_Number) Then
                li_Newest = Math.Max(li_Newest, li_Number)
            End If
        Next
        Return li_SoftId & "," & li_Newest
    End Function

    Private Function DocumentXml() As String
        Dim lo_Documents As New XmlDocument
        lo_Documents.AppendChild(lo_Documents.CreateElement("documents"))
        Dim li_Number As Integer = 0
        For Each ls_File As String In Directory.GetFiles(Path.Combine(ms_Data, "documents")).OrderBy(Function(ls_Name) ls_Name, StringComparer.Ordinal)
            li_Number += 1
            Dim lo_Document As XmlElement = lo_Documents.CreateElement("document")
            lo_Document.SetAttribute("文件编号", li_Number.ToString())
            lo_Document.SetAttribute("文件名称", Path.GetFileName(ls_File))
            lo_Document.SetAttribute("路径", Path.GetFileName(ls_File))
            lo_Documents.DocumentElement.AppendChild(lo_Document)
        Next
        Return lo_Documents.OuterXml
    End Function

    ''' <summary>A document, else an update file, by its bare name.</summary>
    Private Function FindFile(ByVal as_Name As String) As String
        Dim ls_Name As String = Path.GetFileName(as_Name)
        If ls_Name = "" Then Return Nothing
        For Each ls_Folder As String In {"documents", "updates"}
            Dim ls_File As String = Path.Combine(ms_Data, ls_Folder, ls_Name)
            If File.Exists(ls_File) Then Return ls_File
        Next
        Return Nothing
    End Function

    Private Function Arg(ByVal ao_Call As XmlElement, ByVal as_Name As String) As String
        Dim lo_Element As XmlElement = ao_Call(as_Name, Ns)
        Return If(lo_Element Is Nothing, "", lo_Element.InnerText)
    End Function

    Private Function ReadRows(ByVal as_File As String) As List(Of String())
        Dim ls_File As String = Path.Combine(ms_Data, as_File)
        If Not File.Exists(ls_File) Then Return New List(Of String())
        Return File.ReadAllLines(ls_File).Where(Function(ls_Line) ls_Line <> "").Select(Function(ls_Line) ls_Line.Split(CChar(vbTab))).ToList()
    End Function

    Private Sub Fault(ByVal ao_Response As HttpListenerResponse, ByVal as_Message As String)
        Dim ls_Fault As String = "<soap:Envelope xmlns:soap=""" & SoapNs & """><soap:Body><soap:Fault><faultcode>soap:Client</faultcode><faultstring>" & _
            System.Security.SecurityElement.Escape(as_Message) & "</faultstring></soap:Fault></soap:Body></soap:Envelope>"
        Send(ao_Response, 500, "text/xml; charset=utf-8", Encoding.UTF8.GetBytes(ls_Fault))
    End Sub

    Private Sub Send(ByVal ao_Response As HttpListenerResponse, ByVal ai_Status As Integer, ByVal as_Type As String, ByVal aby_Body() As Byte)
        ao_Response.StatusCode = ai_Status
        ao_Response.ContentType = as_Type
        ao_Response.ContentLength64 = aby_Body.Length
        ao_Response.OutputStream.Write(aby_Body, 0, aby_Body.Length)
    End Sub

End Module
