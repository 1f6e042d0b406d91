<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCondition
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCondition))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.cboSign = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cboField = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cboCompare = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.txtContent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdQuery = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdQueryAll = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cboSign, Me.cboField, Me.cboCompare, Me.txtContent})
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 5
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.Size = New System.Drawing.Size(563, 313)
        Me.DataGridView1.TabIndex = 0
        '
        'cboSign
        '
        Me.cboSign.HeaderText = "連接運算符"
        Me.cboSign.Name = "cboSign"
        '
        'cboField
        '
        Me.cboField.HeaderText = "字段"
        Me.cboField.Name = "cboField"
        Me.cboField.Width = 150
        '
        'cboCompare
        '
        Me.cboCompare.HeaderText = "條件"
        Me.cboCompare.Name = "cboCompare"
        '
        'txtContent
        '
        Me.txtContent.HeaderText = "内容"
        Me.txtContent.Name = "txtContent"
        Me.txtContent.Width = 200
        '
        'cmdQuery
        '
        Me.cmdQuery.BackColor = System.Drawing.SystemColors.Control
        Me.cmdQuery.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdQuery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdQuery.Location = New System.Drawing.Point(189, 322)
        Me.cmdQuery.Name = "cmdQuery"
        Me.cmdQuery.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdQuery.Size = New System.Drawing.Size(74, 25)
        Me.cmdQuery.TabIndex = 58
        Me.cmdQuery.Text = "執行查詢"
        Me.cmdQuery.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(349, 322)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(74, 25)
        Me.cmdClose.TabIndex = 59
        Me.cmdClose.Text = "取消退出"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdQueryAll
        '
        Me.cmdQueryAll.BackColor = System.Drawing.SystemColors.Control
        Me.cmdQueryAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdQueryAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdQueryAll.Location = New System.Drawing.Point(269, 322)
        Me.cmdQueryAll.Name = "cmdQueryAll"
        Me.cmdQueryAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdQueryAll.Size = New System.Drawing.Size(74, 25)
        Me.cmdQueryAll.TabIndex = 60
        Me.cmdQueryAll.Text = "查詢所有"
        Me.cmdQueryAll.UseVisualStyleBackColor = False
        '
        'frmCondition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(565, 352)
        Me.Controls.Add(Me.cmdQueryAll)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdQuery)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCondition"
        Me.Text = "多條件查詢"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cboSign As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cboField As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cboCompare As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents txtContent As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents cmdQuery As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdQueryAll As System.Windows.Forms.Button
End Class
