' Turns an error number or an exception into message text and shows it in a modal frmErrorMsg
' dialog. All three RaiseError overloads end in the three-argument one. When no text is passed,
' that overload looks the number up through a shared TError object, which is built and set up on
' first use and then kept in mo_Error. A failed lookup returns a fixed fallback string instead of
' throwing.
Imports Art.Base
Imports Art.Base.Error

Module modErrorHandling

    ''' <summary>
    ''' Number used when an Exception is raised, since the exception supplies no code of its own
    ''' here.
    ''' </summary>
    Public Const MyUnhandledError As Short = 9999
    ''' <summary>
    ''' Shared by all calls and built lazily in GetErrorTextFromResource, so it stays Nothing until
    ''' the first lookup by number.
    ''' </summary>
    Public mo_Error As TError
    Private Function GetErrorTextFromResource(ByRef al_ErrorNumber As Integer) As String
        Try
            ' Setup runs only once; later calls reuse the same instance.
            If mo_Error Is Nothing Then
                mo_Error = New TError
                With mo_Error
                    .ModuleName = "DbTool.dll"
                    .IPAddress = SafeCert.TSafeCert.IPAddress

                    .LogType = TError.enumRecordLogType.LogToDatabode
                    .RecordLogTable = "RecordLogs"
                    .ErrorFile = String.Format("{0}Language\Error.xml", SafeCert.TSafeCert.GetPath, Now.ToString("yyyy-MM-dd HH.mm.ss"))
                    .SourceFile = String.Format("{0}Language\Source.xml", SafeCert.TSafeCert.GetPath())

                    .RecordType = TError.enumRecordType.LogToDatabode
                    .RecordErrorTable = "RecordLogs"
                    .LogFile = String.Format("{0}Language\ErrorLog.xml", SafeCert.TSafeCert.GetPath, Now.ToString("yyyy-MM-dd HH.mm.ss"))
                    .ErrorNoFile = String.Format("{0}Language\ErrorNoTrans.xml", SafeCert.TSafeCert.GetPath)
                End With
            End If
            ' The number is passed as its decimal text, so 9999 becomes "9999".
            GetErrorTextFromResource = mo_Error.GetSourceContent(al_ErrorNumber.ToString)
        Catch e As Exception
            GetErrorTextFromResource = "Can not found error!"
        End Try
    End Function
    Public Sub RaiseError(ByVal ao_ErrMsg As Exception)
        ' Passes the exception's full ToString as the content, so no lookup by number happens.
        RaiseError(MyUnhandledError, ao_ErrMsg.Source, ao_ErrMsg.ToString)
    End Sub
    Public Sub RaiseError(ByVal al_ErrorNumber As Integer, ByVal as_Source As String)
        ' Empty content makes the main overload fetch the text by number.
        RaiseError(al_ErrorNumber, as_Source, "")
    End Sub
    Public Function GetPosition(ByVal ao_Object As Object, ByVal as_Position As String)
        ' For example, a Form1 instance with "Load" gives "Form1(Load)".
        Return String.Format("{0}({1})", TypeName(ao_Object), as_Position)
    End Function
    Public Sub RaiseError(ByVal al_ErrorNumber As Integer, ByVal as_Source As String, ByVal as_ErrorContent As String)
        Dim ls_ErrorContent As String
        ' VB's = treats Nothing as equal to "", so a Nothing content also triggers the lookup.
        If as_ErrorContent = "" Then
            ls_ErrorContent = GetErrorTextFromResource(al_ErrorNumber)
        Else
            ls_ErrorContent = as_ErrorContent
        End If
        Dim ls_Msg As String
        ls_Msg = "Code Number: " & al_ErrorNumber & vbNewLine & ls_ErrorContent
        ' The detail text is the source, then "Code Number: n", then the content, each on its own
        ' line.
        ls_Msg = as_Source & vbNewLine & ls_Msg

        Dim lo_ErrorForm As New frmErrorMsg
        With lo_ErrorForm
            .ErrorMessage = ls_ErrorContent
            .DetailErrorMessage = ls_Msg
            ' Blocks until the user closes the dialog, and only then is the form disposed.
            .ShowDialog()
            .Dispose()
        End With
    End Sub

End Module
