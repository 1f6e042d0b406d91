Imports Art.Base.Database

''' <summary>
''' The two PostgreSQL databases the compare tests work on, made anew from data/compare1.sql and
''' data/compare2.sql with the sysobjects view of stubs/sysobjects.sql.
''' </summary>
Friend Module Databases

    Public Const Server As String = "localhost"
    Public Const User As String = "postgres"
    Public Const Password As String = "postgres"

    Public Sub Create()
        Dim lo_Server As TSqlHandle = Open("postgres")
        For li_Db As Integer = 1 To 2
            lo_Server.UpdateSql("DROP DATABASE IF EXISTS dbtool_cmp" & li_Db & " WITH (FORCE)")
            lo_Server.UpdateSql("CREATE DATABASE dbtool_cmp" & li_Db)
        Next
        lo_Server.ClearUp()
        Npgsql.NpgsqlConnection.ClearAllPools()
        For li_Db As Integer = 1 To 2
            Run(li_Db, File.ReadAllText(Data("compare" & li_Db & ".sql")) & File.ReadAllText(Data("sysobjects.sql")))
        Next
    End Sub

    Public Function Open(ByVal as_Database As String) As TSqlHandle
        Return New TSqlHandle(String.Format(DbTool.CONST_CONNECTION_STRING, Server, as_Database, User, Password))
    End Function

    Public Sub Run(ByVal ai_Db As Integer, ByVal as_Sql As String)
        Dim lo_Db As TSqlHandle = Open("dbtool_cmp" & ai_Db)
        lo_Db.UpdateSql(as_Sql)
        lo_Db.ClearUp()
    End Sub

    ''' <summary>The names in sysobjects of one kind, in name order.</summary>
    Public Function Names(ByVal ai_Db As Integer, ByVal as_Type As String) As String
        Dim lo_Db As TSqlHandle = Open("dbtool_cmp" & ai_Db)
        Dim lo_Table As DataTable = lo_Db.GetDataTableBySql("SELECT name, type FROM sysobjects ORDER BY name")
        lo_Db.ClearUp()
        Return String.Join(",", lo_Table.Select("type = '" & as_Type & "'").Select(Function(lo_Row) lo_Row("name").ToString()))
    End Function

    ''' <summary>A compare window on the two databases, opened as the main window opens it.</summary>
    Public Function OpenCompare() As frmDbCompare
        Ui.Start()
        Dim lo_Form As New frmDbCompare
        lo_Form.Show()
        lo_Form.txtSrv.Text = Server : lo_Form.txtUser.Text = User : lo_Form.txtPwd.Text = Password : lo_Form.cboDb.Text = "dbtool_cmp1"
        lo_Form.txtSrv2.Text = Server : lo_Form.txtUser2.Text = User : lo_Form.txtPwd2.Text = Password : lo_Form.cboDb2.Text = "dbtool_cmp2"
        Return lo_Form
    End Function

    Public Function Data(ByVal as_Name As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", as_Name)
    End Function

End Module
