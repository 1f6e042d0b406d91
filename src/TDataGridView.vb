' Shared helpers that create a DataGridView, give it one fixed look and add typed columns to it.
' Every column gets the name "{grid name}_{field}", and sorting, bulk selection and the
' header-click handler find columns by rebuilding that name. InitDataGridView wires Ctrl+A, Ctrl+D
' and header clicks to a check column whose field is "X_". SetDataGridViewSource reads the columns
' already on the grid to build an empty typed DataTable, so columns must be added before it is
' called.
Imports System.Windows.Forms

Public Class TDataGridView

    Public Shared Function GetDataGridView(ao_Parent As Control, as_Name As String) As DataGridView
        '初始化dgv
        Dim ldgv_New As New DataGridView
        With ldgv_New
            .Dock = DockStyle.Fill
            .Name = as_Name
        End With
        ' The grid joins the parent before InitDataGridView runs. Each call to InitDataGridView
        ' adds its event handlers again, so it is called once per grid.
        ao_Parent.Controls.Add(ldgv_New)

        InitDataGridView(ldgv_New)

        Return ldgv_New
    End Function

    Public Shared Sub InitDataGridView(ao_DataGridView As DataGridView)
        '初始化
        Dim ldgvcs_Style As New DataGridViewCellStyle
        With ldgvcs_Style
            .Alignment = DataGridViewContentAlignment.MiddleCenter
            .BackColor = SystemColors.Desktop
            .Font = New Font("Book Antiqua", 9.0!, FontStyle.Regular, _
                GraphicsUnit.Point, CType(134, Byte))
            .ForeColor = SystemColors.Window
            .SelectionBackColor = SystemColors.ControlText
            .SelectionForeColor = SystemColors.HighlightText
            .WrapMode = DataGridViewTriState.True
        End With

        With ao_DataGridView
            .AllowUserToOrderColumns = True

            .BackgroundColor = Color.Lavender
            .BorderStyle = BorderStyle.Fixed3D
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.[Single]
            .ColumnHeadersDefaultCellStyle = ldgvcs_Style
            ' Header resizing is switched off so that the fixed height of 30 set next is kept.
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersHeight = 30
            ' This replaces the Single border set above, so headers end up Sunken.
            .ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
            .GridColor = Color.Gainsboro
            .ImeMode = System.Windows.Forms.ImeMode.NoControl
            .RowHeadersVisible = False

            ' With no placeholder new row, loops over Rows in this class only see real data rows.
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            ' Ctrl+A checks every row's "X_" cell and Ctrl+D clears them, through
            ' DataGridViewKeyDown.
            AddHandler .KeyDown, AddressOf DataGridViewKeyDown
            AddHandler .ColumnHeaderMouseClick, AddressOf DataGridViewColumnHeaderMouseClick
        End With
    End Sub

    Public Shared Function AddDgvHideColumn(ao_DataGridView As DataGridView, as_Name As String) As DataGridViewColumn
        '隐藏列
        Dim ldgvc_Column As New DataGridViewTextBoxColumn
        With ldgvc_Column
            ' A grid named "dgvOrder" and field "ID" give "dgvOrder_ID". Lookups elsewhere rebuild
            ' this same string.
            .Name = String.Format("{0}_{1}", ao_DataGridView.Name, as_Name)
            .DataPropertyName = as_Name
            .HeaderText = as_Name
        End With

        ' Any failure while adding is swallowed. The configured column is returned and hidden
        ' whether or not it reached the grid.
        Try
            ao_DataGridView.Columns.Add(ldgvc_Column)

        Catch ex As Exception
        End Try

        ldgvc_Column.Visible = False

        Return ldgvc_Column
    End Function

    Public Shared Function AddDgvTextColumn(ao_DataGridView As DataGridView, as_Name As String, as_Header As String, al_Width As String) As DataGridViewColumn
        '标题列
        Dim ldgvc_Column As New DataGridViewTextBoxColumn
        With ldgvc_Column
            .Name = String.Format("{0}_{1}", ao_DataGridView.Name, as_Name)
            .DataPropertyName = as_Name
            .HeaderText = as_Header
            ' The width arrives as text: "120" becomes 120, while non-numeric text makes CInt
            ' throw before the column is added.
            .Width = CInt(al_Width)
        End With

        Try
            ao_DataGridView.Columns.Add(ldgvc_Column)

        Catch ex As Exception
        End Try

        Return ldgvc_Column
    End Function

    Public Shared Function AddDgvDateColumn(ao_DataGridView As DataGridView, as_Name As String, as_Header As String, al_Width As String, as_Format As String) As DataGridViewColumn
        '日期
        Dim ldgvc_Column As DataGridViewTextBoxColumn
        ' Builds and adds an ordinary text column first, then sets only its display format, for
        ' example "yyyy-MM-dd".
        ldgvc_Column = AddDgvTextColumn(ao_DataGridView, as_Name, as_Header, al_Width)

        ldgvc_Column.DefaultCellStyle.Format = as_Format

        Return ldgvc_Column
    End Function

    ''' <summary>
    ''' The short form stores 1 for checked and 0 for unchecked. These are the values
    ''' SelectDgvAllItem and SetDataGridViewSelect write into the "X_" cells.
    ''' </summary>
    Public Shared Function AddDgvCheckColumn(ao_DataGridView As DataGridView, as_Name As String, as_Header As String, al_Width As String) As DataGridViewColumn
        '主选项
        Return AddDgvCheckColumn(ao_DataGridView, as_Name, as_Header, al_Width, 1, 0)
    End Function

    Public Shared Function AddDgvCheckColumn(ao_DataGridView As DataGridView, as_Name As String, as_Header As String, al_Width As String, _
                              ao_TrueValue As Object, ao_FalseValue As Object) As DataGridViewColumn
        '节点
        Dim ldgvc_Column As New DataGridViewCheckBoxColumn
        With ldgvc_Column
            .Name = String.Format("{0}_{1}", ao_DataGridView.Name, as_Name)
            .DataPropertyName = as_Name
            .HeaderText = as_Header
            .Width = CInt(al_Width)
            ' These objects are what the bound field receives when the box is ticked or cleared.
            .TrueValue = ao_TrueValue
            .FalseValue = ao_FalseValue

        End With
        Try
            ao_DataGridView.Columns.Add(ldgvc_Column)

        Catch ex As Exception
        End Try

        Return ldgvc_Column
    End Function

    Public Shared Function AddDgvButtonColumn(ao_DataGridView As DataGridView, as_Name As String, as_Header As String, al_Width As String, as_Text As String) As DataGridViewColumn
        '按钮列
        Dim ldgvc_Column As New DataGridViewButtonColumn
        With ldgvc_Column
            .Name = String.Format("{0}_{1}", ao_DataGridView.Name, as_Name)
            .DataPropertyName = as_Name
            .HeaderText = as_Header
            .Width = CInt(al_Width)
            .Text = as_Text
        End With

        Try
            ao_DataGridView.Columns.Add(ldgvc_Column)

        Catch ex As Exception
        End Try

        Return ldgvc_Column
    End Function

    Public Shared Function AddDgvComboColumn(ao_DataGridView As DataGridView, as_Name As String, as_Header As String, al_Width As String, as_Texts As String) As DataGridViewColumn
        '下拉框列
        Dim ldgvc_Column As New DataGridViewComboBoxColumn
        With ldgvc_Column
            .Name = String.Format("{0}_{1}", ao_DataGridView.Name, as_Name)
            .DataPropertyName = as_Name
            .HeaderText = as_Header
            .Width = CInt(al_Width)
            .Items.Clear()

            ' Each ";"-separated piece becomes one choice: "A;B;C" gives three items, and a
            ' trailing ";" adds an empty item.
            For Each ls_Text In Split(as_Texts, ";")
                .Items.Add(ls_Text)
            Next
        End With

        Try
            ao_DataGridView.Columns.Add(ldgvc_Column)

        Catch ex As Exception
        End Try

        Return ldgvc_Column
    End Function

    Public Shared Function AddDgvImageColumn(ao_DataGridView As DataGridView, as_Name As String, as_Header As String, al_Width As String) As DataGridViewColumn
        '图片列
        Dim ldgvc_Column As New DataGridViewImageColumn
        With ldgvc_Column
            .Name = String.Format("{0}_{1}", ao_DataGridView.Name, as_Name)
            .DataPropertyName = as_Name
            .HeaderText = as_Header
            .Width = CInt(al_Width)
            .ImageLayout = DataGridViewImageCellLayout.Zoom
        End With

        ' This sets the height of rows created from now on, in every column, so zoomed images have
        ' room. Rows that already exist keep their height.
        ao_DataGridView.RowTemplate.Height = 50

        Try
            ao_DataGridView.Columns.Add(ldgvc_Column)

        Catch ex As Exception
        End Try

        Return ldgvc_Column
    End Function

    Public Shared Sub SetDgvSort(ao_DataGridView As DataGridView, as_Name As String, ab_Descending As Boolean)
        '设置排序
        If ab_Descending Then
            ' The column is found by the prefixed name. If no such column exists, the lookup
            ' yields Nothing and Sort fails.
            ao_DataGridView.Sort(ao_DataGridView.Columns(String.Format("{0}_{1}", ao_DataGridView.Name, as_Name)), System.ComponentModel.ListSortDirection.Descending)

        Else
            ao_DataGridView.Sort(ao_DataGridView.Columns(String.Format("{0}_{1}", ao_DataGridView.Name, as_Name)), System.ComponentModel.ListSortDirection.Ascending)
        End If
    End Sub

    Private Shared Sub DataGridViewKeyDown(sender As Object, e As KeyEventArgs)

        If e.KeyCode = Keys.A And e.Control Then
            ' The default flag 2 both ticks the "X_" cell and selects the row.
            SelectDgvAllItem(DirectCast(sender, DataGridView), "X_", True)
        End If

        If e.KeyCode = Keys.D And e.Control Then
            SelectDgvAllItem(DirectCast(sender, DataGridView), "X_", False)
        End If
    End Sub

    ''' <summary>
    ''' With ai_Flag 0 only the cell value (1 or 0) is written, with 1 only row selection changes,
    ''' and with any other value both happen. The named column must exist, or the cell lookup
    ''' throws.
    ''' </summary>
    Public Shared Sub SelectDgvAllItem(ao_DataGridView As DataGridView, as_Name As String, ab_Select As Boolean, Optional ai_Flag As Int16 = 2)
        '设置所有选择项
        For Each ldgvr_Row As DataGridViewRow In ao_DataGridView.Rows
            If ai_Flag = 0 Then
                ldgvr_Row.Cells(String.Format("{0}_{1}", ao_DataGridView.Name, as_Name)).Value = IIf(ab_Select, 1, 0)

            ElseIf ai_Flag = 1 Then
                ldgvr_Row.Selected = ab_Select

            Else
                ldgvr_Row.Cells(String.Format("{0}_{1}", ao_DataGridView.Name, as_Name)).Value = IIf(ab_Select, 1, 0)
                ldgvr_Row.Selected = ab_Select
            End If
        Next
    End Sub

    Private Shared Sub DataGridViewColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        '点击标题全选
        If e.Button <> MouseButtons.Left Then Return

        Dim ldgv_DataGridView = DirectCast(sender, DataGridView)
        ' Only a header click on this grid's "{name}_X_" column reacts. Other headers keep their
        ' normal behaviour.
        If ldgv_DataGridView.Columns(e.ColumnIndex).Name = String.Format("{0}_X_", ldgv_DataGridView.Name) Then
            If ldgv_DataGridView.CurrentCell IsNot Nothing AndAlso ldgv_DataGridView.CurrentCell.ColumnIndex = e.ColumnIndex Then
                ' When the current cell is in the check column, focus moves one cell right before
                ' the bulk change, so that cell is no longer the one being edited. A column must
                ' exist to its right.
                ldgv_DataGridView.CurrentCell = ldgv_DataGridView.Rows(ldgv_DataGridView.CurrentRow.Index).Cells(e.ColumnIndex + 1)
            End If

            '全选 取消全选
            If ldgv_DataGridView.Columns(e.ColumnIndex).HeaderText = "全选" Then
                ' The header text flips on each click. When it reads "全选", all boxes are cleared
                ' and the text becomes "取消全选". Any other text, including the original header,
                ' checks all and sets "全选".
                ldgv_DataGridView.Columns(e.ColumnIndex).HeaderText = "取消全选"
                SelectDgvAllItem(ldgv_DataGridView, "X_", False)

            Else
                ldgv_DataGridView.Columns(e.ColumnIndex).HeaderText = "全选"
                SelectDgvAllItem(ldgv_DataGridView, "X_", True)
            End If
        End If
    End Sub

    Public Shared Sub SetDataGridViewSelect(ao_DataGridView As DataGridView, ai_Flag As Int16)

        ' Unlike SelectDgvAllItem, this always targets the "X_" column and treats ai_Flag as the
        ' value to write.
        Dim ls_Name As String = String.Format("{0}_X_", ao_DataGridView.Name)

        For Each ldgvr_Row As DataGridViewRow In ao_DataGridView.Rows
            If ai_Flag = 2 Then
                ' Flag 2 inverts each row: 1 becomes 0 and 0 becomes 1.
                ldgvr_Row.Cells(ls_Name).Value = IIf(ldgvr_Row.Cells(ls_Name).Value = 1, 0, 1)

            Else
                ldgvr_Row.Cells(ls_Name).Value = ai_Flag
            End If
            ' Row selection is made to follow the check value, so only rows holding 1 end up
            ' selected.
            ldgvr_Row.Selected = (ldgvr_Row.Cells(ls_Name).Value = 1)
        Next
    End Sub

    ''' <summary>
    ''' The field lists are comma-separated names such as "Qty,Age". Both the list and the name are
    ''' wrapped in commas, so ",Qty,Age," matches ",Qty," but not ",Q,". The order of tests decides
    ''' the type: image columns take Byte(), then the Integer, Int16 and DateTime lists, and
    ''' everything else is String. Hidden columns are included. Two columns with the same
    ''' DataPropertyName would make Columns.Add throw.
    ''' </summary>
    Public Shared Sub SetDataGridViewSource(ao_DataGridView As DataGridView, as_IntFields As String, as_ShortFields As String, as_DateFields As String)
        Dim ldt_Source As New DataTable
        For Each ldgvc_Column As DataGridViewColumn In ao_DataGridView.Columns
            Dim ls_Name = ldgvc_Column.DataPropertyName

            If TypeName(ldgvc_Column) = "DataGridViewImageColumn" Then
                ldt_Source.Columns.Add(ls_Name, GetType(Byte()))

            ElseIf InStr("," + as_IntFields + ",", "," + ls_Name + ",") > 0 Then
                ldt_Source.Columns.Add(ls_Name, GetType(Integer))

            ElseIf InStr("," + as_ShortFields + ",", "," + ls_Name + ",") > 0 Then
                ldt_Source.Columns.Add(ls_Name, GetType(Int16))

            ElseIf InStr("," + as_DateFields + ",", "," + ls_Name + ",") > 0 Then
                ldt_Source.Columns.Add(ls_Name, GetType(DateTime))

            Else
                ldt_Source.Columns.Add(ls_Name, GetType(String))
            End If
        Next

        ' The grid binds to a new empty table. Its columns match the grid's DataPropertyName
        ' values, so rows added to this table appear in the existing columns.
        ao_DataGridView.DataSource = ldt_Source
    End Sub
End Class
