' Stand-in for the maker's library Art.Base, which is not served: the helpers DbTool calls besides
' its database handle, each doing its work on this machine. Only the members DbTool calls.
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports System.Text

Namespace SafeCert

    Public Class TSafeCert

        ''' <summary>The program's folder, without a closing separator.</summary>
        Public Shared Function GetPath() As String
            Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)
        End Function

        Public Shared ReadOnly Property IPAddress As String
            Get
                For Each lo_Address As Net.IPAddress In Net.Dns.GetHostAddresses(Net.Dns.GetHostName())
                    If lo_Address.AddressFamily = Net.Sockets.AddressFamily.InterNetwork Then Return lo_Address.ToString()
                Next
                Return "127.0.0.1"
            End Get
        End Property

        Public Shared Function GetBoardSn() As String
            Return ReadFirstLine("/sys/class/dmi/id/board_serial", "/sys/class/dmi/id/product_uuid")
        End Function

        Public Shared Function GetCPUSn() As String
            For Each ls_Line As String In ReadLines("/proc/cpuinfo")
                If ls_Line.StartsWith("model name") Then Return ls_Line.Substring(ls_Line.IndexOf(":"c) + 1).Trim()
            Next
            Return ""
        End Function

        Public Shared Function GetDiskSn() As String
            If Directory.Exists("/sys/block") Then
                For Each ls_Disk As String In Directory.GetDirectories("/sys/block")
                    Dim ls_Serial As String = ReadFirstLine(Path.Combine(ls_Disk, "serial"), Path.Combine(ls_Disk, "device", "serial"))
                    If ls_Serial <> "" Then Return ls_Serial
                Next
            End If
            Return ""
        End Function

        Public Shared Function GetMacAddress() As String
            For Each lo_Interface As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                If lo_Interface.NetworkInterfaceType <> NetworkInterfaceType.Loopback Then
                    Dim ls_Mac As String = lo_Interface.GetPhysicalAddress().ToString()
                    If ls_Mac <> "" Then Return ls_Mac
                End If
            Next
            Return ""
        End Function

        Public Shared Sub SetComputerSystemInfo(ByVal ao_Element As XmlElement)
            ao_Element.SetAttribute("os", Environment.OSVersion.ToString())
            ao_Element.SetAttribute("machine", Environment.MachineName)
            ao_Element.SetAttribute("user", Environment.UserName)
            ao_Element.SetAttribute("processors", Environment.ProcessorCount.ToString())
            ao_Element.SetAttribute("clr", Environment.Version.ToString())
        End Sub

        Private Shared Function ReadFirstLine(ParamArray as_Files() As String) As String
            For Each ls_File As String In as_Files
                For Each ls_Line As String In ReadLines(ls_File)
                    If ls_Line.Trim() <> "" Then Return ls_Line.Trim()
                Next
            Next
            Return ""
        End Function

        Private Shared Function ReadLines(ByVal as_File As String) As String()
            Try
                Return File.ReadAllLines(as_File)
            Catch
                Return New String() {}
            End Try
        End Function

    End Class

End Namespace

Namespace [Error]

    Public Class TError

        Public Enum enumRecordLogType
            LogToDatabode
        End Enum

        Public Enum enumRecordType
            LogToDatabode
        End Enum

        Public Property ModuleName As String
        Public Property IPAddress As String
        Public Property LogType As enumRecordLogType
        Public Property RecordLogTable As String
        Public Property ErrorFile As String
        Public Property SourceFile As String
        Public Property RecordType As enumRecordType
        Public Property RecordErrorTable As String
        Public Property LogFile As String
        Public Property ErrorNoFile As String

        ''' <summary>The text of the element of SourceFile whose No attribute is the number.</summary>
        Public Function GetSourceContent(ByVal as_Number As String) As String
            Dim lo_Document As New XmlDocument
            lo_Document.Load(SourceFile)
            For Each lo_Element As XmlElement In lo_Document.DocumentElement.ChildNodes.OfType(Of XmlElement)()
                If lo_Element.GetAttribute("No") = as_Number Then Return lo_Element.InnerText
            Next
            Return ""
        End Function

    End Class

End Namespace

Namespace [Global]

    Public Class TGlobal

        Public Shared Function ConvertStringToXML(ByVal as_Text As String) As String
            Return Security.SecurityElement.Escape(as_Text)
        End Function

    End Class

End Namespace

Namespace FileHandle

    Public Class TFileHandle

        ''' <summary>The text after the last '.', so "JS.asp?Type=Download&amp;File=a.pdf" gives "pdf".</summary>
        Public Shared Function GetFileExt(ByVal as_File As String) As String
            Dim li_Pos As Integer = as_File.LastIndexOf("."c)
            Return If(li_Pos < 0, "", as_File.Substring(li_Pos + 1))
        End Function

        Public Shared Function GetTempFile(ByVal as_Ext As String) As String
            Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & "." & as_Ext)
        End Function

    End Class

End Namespace

Namespace Protector

    Public Class TEncrypt

        ''' <summary>
        ''' AES-256-CBC: the key is the SHA-256 of as_Key, the IV the MD5 of as_IV (both UTF-8), the
        ''' cipher text Base64.
        ''' </summary>
        Public Shared Function Decrypt(ByVal as_Cipher As String, ByVal as_Key As String, ByVal as_IV As String) As String
            Using lo_Aes As Aes = Aes.Create()
                lo_Aes.Key = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(as_Key))
                lo_Aes.IV = MD5.Create().ComputeHash(Encoding.UTF8.GetBytes(as_IV))
                Dim lay_Cipher() As Byte = Convert.FromBase64String(as_Cipher)
                Using lo_Decryptor As ICryptoTransform = lo_Aes.CreateDecryptor()
                    Return Encoding.UTF8.GetString(lo_Decryptor.TransformFinalBlock(lay_Cipher, 0, lay_Cipher.Length))
                End Using
            End Using
        End Function

    End Class

End Namespace
