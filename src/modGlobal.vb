' Holds the state and helpers shared across the program: it logs to monthly local files and to a
' remote log service, registers this machine with that service, checks for new versions, lists
' PostgreSQL databases for a combo box, and builds an XML tree of a database's structure. All
' remote calls share one TelnetLog object, created lazily by the TelnetLog property.
' RecordLogonInfo must succeed before the user and using ids are set. Until then RecordLog stays
' local and UpdateVersion returns at once. Local writes go through WriteToFile, which stamps year
' and month into the name, and then AppendContentToFile, which renames the file once it passes 5
' MB.
Imports Art.Base.Database
Imports DbTool.FlyTelnetLog
Imports System.Net.NetworkInformation
Imports System.Xml
Imports System.Windows.Forms
Imports System.Net
Imports Art.Base.Global
Imports Art.Base.SafeCert
Imports Art.Base.Protector

Module modGlobal

    Private Const Const_Soft_Code = "DbTool"
    Public go_Forms As Collection = Nothing

    Public Declare Function InternetGetConnectedState Lib "wininet" (ByRef lpdwFlags _
    As Long, ByVal dwReserved As Long) As Long

    ''' <summary>
    ''' Sends one ICMP ping to a fixed public host, using the default timeout of Ping.Send. Any
    ''' status other than Success returns False, and so does any exception, such as a failed name
    ''' lookup.
    ''' </summary>
    Public Function IsConnected() As Boolean
        Dim lb_Ret As Boolean
        Try
            lb_Ret = False
            Dim lo_Ping As Ping
            lo_Ping = New Ping
            Dim lo_PingReply As PingReply
            lo_PingReply = lo_Ping.Send("www.baidu.com")
            If lo_PingReply.Status = IPStatus.Success Then
                lb_Ret = True
            End If
            lo_PingReply = Nothing
            lo_Ping = Nothing
            Return lb_Ret
        Catch loex_Error As Exception
            Return False
        End Try

    End Function

#Region "全局变量定义"

    ''' <summary>
    ''' Zero means not yet known. UpdateVersion fills ml_SoftId from the server reply, and
    ''' RecordLogonInfo fills the user and using ids.
    ''' </summary>
    Private ml_SoftId As Integer = 0
    Private ml_UserId As Integer = 0
    Private ml_UsingId As Integer = 0
    ''' <summary>
    ''' Default type codes sent as ai_Type when a caller gives none: gi_Type for RecordLog and
    ''' gi_ErrType for RecordError.
    ''' </summary>
    Public gi_Type As Integer = 1
    Public gi_ErrType As Integer = 11
    Public gs_HttpUrl As String = String.Empty '日志服务器所在的Url
    Public ReadOnly Property SoftId As Integer
        Get
            Return ml_SoftId
        End Get
    End Property

    Public ReadOnly Property UserId As Integer
        Get
            Return ml_UserId
        End Get
    End Property
    Public ReadOnly Property UsingId As Integer
        Get
            Return ml_UsingId
        End Get
    End Property
    ''' <summary>
    ''' Backing field for the TelnetLog property; it stays Nothing until that property is first
    ''' read.
    ''' </summary>
    Private mo_TelnetLog As TelnetLog = Nothing

#End Region

    ''' <summary>
    ''' Fills the CONST_CONNECTION_STRING placeholders in this order: server, database, user,
    ''' password.
    ''' </summary>
    Public Function GetConnectionString(ByVal ao_Server As TextBox, ByVal ao_User As TextBox, _
                                        ByVal ao_Password As TextBox, ByVal ao_Database As ComboBox) As String
        If String.IsNullOrEmpty(ao_Database.Text) Then
            Return String.Format(CONST_CONNECTION_STRING, ao_Server.Text, "", ao_User.Text, ao_Password.Text)
        Else
            Return String.Format(CONST_CONNECTION_STRING, ao_Server.Text, ao_Database.Text, ao_User.Text, ao_Password.Text)
        End If
    End Function
    ''' <summary>
    ''' Reads every database name from the pg_database catalog and replaces the combo box items with
    ''' them. A failure to connect or query happens before Clear, so the box keeps its old items. No
    ''' error is reported to the caller.
    ''' </summary>
    Public Sub SetDatabaseNames(ByVal as_ConnectionString As String, ByVal ao_Database As ComboBox)
        '设置库名
        Try
            Dim ls_MainSql As String, lo_DataTable As DataTable
            Dim lo_SqlHandle As TSqlHandle
            ls_MainSql = "select datname from pg_database"
            lo_SqlHandle = New TSqlHandle(as_ConnectionString)
            lo_DataTable = lo_SqlHandle.GetDataTableBySql(ls_MainSql)
            ao_Database.Items.Clear()
            For Each lo_DataRow As DataRow In lo_DataTable.Rows
                ao_Database.Items.Add(lo_DataRow.Item("datname"))
            Next
            lo_DataTable.Dispose()
            lo_DataTable = Nothing
            lo_SqlHandle.ClearUp()
            lo_SqlHandle = Nothing
        Catch loex_Error As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Splits at the first comma: the text before it becomes the method and the text after it
    ''' becomes the position. For example, "Load,frmMain" gives method "Load" and position
    ''' "frmMain". With no comma, the whole string is the position and the method is empty.
    ''' </summary>
    Public Sub RecordLog(ByVal as_Position As String, ByVal as_Content As String)
        Dim li_Pos As Integer
        li_Pos = InStr(as_Position, ",", CompareMethod.Binary)
        If li_Pos = 0 Then
            RecordLog(as_Position, "", as_Content, gi_Type)
        Else
            RecordLog(Right(as_Position, Len(as_Position) - li_Pos), Left(as_Position, li_Pos - 1), as_Content, gi_Type)
        End If
    End Sub
    Public Sub RecordLog(ByVal as_Position As String, ByVal as_Method As String, ByVal as_Content As String)
        RecordLog(as_Position, as_Method, as_Content, gi_Type)
    End Sub

    Public Sub RecordLog(ByVal as_Position As String, ByVal as_Method As String, _
   ByVal as_Content As String, ByVal ai_Type As Integer)
        Dim ls_Content As String, ls_Now As String
        ls_Now = Now.ToString
        ' Only the content goes through TGlobal.ConvertStringToXML before it is placed into
        ' LOG_DEFINE, with the timestamp, method and type code.
        ls_Content = String.Format(LOG_DEFINE, ls_Now, as_Method, ai_Type.ToString, TGlobal.ConvertStringToXML(as_Content))
        ' WriteToFile inserts the year and month before the extension, so each month gets its own
        ' info file.
        WriteToFile(TSafeCert.GetPath & "\dbtool_info" & Const_LogExt, ls_Content)

        ' Entries are sent to the server only after RecordLogonInfo has set a user id. Before that
        ' they are written only to the local file.
        ' A server that can't be reached loses the entry; the local file still has it.
        If ml_UserId > 0 Then
            Try
                TelnetLog.RecordLog(ml_UserId, ml_UsingId, ai_Type, as_Method, as_Content, ls_Now)
            Catch loex_Err As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Uses the exception's Source as both position and method. The content is ToString, which
    ''' holds the message and the stack trace.
    ''' </summary>
    Public Sub RecordError(ByVal ao_Exception As Exception)
        RecordError(ao_Exception.Source, ao_Exception.Source, ao_Exception.ToString, gi_ErrType)
    End Sub
    Public Sub RecordError(ByVal as_Position As String, ByVal as_Method As String, _
                           ByVal as_ErrorContent As String)
        RecordError(as_Position, as_Method, as_ErrorContent, gi_ErrType)
    End Sub
    ''' <summary>
    ''' Unlike RecordLog, it sends to the server even before logon, so early errors go out with user
    ''' id 0. Send failures are swallowed, and the local error file keeps the entry.
    ''' </summary>
    Public Sub RecordError(ByVal as_Position As String, ByVal as_Method As String, _
                               ByVal as_Error As String, ByVal ai_Type As Short)
        Dim ls_Content As String, ls_Now As String
        '本地记录
        ls_Now = Now.ToString
        ls_Content = String.Format(LOG_DEFINE, ls_Now, as_Method, ai_Type.ToString, TGlobal.ConvertStringToXML(as_Error))
        WriteToFile(TSafeCert.GetPath & "\dbtool_err" & Const_LogExt, ls_Content)
        '发送到服务器
        Try
            TelnetLog.RecordLog(ml_UserId, ml_UsingId, ai_Type, as_Method, as_Error, ls_Now)
        Catch loex_Err As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Turns "dir\dbtool_info.ext" into "dir\dbtool_info" + yyyyMM + ".ext". A name with no dot
    ''' gets a stamp down to the second instead, so every call writes a new file. Any exception,
    ''' including one from a rename, is swallowed here.
    ''' </summary>
    Private Sub WriteToFile(ByVal as_File As String, ByVal as_Content As String)
        Dim ls_NewFileName As String, li_FindPos As Integer
        Try
            If String.IsNullOrEmpty(as_File) Then
                Exit Sub
            End If
            li_FindPos = as_File.LastIndexOf(".")
            If li_FindPos = -1 Then
                ls_NewFileName = as_File & Now.ToString("yyyyMMddHHmmss")
            Else
                ls_NewFileName = Left(as_File, li_FindPos) & Now.ToString("yyyyMM") & _
                    Right(as_File, as_File.Length - li_FindPos)
            End If
            ' 5242880 is 5 × 1024 × 1024 bytes, the 5 MB rollover limit.
            AppendContentToFile(ls_NewFileName, as_Content, 5242880)
        Catch loex_Err As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Uses the Visual Basic file-number functions. WriteLine writes the content as a quoted field
    ''' followed by a line end. LOF is read before FileClose, so the length includes the entry just
    ''' written.
    ''' </summary>
    Private Sub AppendContentToFile(ByVal as_FileName As String, ByVal as_Content As String, ByVal al_FileSize As Integer)
        '向文件中添加日志
        Dim li_FileNo As Short, li_FileLen As Integer
        Dim li_FindPos As Short, ls_NewFileName As String

        li_FileNo = FreeFile()
        FileOpen(li_FileNo, as_FileName, OpenMode.Append)
        WriteLine(li_FileNo, as_Content)
        li_FileLen = LOF(li_FileNo)
        FileClose(li_FileNo)
        ' A size of zero turns rollover off.
        If al_FileSize = 0 Then
            Exit Sub
        End If

        ' The check runs after the write, so the file that crosses the limit keeps the entry
        ' before it is renamed. The next call then opens a fresh file under the original name.
        If li_FileLen > al_FileSize Then
            li_FindPos = as_FileName.LastIndexOf(".")
            If li_FindPos = -1 Then
                ls_NewFileName = as_FileName & Now.ToString("yyyyMMddhhmmss")
            Else
                ' The incoming name already carries yyyyMM; the time down to the second follows it,
                ' so a second rollover in the same month gets a name of its own.
                ls_NewFileName = Left(as_FileName, li_FindPos) & Now.ToString("yyyyMMddHHmmss") & _
                    Right(as_FileName, as_FileName.Length - li_FindPos)
            End If
            Rename(as_FileName, ls_NewFileName)
        End If
    End Sub

    ''' <summary>
    ''' Reads the whole file into memory and sends it with the current user id. Exceptions from
    ''' reading or sending are not caught here and reach the caller.
    ''' </summary>
    Public Sub UploadFile(ByVal as_File As String)
        Dim lay_Content() As Byte
        lay_Content = IO.File.ReadAllBytes(as_File)
        TelnetLog.RecieveLogFile(ml_UserId, lay_Content)
    End Sub
    ''' <summary>
    ''' Returns at once when a positive user id exists, so repeated calls do not register again. An
    ''' ai_Type of 1 shows a network warning on failure; any other value fails silently.
    ''' </summary>
    Public Function RecordLogonInfo(ByVal ai_Type As Short) As Boolean
        '获取登陆信息
        Dim ls_SystemInfo As String
        Dim li_Pos As Integer
        Try
            If ml_UserId > 0 Then
                Return True
            End If
            ls_SystemInfo = GetSystemInfo()
            ' The server is expected to reply "userId,usingId". For example, "42,7" sets ml_UserId
            ' to 42 and ml_UsingId to 7. A reply with no comma makes Left get -1 and throw, and
            ' the Catch then returns False.
            ls_SystemInfo = TelnetLog.SetComputerInfo(ls_SystemInfo, Const_Soft_Code, My.Application.Info.Version.ToString)
            li_Pos = InStr(ls_SystemInfo, ",")
            ml_UserId = CInt(Left(ls_SystemInfo, li_Pos - 1))
            ml_UsingId = CInt(Right(ls_SystemInfo, Len(ls_SystemInfo) - li_Pos))
            Return True
        Catch loex_Err As Exception
            If ai_Type = 1 Then
                MsgBox("你无法访问网络，请检查，否则软件无法正常服务！", MsgBoxStyle.Exclamation, "登陆信息收集失败！")
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Starts from the DbToolClientInfo XML resource, whose root must have "network" and "system"
    ''' children. If either is missing, a call on Nothing throws, and RecordLogonInfo catches it.
    ''' </summary>
    Private Function GetSystemInfo() As String
        '获取计算机信息
        Dim lo_SysInfo As XmlDocument = New XmlDocument()
        Dim ls_Help As String
        lo_SysInfo.LoadXml(My.Resources.DbToolClientInfo)

        '网卡信息
        Dim loXmlElement As Xml.XmlElement
        Dim ls_HostName As String
        Dim ls_IpLists() As IPAddress
        ls_HostName = Dns.GetHostName()
        ls_IpLists = Dns.GetHostEntry(ls_HostName).AddressList()
        ls_Help = ""
        Dim li_Index As Integer
        ' Joins every address of this host with ";", so two addresses become "a;b". The trailing
        ' separator is then cut. An empty list leaves "".
        For li_Index = LBound(ls_IpLists) To UBound(ls_IpLists)
            ls_Help = ls_Help & ls_IpLists(li_Index).ToString & ";"
        Next
        If Right(ls_Help, 1) = ";" Then
            ls_Help = Left(ls_Help, Len(ls_Help) - 1)
        End If

        loXmlElement = lo_SysInfo.DocumentElement.SelectSingleNode("network")
        loXmlElement.SetAttribute("hostname", ls_HostName)
        loXmlElement.SetAttribute("ipaddress", ls_Help)
        loXmlElement.SetAttribute("uuidboard", TSafeCert.GetBoardSn())
        loXmlElement.SetAttribute("uuidcpu", TSafeCert.GetCPUSn())
        loXmlElement.SetAttribute("uuiddisk", TSafeCert.GetDiskSn())
        loXmlElement.SetAttribute("mac", TSafeCert.GetMacAddress())

        loXmlElement = lo_SysInfo.DocumentElement.SelectSingleNode("system")
        TSafeCert.SetComputerSystemInfo(loXmlElement)

        Return lo_SysInfo.OuterXml

    End Function

    ''' <summary>
    ''' Built on first read, with the URL made from gs_HttpUrl plus the decrypted CONST_LOG_URL and
    ''' a 30-second timeout. gs_HttpUrl must be set before that first read, because later changes
    ''' are not picked up by the cached object.
    ''' </summary>
    Public ReadOnly Property TelnetLog As TelnetLog
        Get
            If mo_TelnetLog Is Nothing Then
                mo_TelnetLog = New TelnetLog
                mo_TelnetLog.Url = gs_HttpUrl & TEncrypt.Decrypt(CONST_LOG_URL, "<log-key>", "<log-iv>")
                mo_TelnetLog.Timeout = 30000
            End If
            Return mo_TelnetLog
        End Get
    End Property

    ''' <summary>
    ''' Builds a skeleton from the DbTreeXml resource, then the database name, "&lt;/db&gt;" and
    ''' four category nodes (Tables, Views, Stored Procedures, Functions), closed by
    ''' "&lt;/db-tree&gt;". LoadXml throws if the result is not well-formed, for example when the
    ''' database name holds "&lt;" or "&amp;".
    ''' </summary>
    Public Function GetDbTreeXml(ByVal ao_SqlHandle As TSqlHandle) As XmlDocument
        Dim lo_DbTreeXml As XmlDocument, lo_DataTable As DataTable, ls_Help As String
        Dim lo_StructureElement As XmlElement, lo_ParentElement As XmlElement
        ls_Help = My.Resources.DbTreeXml & ao_SqlHandle.Database & "</db>"
        ls_Help = ls_Help & "<node name=" & ControlChars.Quote & "Tables" & ControlChars.Quote & " id="""" all=""false"" open=""false"" url="""" target=""""></node>"
        ls_Help = ls_Help & "<node name=" & ControlChars.Quote & "Views" & ControlChars.Quote & "  id="""" all=""false"" open=""false"" url="""" target=""""></node>"

        ls_Help = ls_Help & "<node name=" & ControlChars.Quote & "Stored Procedures" & ControlChars.Quote & "  id="""" all=""false"" "
        ls_Help = ls_Help & "open=""false"" url="""" target=""""></node>"

        ls_Help = ls_Help & "<node name=" & ControlChars.Quote & "Functions" & ControlChars.Quote & "  id="""" all=""false"" "
        ls_Help = ls_Help & "open=""false"" url="""" target=""""></node>"
        ls_Help = ls_Help & "</db-tree>"

        lo_DbTreeXml = New XmlDocument()
        lo_DbTreeXml.LoadXml(ls_Help)

        '添加表
        ls_Help = "select a.domain_name as parent, b.table_name as code, c.remark as name, '0' as ""all"",'false' as ""open"", "
        ls_Help = ls_Help & "c.namespace_name as value, '0' as target, '0' as url from user_domain a inner join user_def_data b "
        ls_Help = ls_Help & "on a.domain_id = b._domain_id inner join user_def c on b._table_id = c._table_id "
        ls_Help = ls_Help & "order by parent, name "

        ' Each row is one user table. Its domain name is the parent category, and the query fixes
        ' "all" to '0', so every url gets DbItem=0.
        lo_DataTable = ao_SqlHandle.GetDataTableBySql(ls_Help)
        For Each lo_DataRow As DataRow In lo_DataTable.Rows
            ' Looks up the category node whose name equals the trimmed parent. If there is no
            ' match, the row goes under the root's last child, which is the Functions node here. A
            ' parent containing an apostrophe makes the XPath invalid and throws.
            lo_StructureElement = lo_DbTreeXml.DocumentElement.SelectSingleNode(String.Format("node[@name='{0}']", _
                         Trim(lo_DataRow.Item("parent").ToString)))
            If lo_StructureElement Is Nothing Then
                lo_StructureElement = lo_DbTreeXml.DocumentElement.LastChild
            End If

            lo_ParentElement = lo_DbTreeXml.CreateElement("node")
            lo_StructureElement.AppendChild(lo_ParentElement)

            lo_ParentElement.SetAttribute("url", String.Format("frmTableView.aspx?TableId={0}&DbItem={1}", _
                   Trim(CStr(lo_DataRow.Item("code"))), Trim(lo_DataRow.Item("all").ToString)))
            ' The label is namespace, then remark in brackets. For example, namespace "public"
            ' with remark "Orders" shows as "public(Orders)".
            lo_ParentElement.SetAttribute("name", lo_DataRow.Item("value").ToString & "(" & lo_DataRow.Item("name").ToString & ")")
        Next
        lo_DataTable.Dispose()
        lo_DataTable = Nothing

        Return lo_DbTreeXml
    End Function

    Public gs_Para As String = String.Empty, gs_Para2 As String = String.Empty, gs_Para3 As String = String.Empty
    Public gb_Para As Boolean = False, gi_Para As Short = 0, gl_Para As Integer = 0, go_Object As Object = Nothing

    ''' <summary>
    ''' Does nothing before logon. The server reply "softId,latestId" is split at the comma. For
    ''' example, "3,5" stores 3 in ml_SoftId and, because 3 &lt; 5, asks to download DbTool_5.xfu. A
    ''' reply with no comma throws to the caller.
    ''' </summary>
    Public Sub UpdateVersion()
        '检查版本更新
        Dim ls_Version As String, li_Pos As Integer
        Dim li_SoftVersionId As Integer

        If ml_UserId = 0 Then
            Exit Sub
        End If

        ls_Version = TelnetLog.Version(Const_Soft_Code, My.Application.Info.Version.ToString)
        li_Pos = InStr(ls_Version, ",")

        ml_SoftId = CInt(Left(ls_Version, li_Pos - 1))
        li_SoftVersionId = CInt(Right(ls_Version, Len(ls_Version) - li_Pos))
        If ml_SoftId < li_SoftVersionId Then
            If MsgBox("数据库管理软件有新版本，你要立即更新吗？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "提示信息") = _
                    MsgBoxResult.No Then
                Exit Sub
            End If
            Dim lo_Download As frmFileDownload
            lo_Download = New frmFileDownload(String.Format("DbTool_{0}.xfu", li_SoftVersionId.ToString), _
                                            String.Format("DbTool_Upd_{0}.xfu", My.Application.Info.Version.ToString))
            lo_Download.ShowDialog()
            lo_Download.Dispose()
            lo_Download = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns a page template whose @...@ tokens the caller replaces. Any other type code gives an
    ''' empty string.
    ''' </summary>
    Public Function GetUrlText(ByVal ai_Type As Short) As String
        Select Case ai_Type
            Case enuWebType.wtProcTable
                Return "frmTableView.aspx?DbItem=@ItemName@&DbTable=@TableName@"
            Case enuWebType.wtProcValue
                Return "frmProcValue.aspx?DbItem=@ItemName@&DbTable=@TableName@" & _
                         "&DbTableValue=@ItemValue@&WebItem=@WebItem@"
            Case enuWebType.wtTableValue
                Return "frmTableSel.aspx?DbItem=@ItemName@&DbTable=@TableName@" & _
                         "&DbField=@ItemCode@&DbFieldValue=@ItemValue@"
            Case Else
                Return ""
        End Select
    End Function

End Module
