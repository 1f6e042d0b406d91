Imports System.Reflection

''' <summary>TDataGridView's public grid helpers, on a grid of a form.</summary>
Public Class GridTests
    Implements IDisposable

    ''' <summary>
    ''' The form owns the grid; Dispose closes it after each test.
    ''' </summary>
    Private ReadOnly mo_Form As New Form
    Private ReadOnly mo_Grid As DataGridView

    ''' <summary>A grid with a check column X_, text columns Name and Qty, a date and an image column, and three rows.</summary>
    Public Sub New()
        ' The grid's name dgv prefixes every column name, giving dgv_X_, dgv_Name and so on, as
        ' the first test checks.
        mo_Grid = TDataGridView.GetDataGridView(mo_Form, "dgv")
        TDataGridView.AddDgvCheckColumn(mo_Grid, "X_", "全选", "40")
        TDataGridView.AddDgvTextColumn(mo_Grid, "Name", "名稱", "80")
        TDataGridView.AddDgvTextColumn(mo_Grid, "Qty", "數量", "40")
        TDataGridView.AddDgvDateColumn(mo_Grid, "Day", "日期", "80", "yyyy-MM-dd")
        TDataGridView.AddDgvImageColumn(mo_Grid, "Pic", "圖", "50")
        ' By the types checked below, X_ and Qty come out Integer, Day DateTime, Name String and
        ' the image column Byte().
        TDataGridView.SetDataGridViewSource(mo_Grid, "X_,Qty", "", "Day")
        Dim lo_Table As DataTable = mo_Grid.DataSource
        ' Rows go in unsorted (Qty 2, 10, 1) so each sort test can see a change.
        lo_Table.Rows.Add(0, "b", 2, #1/2/2024#, Nothing)
        lo_Table.Rows.Add(0, "a", 10, #1/1/2024#, Nothing)
        lo_Table.Rows.Add(0, "c", 1, #1/3/2024#, Nothing)
        mo_Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mo_Form.Close()
    End Sub

    Private Function Column(ByVal as_Column As String) As String()
        ' FormattedValue is read, so Day comes out in its yyyy-MM-dd format rather than as a
        ' DateTime.
        Return mo_Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(lo_Row) CStr(lo_Row.Cells("dgv_" & as_Column).FormattedValue)).ToArray()
    End Function

    <Fact>
    Public Sub ColumnsAreNamedByGridAndTypedBySource()
        Assert.Equal({"dgv_X_", "dgv_Name", "dgv_Qty", "dgv_Day", "dgv_Pic"}, mo_Grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(lo_Column) lo_Column.Name))
        Dim lo_Table As DataTable = mo_Grid.DataSource
        Assert.Equal({GetType(Integer), GetType(String), GetType(Integer), GetType(DateTime), GetType(Byte())},
                     lo_Table.Columns.Cast(Of DataColumn)().Select(Function(lo_Column) lo_Column.DataType))
        Assert.Equal({"2024-01-02", "2024-01-01", "2024-01-03"}, Column("Day"))
    End Sub

    <Fact>
    Public Sub SortIsByTheColumnsValueEitherWay()
        ' Sorting by value gives 1, 2, 10; a text sort would have given 1, 10, 2.
        TDataGridView.SetDgvSort(mo_Grid, "Qty", False)
        Assert.Equal({"1", "2", "10"}, Column("Qty"))
        ' Descending by Qty gives 10, 2, 1, which are rows a, b, c, so the names show the order.
        TDataGridView.SetDgvSort(mo_Grid, "Qty", True)
        Assert.Equal({"a", "b", "c"}, Column("Name"))
    End Sub

    <Fact>
    Public Sub CtrlAAndCtrlDAndTheHeaderOfXSelectAllAndNone()
        ' OnKeyDown and the header click are protected, so they are reached by reflection.
        Dim lo_KeyDown As MethodInfo = GetType(DataGridView).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        lo_KeyDown.Invoke(mo_Grid, New Object() {New KeyEventArgs(Keys.A Or Keys.Control)})
        Assert.True(mo_Grid.Rows.Cast(Of DataGridViewRow)().All(Function(lo_Row) lo_Row.Cells("dgv_X_").Value = 1 And lo_Row.Selected))
        lo_KeyDown.Invoke(mo_Grid, New Object() {New KeyEventArgs(Keys.D Or Keys.Control)})
        Assert.True(mo_Grid.Rows.Cast(Of DataGridViewRow)().All(Function(lo_Row) lo_Row.Cells("dgv_X_").Value = 0 And Not lo_Row.Selected))

        ' The header shows the state its click gives: 全选 clears all and becomes 取消全选, and back.
        Dim lo_HeaderClick As MethodInfo = GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The current cell sits on the check column first, so moving it to column 1 shows the
        ' header click leaves that column.
        mo_Grid.CurrentCell = mo_Grid.Rows(0).Cells(0)
        lo_HeaderClick.Invoke(mo_Grid, New Object() {New DataGridViewCellMouseEventArgs(0, -1, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))})
        Assert.Equal("取消全选", mo_Grid.Columns(0).HeaderText)
        Assert.Equal(1, mo_Grid.CurrentCell.ColumnIndex)
        lo_HeaderClick.Invoke(mo_Grid, New Object() {New DataGridViewCellMouseEventArgs(0, -1, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))})
        Assert.Equal("全选", mo_Grid.Columns(0).HeaderText)
        Assert.True(mo_Grid.Rows.Cast(Of DataGridViewRow)().All(Function(lo_Row) lo_Row.Cells("dgv_X_").Value = 1 And lo_Row.Selected))
    End Sub

    <Fact>
    Public Sub SelectFlagTwoTogglesEachRow()
        ' Only row 1 is checked: flag 2 selects rows 0 and 2, unchecked, and leaves row 1
        ' unselected; flag 0 then clears every row.
        mo_Grid.Rows(1).Cells("dgv_X_").Value = 1
        TDataGridView.SetDataGridViewSelect(mo_Grid, 2)
        Assert.Equal({"True", "False", "True"}, mo_Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(lo_Row) lo_Row.Selected.ToString()))
        TDataGridView.SetDataGridViewSelect(mo_Grid, 0)
        Assert.True(mo_Grid.Rows.Cast(Of DataGridViewRow)().All(Function(lo_Row) Not lo_Row.Selected))
    End Sub

End Class
