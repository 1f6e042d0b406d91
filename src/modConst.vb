Module modConst

    '连接字符串: {0} 服务器, {1} 数据库, {2} 用户, {3} 密码 (PostgreSQL, Npgsql)
    Public Const CONST_CONNECTION_STRING As String = "Host={0};Database={1};Username={2};Password={3}"

    '一条日志: {0} 时间, {1} 方法, {2} 类型, {3} 内容
    Public Const LOG_DEFINE As String = "<log time=""{0}"" method=""{1}"" type=""{2}"">{3}</log>"
    Public Const Const_LogExt As String = ".log"

    ' The log service's path on the log server, encrypted; README says how it was made.
    Public Const CONST_LOG_URL As String = "SLjbzbYMB4MEE/7hZ2Avlg=="

    '表统计的列
    Public Const C_cUserName As String = "UserName"
    Public Const C_cTableName As String = "TableName"
    Public Const C_cIndId As String = "IndId"
    Public Const C_cInd_Name As String = "Ind_Name"

    Public Enum enuWebType
        wtProcTable
        wtProcValue
        wtTableValue
    End Enum

End Module
