' Fills a grid with the result of one catalog query against the database reached through the
' shared go_Object handle. Load first sets up the grid and adds four text columns. It then runs
' the query and binds the returned DataTable as the grid's data source.
Imports Art.Base.Database
Public Class frmStat

    Dim mo_SqlHandle As TSqlHandle = Nothing

    Private Sub frmStat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call TDataGridView.InitDataGridView(dgvData)
        Call TDataGridView.AddDgvTextColumn(dgvData, C_cUserName, C_cUserName, 80)
        Call TDataGridView.AddDgvTextColumn(dgvData, C_cTableName, C_cTableName, 120)
        Call TDataGridView.AddDgvTextColumn(dgvData, C_cIndId, C_cIndId, 40)
        Call TDataGridView.AddDgvTextColumn(dgvData, C_cInd_Name, C_cInd_Name, 80)
        ' go_Object is assigned as a TSqlHandle, so it must hold one for the query below to run.
        mo_SqlHandle = go_Object
        Dim ls_Sql As String
        ' Keeps only statistics named like _WA_Sys% with IndId above zero, then reads stats_date
        ' per table and statistic and the columns whose names the statistic's name holds; indid 1
        ' is labelled clustered, any other value nonclustered.
        ls_Sql = "Select 上次分析统计日期, 索引名,索引列,索引ID From (" & vbCrLf & _
        "SELECT TableViewName = CONVERT(NVARCHAR(261), CASE WHEN o.Type IN('V', 'U') THEN o.Name ELSE '(invalid)' END), " & vbCrLf & _
        "        StatisticsName = i.Name, " & vbCrLf & _
        "        Columns = o.Id, " & vbCrLf & _
        "        StatisticsColumns = i.indid " & vbCrLf & _
        "    FROM   dbo.sysindexes i " & vbCrLf & _
        "    INNER JOIN dbo.sysobjects o ON i.Id = o.Id " & vbCrLf & _
        "    WHERE  i.Name LIKE '_WA_Sys%' " & vbCrLf & _
        "    AND    i.IndId > 0 " & vbCrLf & _
        "    AND    i.Status & 0xA00000 = 0x800000 " & vbCrLf & _
        "    AND    o.Deltrig = 0 " & vbCrLf & _
        ") ms cross apply(select ltrim(rtrim(convert(varchar(25),stats_date(ms.Columns, ms.StatisticsColumns),20))) as '上次分析统计日期'  ," & vbCrLf & _
                    "ms.StatisticsName AS '索引名', " & vbCrLf & _
                    "ISNULL((SELECT c.Name + ', ' " & vbCrLf & _
                        "FROM   syscolumns c WHERE  ms.Columns = c.Id AND CHARINDEX(c.Name, ms.StatisticsName) > 0 FOR XML PATH('')), '') AS '索引列',  " & vbCrLf & _
                    "CASE WHEN ms.StatisticsColumns = 1 THEN '聚集索引' " & vbCrLf & _
                            "ELSE '非聚集索引' END '索引ID' " & vbCrLf & _
                            ") p"


        ' In the query, FOR XML PATH('') joins the matching column names into one value, each
        ' followed by ', ', and ISNULL turns no match into an empty string. The DataTable the
        ' handle returns becomes the grid's data source.
        dgvData.DataSource = mo_SqlHandle.GetDataTableBySql(ls_Sql)
    End Sub
End Class
