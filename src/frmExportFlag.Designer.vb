<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportFlag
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExportFlag))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtSplit = New System.Windows.Forms.TextBox
        Me.txtCsvSplit = New System.Windows.Forms.TextBox
        Me.optText = New System.Windows.Forms.RadioButton
        Me.optTextCsv = New System.Windows.Forms.RadioButton
        Me.optXml = New System.Windows.Forms.RadioButton
        Me.optExcel2003 = New System.Windows.Forms.RadioButton
        Me.optExcel2007 = New System.Windows.Forms.RadioButton
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.optSql = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optSql)
        Me.GroupBox1.Controls.Add(Me.txtSplit)
        Me.GroupBox1.Controls.Add(Me.txtCsvSplit)
        Me.GroupBox1.Controls.Add(Me.optText)
        Me.GroupBox1.Controls.Add(Me.optTextCsv)
        Me.GroupBox1.Controls.Add(Me.optXml)
        Me.GroupBox1.Controls.Add(Me.optExcel2003)
        Me.GroupBox1.Controls.Add(Me.optExcel2007)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(318, 207)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "文件格式"
        '
        'txtSplit
        '
        Me.txtSplit.Location = New System.Drawing.Point(279, 141)
        Me.txtSplit.Name = "txtSplit"
        Me.txtSplit.Size = New System.Drawing.Size(23, 21)
        Me.txtSplit.TabIndex = 6
        Me.txtSplit.Text = ";"
        '
        'txtCsvSplit
        '
        Me.txtCsvSplit.Location = New System.Drawing.Point(279, 112)
        Me.txtCsvSplit.Name = "txtCsvSplit"
        Me.txtCsvSplit.Size = New System.Drawing.Size(23, 21)
        Me.txtCsvSplit.TabIndex = 5
        Me.txtCsvSplit.Text = ","
        '
        'optText
        '
        Me.optText.AutoSize = True
        Me.optText.Location = New System.Drawing.Point(21, 143)
        Me.optText.Name = "optText"
        Me.optText.Size = New System.Drawing.Size(263, 16)
        Me.optText.TabIndex = 4
        Me.optText.Text = "文本文件或分隔符合理的其他数据库 (*.txt)"
        Me.optText.UseVisualStyleBackColor = True
        '
        'optTextCsv
        '
        Me.optTextCsv.AutoSize = True
        Me.optTextCsv.Location = New System.Drawing.Point(21, 113)
        Me.optTextCsv.Name = "optTextCsv"
        Me.optTextCsv.Size = New System.Drawing.Size(263, 16)
        Me.optTextCsv.TabIndex = 3
        Me.optTextCsv.Text = "文本文件或分隔符合理的其他数据库 (*.csv)"
        Me.optTextCsv.UseVisualStyleBackColor = True
        '
        'optXml
        '
        Me.optXml.AutoSize = True
        Me.optXml.Location = New System.Drawing.Point(21, 83)
        Me.optXml.Name = "optXml"
        Me.optXml.Size = New System.Drawing.Size(101, 16)
        Me.optXml.TabIndex = 2
        Me.optXml.Text = "Xml 数据 (*.xml)"
        Me.optXml.UseVisualStyleBackColor = True
        '
        'optExcel2003
        '
        Me.optExcel2003.AutoSize = True
        Me.optExcel2003.Location = New System.Drawing.Point(21, 53)
        Me.optExcel2003.Name = "optExcel2003"
        Me.optExcel2003.Size = New System.Drawing.Size(209, 16)
        Me.optExcel2003.TabIndex = 1
        Me.optExcel2003.Text = "Microsoft Excel 97-2003 工作表(*.xls)"
        Me.optExcel2003.UseVisualStyleBackColor = True
        '
        'optExcel2007
        '
        Me.optExcel2007.AutoSize = True
        Me.optExcel2007.Checked = True
        Me.optExcel2007.Location = New System.Drawing.Point(21, 23)
        Me.optExcel2007.Name = "optExcel2007"
        Me.optExcel2007.Size = New System.Drawing.Size(209, 16)
        Me.optExcel2007.TabIndex = 0
        Me.optExcel2007.TabStop = True
        Me.optExcel2007.Text = "Microsoft Excel 2007 工作表(*.xlsx)"
        Me.optExcel2007.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Location = New System.Drawing.Point(195, 220)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(60, 25)
        Me.cmdHelp.TabIndex = 57
        Me.cmdHelp.Text = "帮助"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(124, 220)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(60, 25)
        Me.cmdCancel.TabIndex = 56
        Me.cmdCancel.Text = "取消"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(53, 220)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(60, 25)
        Me.cmdOk.TabIndex = 55
        Me.cmdOk.Text = "确定"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'optSql
        '
        Me.optSql.AutoSize = True
        Me.optSql.Location = New System.Drawing.Point(21, 172)
        Me.optSql.Name = "optSql"
        Me.optSql.Size = New System.Drawing.Size(113, 16)
        Me.optSql.TabIndex = 7
        Me.optSql.Text = "SQL语句(*.sql)"
        Me.optSql.UseVisualStyleBackColor = True
        '
        'frmExportFlag
        '
        Me.AcceptButton = Me.cmdOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(335, 257)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExportFlag"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "导数据设置"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSplit As System.Windows.Forms.TextBox
    Friend WithEvents txtCsvSplit As System.Windows.Forms.TextBox
    Friend WithEvents optText As System.Windows.Forms.RadioButton
    Friend WithEvents optTextCsv As System.Windows.Forms.RadioButton
    Friend WithEvents optXml As System.Windows.Forms.RadioButton
    Friend WithEvents optExcel2003 As System.Windows.Forms.RadioButton
    Friend WithEvents optExcel2007 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents optSql As System.Windows.Forms.RadioButton
End Class
