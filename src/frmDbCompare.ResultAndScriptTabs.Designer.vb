Partial Class frmDbCompare
	Inherits System.Windows.Forms.Form

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeResultAndScriptTabs()
		Me.txtSameView.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtSameView.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtSameView.Size = New System.Drawing.Size(162, 379)
		Me.txtSameView.TabIndex = 41
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(346, 7)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label6.Size = New System.Drawing.Size(91, 15)
		Me.Label6.TabIndex = 48
		Me.Label6.Text = "databaseb&nk"
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(178, 208)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label7.Size = New System.Drawing.Size(126, 15)
		Me.Label7.TabIndex = 46
		Me.Label7.Text = "databasea&nkdel"
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(178, 7)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label12.Size = New System.Drawing.Size(129, 15)
		Me.Label12.TabIndex = 44
		Me.Label12.Text = "DatabaseA&nker"
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(11, 7)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label13.Size = New System.Drawing.Size(105, 15)
		Me.Label13.TabIndex = 42
		Me.Label13.Text = "DatabaseAnk&ne"
		'
		'ProcInfo
		'
		Me.ProcInfo.Controls.Add(Me.txtNotSameProc)
		Me.ProcInfo.Controls.Add(Me.txtdb2Proc)
		Me.ProcInfo.Controls.Add(Me.txtdb1Proc)
		Me.ProcInfo.Controls.Add(Me.txtSameProc)
		Me.ProcInfo.Controls.Add(Me.Label14)
		Me.ProcInfo.Controls.Add(Me.Label15)
		Me.ProcInfo.Controls.Add(Me.Label17)
		Me.ProcInfo.Controls.Add(Me.Label18)
		Me.ProcInfo.Location = New System.Drawing.Point(4, 21)
		Me.ProcInfo.Name = "ProcInfo"
		Me.ProcInfo.Size = New System.Drawing.Size(767, 409)
		Me.ProcInfo.TabIndex = 3
		Me.ProcInfo.Text = "Procinfo"
		Me.ProcInfo.ToolTipText = "The diffrence between Procedures"
		Me.ProcInfo.UseVisualStyleBackColor = True
		'
		'txtNotSameProc
		'
		Me.txtNotSameProc.AcceptsReturn = True
		Me.txtNotSameProc.BackColor = System.Drawing.SystemColors.Window
		Me.txtNotSameProc.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtNotSameProc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtNotSameProc.Location = New System.Drawing.Point(341, 23)
		Me.txtNotSameProc.MaxLength = 0
		Me.txtNotSameProc.Multiline = True
		Me.txtNotSameProc.Name = "txtNotSameProc"
		Me.txtNotSameProc.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtNotSameProc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtNotSameProc.Size = New System.Drawing.Size(421, 379)
		Me.txtNotSameProc.TabIndex = 47
		'
		'txtdb2Proc
		'
		Me.txtdb2Proc.AcceptsReturn = True
		Me.txtdb2Proc.BackColor = System.Drawing.SystemColors.Window
		Me.txtdb2Proc.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtdb2Proc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtdb2Proc.Location = New System.Drawing.Point(173, 224)
		Me.txtdb2Proc.MaxLength = 0
		Me.txtdb2Proc.Multiline = True
		Me.txtdb2Proc.Name = "txtdb2Proc"
		Me.txtdb2Proc.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtdb2Proc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtdb2Proc.Size = New System.Drawing.Size(162, 178)
		Me.txtdb2Proc.TabIndex = 45
		'
		'txtdb1Proc
		'
		Me.txtdb1Proc.AcceptsReturn = True
		Me.txtdb1Proc.BackColor = System.Drawing.SystemColors.Window
		Me.txtdb1Proc.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtdb1Proc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtdb1Proc.Location = New System.Drawing.Point(173, 23)
		Me.txtdb1Proc.MaxLength = 0
		Me.txtdb1Proc.Multiline = True
		Me.txtdb1Proc.Name = "txtdb1Proc"
		Me.txtdb1Proc.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtdb1Proc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtdb1Proc.Size = New System.Drawing.Size(162, 178)
		Me.txtdb1Proc.TabIndex = 43
		'
		'txtSameProc
		'
		Me.txtSameProc.AcceptsReturn = True
		Me.txtSameProc.BackColor = System.Drawing.SystemColors.Window
		Me.txtSameProc.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSameProc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSameProc.Location = New System.Drawing.Point(5, 23)
		Me.txtSameProc.MaxLength = 0
		Me.txtSameProc.Multiline = True
		Me.txtSameProc.Name = "txtSameProc"
		Me.txtSameProc.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtSameProc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtSameProc.Size = New System.Drawing.Size(162, 379)
		Me.txtSameProc.TabIndex = 41
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(346, 7)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label14.Size = New System.Drawing.Size(119, 15)
		Me.Label14.TabIndex = 48
		Me.Label14.Text = "databaseb&nkproc"
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(178, 204)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label15.Size = New System.Drawing.Size(146, 19)
		Me.Label15.TabIndex = 46
		Me.Label15.Text = "databasea&nkproc"
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(178, 7)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label17.Size = New System.Drawing.Size(146, 15)
		Me.Label17.TabIndex = 44
		Me.Label17.Text = "DatabaseA&nkerproc"
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(11, 7)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label18.Size = New System.Drawing.Size(119, 15)
		Me.Label18.TabIndex = 42
		Me.Label18.Text = "DatabaseAnk&proc"
		'
		'FuncInfo
		'
		Me.FuncInfo.Controls.Add(Me.txtNotSameFunc)
		Me.FuncInfo.Controls.Add(Me.txtdb2Func)
		Me.FuncInfo.Controls.Add(Me.txtdb1Func)
		Me.FuncInfo.Controls.Add(Me.txtSameFunc)
		Me.FuncInfo.Controls.Add(Me.Label19)
		Me.FuncInfo.Controls.Add(Me.Label66)
		Me.FuncInfo.Controls.Add(Me.Label67)
		Me.FuncInfo.Controls.Add(Me.Label68)
		Me.FuncInfo.Location = New System.Drawing.Point(4, 21)
		Me.FuncInfo.Name = "FuncInfo"
		Me.FuncInfo.Size = New System.Drawing.Size(767, 409)
		Me.FuncInfo.TabIndex = 11
		Me.FuncInfo.Text = "FuncInfo"
		Me.FuncInfo.ToolTipText = "The diffrence between Procedures"
		Me.FuncInfo.UseVisualStyleBackColor = True
		'
		'txtNotSameFunc
		'
		Me.txtNotSameFunc.AcceptsReturn = True
		Me.txtNotSameFunc.BackColor = System.Drawing.SystemColors.Window
		Me.txtNotSameFunc.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtNotSameFunc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtNotSameFunc.Location = New System.Drawing.Point(341, 23)
		Me.txtNotSameFunc.MaxLength = 0
		Me.txtNotSameFunc.Multiline = True
		Me.txtNotSameFunc.Name = "txtNotSameFunc"
		Me.txtNotSameFunc.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtNotSameFunc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtNotSameFunc.Size = New System.Drawing.Size(421, 379)
		Me.txtNotSameFunc.TabIndex = 47
		'
		'txtdb2Func
		'
		Me.txtdb2Func.AcceptsReturn = True
		Me.txtdb2Func.BackColor = System.Drawing.SystemColors.Window
		Me.txtdb2Func.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtdb2Func.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtdb2Func.Location = New System.Drawing.Point(173, 224)
		Me.txtdb2Func.MaxLength = 0
		Me.txtdb2Func.Multiline = True
		Me.txtdb2Func.Name = "txtdb2Func"
		Me.txtdb2Func.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtdb2Func.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtdb2Func.Size = New System.Drawing.Size(162, 178)
		Me.txtdb2Func.TabIndex = 45
		'
		'txtdb1Func
		'
		Me.txtdb1Func.AcceptsReturn = True
		Me.txtdb1Func.BackColor = System.Drawing.SystemColors.Window
		Me.txtdb1Func.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtdb1Func.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtdb1Func.Location = New System.Drawing.Point(173, 23)
		Me.txtdb1Func.MaxLength = 0
		Me.txtdb1Func.Multiline = True
		Me.txtdb1Func.Name = "txtdb1Func"
		Me.txtdb1Func.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtdb1Func.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtdb1Func.Size = New System.Drawing.Size(162, 178)
		Me.txtdb1Func.TabIndex = 43
		'
		'txtSameFunc
		'
		Me.txtSameFunc.AcceptsReturn = True
		Me.txtSameFunc.BackColor = System.Drawing.SystemColors.Window
		Me.txtSameFunc.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSameFunc.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSameFunc.Location = New System.Drawing.Point(5, 23)
		Me.txtSameFunc.MaxLength = 0
		Me.txtSameFunc.Multiline = True
		Me.txtSameFunc.Name = "txtSameFunc"
		Me.txtSameFunc.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtSameFunc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtSameFunc.Size = New System.Drawing.Size(162, 379)
		Me.txtSameFunc.TabIndex = 41
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(346, 7)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label19.Size = New System.Drawing.Size(91, 15)
		Me.Label19.TabIndex = 48
		Me.Label19.Text = "databaseb&nk"
		'
		'Label66
		'
		Me.Label66.BackColor = System.Drawing.SystemColors.Control
		Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label66.Location = New System.Drawing.Point(178, 208)
		Me.Label66.Name = "Label66"
		Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label66.Size = New System.Drawing.Size(126, 15)
		Me.Label66.TabIndex = 46
		Me.Label66.Text = "databasea&nk"
		'
		'Label67
		'
		Me.Label67.BackColor = System.Drawing.SystemColors.Control
		Me.Label67.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label67.Location = New System.Drawing.Point(178, 7)
		Me.Label67.Name = "Label67"
		Me.Label67.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label67.Size = New System.Drawing.Size(129, 15)
		Me.Label67.TabIndex = 44
		Me.Label67.Text = "DatabaseA&nker"
		'
		'Label68
		'
		Me.Label68.BackColor = System.Drawing.SystemColors.Control
		Me.Label68.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label68.Location = New System.Drawing.Point(11, 7)
		Me.Label68.Name = "Label68"
		Me.Label68.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label68.Size = New System.Drawing.Size(83, 15)
		Me.Label68.TabIndex = 42
		Me.Label68.Text = "DatabaseAnk"
		'
		'TriggerInfo
		'
		Me.TriggerInfo.Controls.Add(Me.txtNotSameTrigger)
		Me.TriggerInfo.Controls.Add(Me.txtdb2Trigger)
		Me.TriggerInfo.Controls.Add(Me.txtdb1Trigger)
		Me.TriggerInfo.Controls.Add(Me.txtSameTrigger)
		Me.TriggerInfo.Controls.Add(Me.Label62)
		Me.TriggerInfo.Controls.Add(Me.Label63)
		Me.TriggerInfo.Controls.Add(Me.Label64)
		Me.TriggerInfo.Controls.Add(Me.Label65)
		Me.TriggerInfo.Location = New System.Drawing.Point(4, 21)
		Me.TriggerInfo.Name = "TriggerInfo"
		Me.TriggerInfo.Size = New System.Drawing.Size(767, 409)
		Me.TriggerInfo.TabIndex = 9
		Me.TriggerInfo.Text = "Triggers"
		Me.TriggerInfo.ToolTipText = "The diffrence between triggers"
		Me.TriggerInfo.UseVisualStyleBackColor = True
		'
		'txtNotSameTrigger
		'
		Me.txtNotSameTrigger.AcceptsReturn = True
		Me.txtNotSameTrigger.BackColor = System.Drawing.SystemColors.Window
		Me.txtNotSameTrigger.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtNotSameTrigger.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtNotSameTrigger.Location = New System.Drawing.Point(341, 23)
		Me.txtNotSameTrigger.MaxLength = 0
		Me.txtNotSameTrigger.Multiline = True
		Me.txtNotSameTrigger.Name = "txtNotSameTrigger"
		Me.txtNotSameTrigger.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtNotSameTrigger.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtNotSameTrigger.Size = New System.Drawing.Size(421, 379)
		Me.txtNotSameTrigger.TabIndex = 47
		'
		'txtdb2Trigger
		'
		Me.txtdb2Trigger.AcceptsReturn = True
		Me.txtdb2Trigger.BackColor = System.Drawing.SystemColors.Window
		Me.txtdb2Trigger.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtdb2Trigger.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtdb2Trigger.Location = New System.Drawing.Point(173, 224)
		Me.txtdb2Trigger.MaxLength = 0
		Me.txtdb2Trigger.Multiline = True
		Me.txtdb2Trigger.Name = "txtdb2Trigger"
		Me.txtdb2Trigger.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtdb2Trigger.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtdb2Trigger.Size = New System.Drawing.Size(162, 178)
		Me.txtdb2Trigger.TabIndex = 45
		'
		'txtdb1Trigger
		'
		Me.txtdb1Trigger.AcceptsReturn = True
		Me.txtdb1Trigger.BackColor = System.Drawing.SystemColors.Window
		Me.txtdb1Trigger.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtdb1Trigger.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtdb1Trigger.Location = New System.Drawing.Point(173, 23)
		Me.txtdb1Trigger.MaxLength = 0
		Me.txtdb1Trigger.Multiline = True
		Me.txtdb1Trigger.Name = "txtdb1Trigger"
		Me.txtdb1Trigger.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtdb1Trigger.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtdb1Trigger.Size = New System.Drawing.Size(162, 178)
		Me.txtdb1Trigger.TabIndex = 43
		'
		'txtSameTrigger
		'
		Me.txtSameTrigger.AcceptsReturn = True
		Me.txtSameTrigger.BackColor = System.Drawing.SystemColors.Window
		Me.txtSameTrigger.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSameTrigger.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSameTrigger.Location = New System.Drawing.Point(5, 23)
		Me.txtSameTrigger.MaxLength = 0
		Me.txtSameTrigger.Multiline = True
		Me.txtSameTrigger.Name = "txtSameTrigger"
		Me.txtSameTrigger.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtSameTrigger.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtSameTrigger.Size = New System.Drawing.Size(162, 379)
		Me.txtSameTrigger.TabIndex = 41
		'
		'Label62
		'
		Me.Label62.BackColor = System.Drawing.SystemColors.Control
		Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label62.Location = New System.Drawing.Point(346, 7)
		Me.Label62.Name = "Label62"
		Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label62.Size = New System.Drawing.Size(122, 15)
		Me.Label62.TabIndex = 48
		Me.Label62.Text = "databaseb&nktrigger"
		'
		'Label63
		'
		Me.Label63.BackColor = System.Drawing.SystemColors.Control
		Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label63.Location = New System.Drawing.Point(178, 208)
		Me.Label63.Name = "Label63"
		Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label63.Size = New System.Drawing.Size(126, 15)
		Me.Label63.TabIndex = 46
		Me.Label63.Text = "databasea&nktrigger"
		'
		'Label64
		'
		Me.Label64.BackColor = System.Drawing.SystemColors.Control
		Me.Label64.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label64.Location = New System.Drawing.Point(178, 7)
		Me.Label64.Name = "Label64"
		Me.Label64.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label64.Size = New System.Drawing.Size(129, 15)
		Me.Label64.TabIndex = 44
		Me.Label64.Text = "DatabaseA&nkertrigger"
		'
		'Label65
		'
		Me.Label65.BackColor = System.Drawing.SystemColors.Control
		Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label65.Location = New System.Drawing.Point(11, 7)
		Me.Label65.Name = "Label65"
		Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label65.Size = New System.Drawing.Size(110, 15)
		Me.Label65.TabIndex = 42
		Me.Label65.Text = "DatabaseAnktrigger"
		'
		'TableCreate
		'
		Me.TableCreate.Controls.Add(Me.cmdCreateTableRunSql)
		Me.TableCreate.Controls.Add(Me.txtCreateTableSql)
		Me.TableCreate.Location = New System.Drawing.Point(4, 21)
		Me.TableCreate.Name = "TableCreate"
		Me.TableCreate.Size = New System.Drawing.Size(767, 409)
		Me.TableCreate.TabIndex = 4
		Me.TableCreate.Text = "Create"
		Me.TableCreate.ToolTipText = "Settings"
		Me.TableCreate.UseVisualStyleBackColor = True
		'
		'cmdCreateTableRunSql
		'
		Me.cmdCreateTableRunSql.Location = New System.Drawing.Point(663, 373)
		Me.cmdCreateTableRunSql.Name = "cmdCreateTableRunSql"
		Me.cmdCreateTableRunSql.Size = New System.Drawing.Size(84, 29)
		Me.cmdCreateTableRunSql.TabIndex = 57
		Me.cmdCreateTableRunSql.Text = "Run sql"
		Me.cmdCreateTableRunSql.UseVisualStyleBackColor = True
		'
		'txtCreateTableSql
		'
		Me.txtCreateTableSql.AcceptsReturn = True
		Me.txtCreateTableSql.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.txtCreateTableSql.BackColor = System.Drawing.SystemColors.Window
		Me.txtCreateTableSql.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCreateTableSql.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCreateTableSql.Location = New System.Drawing.Point(5, 6)
		Me.txtCreateTableSql.MaxLength = 0
		Me.txtCreateTableSql.Multiline = True
		Me.txtCreateTableSql.Name = "txtCreateTableSql"
		Me.txtCreateTableSql.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtCreateTableSql.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtCreateTableSql.Size = New System.Drawing.Size(759, 398)
		Me.txtCreateTableSql.TabIndex = 56
		'
		'TabAddFieldSql
		'
		Me.TabAddFieldSql.Controls.Add(Me.cmdNewFieldRunSql)
		Me.TabAddFieldSql.Controls.Add(Me.txtNewFieldSql)
		Me.TabAddFieldSql.Location = New System.Drawing.Point(4, 21)
		Me.TabAddFieldSql.Name = "TabAddFieldSql"
		Me.TabAddFieldSql.Size = New System.Drawing.Size(767, 409)
		Me.TabAddFieldSql.TabIndex = 5
		Me.TabAddFieldSql.Text = "NewField"
		Me.TabAddFieldSql.ToolTipText = "Settings"
		Me.TabAddFieldSql.UseVisualStyleBackColor = True
		'
		'cmdNewFieldRunSql
		'
		Me.cmdNewFieldRunSql.Location = New System.Drawing.Point(663, 373)
		Me.cmdNewFieldRunSql.Name = "cmdNewFieldRunSql"
		Me.cmdNewFieldRunSql.Size = New System.Drawing.Size(84, 29)
		Me.cmdNewFieldRunSql.TabIndex = 58
		Me.cmdNewFieldRunSql.Text = "Run sql"
		Me.cmdNewFieldRunSql.UseVisualStyleBackColor = True
		'
		'txtNewFieldSql
		'
		Me.txtNewFieldSql.AcceptsReturn = True
		Me.txtNewFieldSql.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.txtNewFieldSql.BackColor = System.Drawing.SystemColors.Window
		Me.txtNewFieldSql.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtNewFieldSql.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtNewFieldSql.Location = New System.Drawing.Point(5, 6)
		Me.txtNewFieldSql.MaxLength = 0
		Me.txtNewFieldSql.Multiline = True
		Me.txtNewFieldSql.Name = "txtNewFieldSql"
		Me.txtNewFieldSql.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtNewFieldSql.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtNewFieldSql.Size = New System.Drawing.Size(759, 398)
		Me.txtNewFieldSql.TabIndex = 57
		'
		'TableEditFieldSql
		'
		Me.TableEditFieldSql.Controls.Add(Me.cmdEditFieldRunSql)
		Me.TableEditFieldSql.Controls.Add(Me.txtEditFieldSql)
		Me.TableEditFieldSql.Location = New System.Drawing.Point(4, 21)
		Me.TableEditFieldSql.Name = "TableEditFieldSql"
		Me.TableEditFieldSql.Size = New System.Drawing.Size(767, 409)
		Me.TableEditFieldSql.TabIndex = 6
		Me.TableEditFieldSql.Text = "EditField"
		Me.TableEditFieldSql.ToolTipText = "Settings"
		Me.TableEditFieldSql.UseVisualStyleBackColor = True
		'
		'cmdEditFieldRunSql
		'
		Me.cmdEditFieldRunSql.Location = New System.Drawing.Point(663, 373)
		Me.cmdEditFieldRunSql.Name = "cmdEditFieldRunSql"
		Me.cmdEditFieldRunSql.Size = New System.Drawing.Size(84, 29)
		Me.cmdEditFieldRunSql.TabIndex = 59
		Me.cmdEditFieldRunSql.Text = "Run sql"
		Me.cmdEditFieldRunSql.UseVisualStyleBackColor = True
		'
		'txtEditFieldSql
		'
		Me.txtEditFieldSql.AcceptsReturn = True
		Me.txtEditFieldSql.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.txtEditFieldSql.BackColor = System.Drawing.SystemColors.Window
		Me.txtEditFieldSql.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtEditFieldSql.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtEditFieldSql.Location = New System.Drawing.Point(5, 6)
		Me.txtEditFieldSql.MaxLength = 0
		Me.txtEditFieldSql.Multiline = True
		Me.txtEditFieldSql.Name = "txtEditFieldSql"
		Me.txtEditFieldSql.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtEditFieldSql.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtEditFieldSql.Size = New System.Drawing.Size(759, 398)
		Me.txtEditFieldSql.TabIndex = 57
		'
		'ViewSql
		'
		Me.ViewSql.Controls.Add(Me.cmdViewRunSql)
		Me.ViewSql.Controls.Add(Me.txtViewSql)
		Me.ViewSql.Location = New System.Drawing.Point(4, 21)
		Me.ViewSql.Name = "ViewSql"
		Me.ViewSql.Size = New System.Drawing.Size(767, 409)
		Me.ViewSql.TabIndex = 7
		Me.ViewSql.Text = "View"
		Me.ViewSql.ToolTipText = "Settings"
		Me.ViewSql.UseVisualStyleBackColor = True
		'
		'cmdViewRunSql
		'
		Me.cmdViewRunSql.Location = New System.Drawing.Point(663, 373)
		Me.cmdViewRunSql.Name = "cmdViewRunSql"
		Me.cmdViewRunSql.Size = New System.Drawing.Size(84, 29)
		Me.cmdViewRunSql.TabIndex = 60
		Me.cmdViewRunSql.Text = "Run sql"
		Me.cmdViewRunSql.UseVisualStyleBackColor = True
		'
		'txtViewSql
		'
		Me.txtViewSql.AcceptsReturn = True
		Me.txtViewSql.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.txtViewSql.BackColor = System.Drawing.SystemColors.Window
		Me.txtViewSql.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtViewSql.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtViewSql.Location = New System.Drawing.Point(5, 6)
		Me.txtViewSql.MaxLength = 0
		Me.txtViewSql.Multiline = True
		Me.txtViewSql.Name = "txtViewSql"
		Me.txtViewSql.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtViewSql.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtViewSql.Size = New System.Drawing.Size(759, 398)
		Me.txtViewSql.TabIndex = 57
		'
		'ProcSql
		'
		Me.ProcSql.Controls.Add(Me.cmdProcRunSql)
		Me.ProcSql.Controls.Add(Me.txtProcSql)
		Me.ProcSql.Location = New System.Drawing.Point(4, 21)
		Me.ProcSql.Name = "ProcSql"
		Me.ProcSql.Size = New System.Drawing.Size(767, 409)
		Me.ProcSql.TabIndex = 8
		Me.ProcSql.Text = "Procs"
		Me.ProcSql.ToolTipText = "edit procedures "
		Me.ProcSql.UseVisualStyleBackColor = True
		'
		'cmdProcRunSql
		'
		Me.cmdProcRunSql.Location = New System.Drawing.Point(663, 373)
		Me.cmdProcRunSql.Name = "cmdProcRunSql"
		Me.cmdProcRunSql.Size = New System.Drawing.Size(84, 29)
		Me.cmdProcRunSql.TabIndex = 60
		Me.cmdProcRunSql.Text = "Run sql"
		Me.cmdProcRunSql.UseVisualStyleBackColor = True
		'
		'txtProcSql
		'
		Me.txtProcSql.AcceptsReturn = True
		Me.txtProcSql.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.txtProcSql.BackColor = System.Drawing.SystemColors.Window
		Me.txtProcSql.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtProcSql.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtProcSql.Location = New System.Drawing.Point(5, 6)
		Me.txtProcSql.MaxLength = 0
		Me.txtProcSql.Multiline = True
		Me.txtProcSql.Name = "txtProcSql"
		Me.txtProcSql.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtProcSql.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtProcSql.Size = New System.Drawing.Size(759, 398)
		Me.txtProcSql.TabIndex = 57
		'
		'FuncSql
		'
		Me.FuncSql.Controls.Add(Me.cmdFuncRunSql)
		Me.FuncSql.Controls.Add(Me.txtFuncSql)
		Me.FuncSql.Location = New System.Drawing.Point(4, 21)
		Me.FuncSql.Name = "FuncSql"
		Me.FuncSql.Size = New System.Drawing.Size(767, 409)
		Me.FuncSql.TabIndex = 12
		Me.FuncSql.Text = "Funcs"
		Me.FuncSql.ToolTipText = "Edit functions"
		Me.FuncSql.UseVisualStyleBackColor = True
		'
		'cmdFuncRunSql
		'
		Me.cmdFuncRunSql.Location = New System.Drawing.Point(663, 373)
		Me.cmdFuncRunSql.Name = "cmdFuncRunSql"
		Me.cmdFuncRunSql.Size = New System.Drawing.Size(84, 29)
		Me.cmdFuncRunSql.TabIndex = 60
		Me.cmdFuncRunSql.Text = "Run sql"
		Me.cmdFuncRunSql.UseVisualStyleBackColor = True
		'
		'txtFuncSql
		'
		Me.txtFuncSql.AcceptsReturn = True
		Me.txtFuncSql.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.txtFuncSql.BackColor = System.Drawing.SystemColors.Window
		Me.txtFuncSql.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFuncSql.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFuncSql.Location = New System.Drawing.Point(5, 6)
		Me.txtFuncSql.MaxLength = 0
		Me.txtFuncSql.Multiline = True
		Me.txtFuncSql.Name = "txtFuncSql"
		Me.txtFuncSql.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtFuncSql.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtFuncSql.Size = New System.Drawing.Size(759, 398)
		Me.txtFuncSql.TabIndex = 59
		'
		'TriggerSql
		'
		Me.TriggerSql.Controls.Add(Me.cmdTriggerRunSql)
		Me.TriggerSql.Controls.Add(Me.txtTriggerSql)
		Me.TriggerSql.Location = New System.Drawing.Point(4, 21)
		Me.TriggerSql.Name = "TriggerSql"
		Me.TriggerSql.Size = New System.Drawing.Size(767, 409)
		Me.TriggerSql.TabIndex = 10
		Me.TriggerSql.Text = "Triggers"
		Me.TriggerSql.ToolTipText = "Edits database triggers"
		Me.TriggerSql.UseVisualStyleBackColor = True
		'
		'cmdTriggerRunSql
		'
		Me.cmdTriggerRunSql.Location = New System.Drawing.Point(663, 373)
		Me.cmdTriggerRunSql.Name = "cmdTriggerRunSql"
		Me.cmdTriggerRunSql.Size = New System.Drawing.Size(84, 29)
		Me.cmdTriggerRunSql.TabIndex = 60
		Me.cmdTriggerRunSql.Text = "Run sql"
		Me.cmdTriggerRunSql.UseVisualStyleBackColor = True
		'
		'txtTriggerSql
		'
		Me.txtTriggerSql.AcceptsReturn = True
		Me.txtTriggerSql.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.txtTriggerSql.BackColor = System.Drawing.SystemColors.Window
		Me.txtTriggerSql.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTriggerSql.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTriggerSql.Location = New System.Drawing.Point(5, 6)
		Me.txtTriggerSql.MaxLength = 0
		Me.txtTriggerSql.Multiline = True
		Me.txtTriggerSql.Name = "txtTriggerSql"
		Me.txtTriggerSql.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.txtTriggerSql.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtTriggerSql.Size = New System.Drawing.Size(759, 398)
		Me.txtTriggerSql.TabIndex = 58
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.TextBox1)
		Me.TabPage1.Controls.Add(Me.Button1)
		Me.TabPage1.Controls.Add(Me.Button2)
		Me.TabPage1.Controls.Add(Me.Button3)
		Me.TabPage1.Controls.Add(Me.Button4)
		Me.TabPage1.Controls.Add(Me.Button5)
		Me.TabPage1.Controls.Add(Me.CheckBox1)
		Me.TabPage1.Controls.Add(Me.CheckBox2)
		Me.TabPage1.Controls.Add(Me.CheckBox3)
		Me.TabPage1.Controls.Add(Me.CheckBox4)
		Me.TabPage1.Controls.Add(Me.Label20)
		Me.TabPage1.Controls.Add(Me.TextBox2)
		Me.TabPage1.Controls.Add(Me.TextBox3)
		Me.TabPage1.Controls.Add(Me.TextBox4)
		Me.TabPage1.Controls.Add(Me.TextBox5)
		Me.TabPage1.Controls.Add(Me.TextBox6)
		Me.TabPage1.Controls.Add(Me.TextBox7)
		Me.TabPage1.Controls.Add(Me.TextBox8)
		Me.TabPage1.Controls.Add(Me.TextBox9)
		Me.TabPage1.Controls.Add(Me.Label21)
		Me.TabPage1.Controls.Add(Me.Label22)
		Me.TabPage1.Controls.Add(Me.Label23)
		Me.TabPage1.Controls.Add(Me.Label24)
		Me.TabPage1.Controls.Add(Me.Label25)
		Me.TabPage1.Controls.Add(Me.Label26)
		Me.TabPage1.Location = New System.Drawing.Point(4, 21)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Size = New System.Drawing.Size(639, 401)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "Compare"
		'
		'TextBox1
		'
		Me.TextBox1.AcceptsReturn = True
		Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox1.Location = New System.Drawing.Point(2, 208)
		Me.TextBox1.MaxLength = 0
		Me.TextBox1.Multiline = True
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox1.Size = New System.Drawing.Size(634, 191)
		Me.TextBox1.TabIndex = 61
		'
		'Button1
		'
		Me.Button1.BackColor = System.Drawing.SystemColors.Control
		Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button1.Enabled = False
		Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button1.Location = New System.Drawing.Point(313, 177)
		Me.Button1.Name = "Button1"
		Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Button1.Size = New System.Drawing.Size(95, 25)
		Me.Button1.TabIndex = 60
		Me.Button1.Text = "Update"
		Me.Button1.UseVisualStyleBackColor = False
		'
		'Button2
		'
		Me.Button2.BackColor = System.Drawing.SystemColors.Control
		Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button2.Location = New System.Drawing.Point(237, 177)
		Me.Button2.Name = "Button2"
		Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Button2.Size = New System.Drawing.Size(69, 25)
		Me.Button2.TabIndex = 59
		Me.Button2.Text = "Send"
		Me.Button2.UseVisualStyleBackColor = False
		'
		'Button3
		'
		Me.Button3.BackColor = System.Drawing.SystemColors.Control
		Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button3.Location = New System.Drawing.Point(163, 177)
		Me.Button3.Name = "Button3"
		Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Button3.Size = New System.Drawing.Size(69, 25)
		Me.Button3.TabIndex = 58
		Me.Button3.Text = "New"
		Me.Button3.UseVisualStyleBackColor = False
		'
		'Button4
		'
		Me.Button4.BackColor = System.Drawing.SystemColors.Control
		Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button4.Location = New System.Drawing.Point(14, 177)
		Me.Button4.Name = "Button4"
		Me.Button4.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Button4.Size = New System.Drawing.Size(69, 25)
		Me.Button4.TabIndex = 57
		Me.Button4.Text = "Get"
		Me.Button4.UseVisualStyleBackColor = False
		'
		'Button5
		'
		Me.Button5.BackColor = System.Drawing.SystemColors.Control
		Me.Button5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button5.Enabled = False
		Me.Button5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button5.Location = New System.Drawing.Point(89, 177)
		Me.Button5.Name = "Button5"
		Me.Button5.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Button5.Size = New System.Drawing.Size(69, 25)
		Me.Button5.TabIndex = 56
		Me.Button5.Text = "Insert"
		Me.Button5.UseVisualStyleBackColor = False
		'
		'CheckBox1
		'
		Me.CheckBox1.BackColor = System.Drawing.SystemColors.Control
		Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckBox1.Location = New System.Drawing.Point(12, 151)
		Me.CheckBox1.Name = "CheckBox1"
		Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.CheckBox1.Size = New System.Drawing.Size(141, 20)
		Me.CheckBox1.TabIndex = 55
		Me.CheckBox1.Text = "create sql using this"
		Me.CheckBox1.UseVisualStyleBackColor = False
		'
		'CheckBox2
		'
		Me.CheckBox2.BackColor = System.Drawing.SystemColors.Control
		Me.CheckBox2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckBox2.Location = New System.Drawing.Point(167, 124)
		Me.CheckBox2.Name = "CheckBox2"
		Me.CheckBox2.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.CheckBox2.Size = New System.Drawing.Size(87, 27)
		Me.CheckBox2.TabIndex = 54
		Me.CheckBox2.Text = "use prefix"
		Me.CheckBox2.UseVisualStyleBackColor = False
		'
		'CheckBox3
		'
		Me.CheckBox3.BackColor = System.Drawing.SystemColors.Control
		Me.CheckBox3.Checked = True
		Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox3.Cursor = System.Windows.Forms.Cursors.Default
		Me.CheckBox3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckBox3.Location = New System.Drawing.Point(115, 122)
		Me.CheckBox3.Name = "CheckBox3"
		Me.CheckBox3.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.CheckBox3.Size = New System.Drawing.Size(71, 29)
		Me.CheckBox3.TabIndex = 53
		Me.CheckBox3.Text = "store log"
		Me.CheckBox3.UseVisualStyleBackColor = False
		'
		'CheckBox4
		'
		Me.CheckBox4.BackColor = System.Drawing.SystemColors.Control
		Me.CheckBox4.Checked = True
		Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox4.Cursor = System.Windows.Forms.Cursors.Default
		Me.CheckBox4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckBox4.Location = New System.Drawing.Point(71, 125)
		Me.CheckBox4.Name = "CheckBox4"
		Me.CheckBox4.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.CheckBox4.Size = New System.Drawing.Size(66, 22)
		Me.CheckBox4.TabIndex = 52
		Me.CheckBox4.Text = "remark"
		Me.CheckBox4.UseVisualStyleBackColor = False
		'
		'Label20
		'
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(9, 129)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.Label20.Size = New System.Drawing.Size(68, 22)
		Me.Label20.TabIndex = 51
		Me.Label20.Text = "Options"
		'
		'TextBox2
		'
		Me.TextBox2.AcceptsReturn = True
		Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox2.Location = New System.Drawing.Point(206, 28)
		Me.TextBox2.MaxLength = 0
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.TextBox2.Size = New System.Drawing.Size(142, 21)
		Me.TextBox2.TabIndex = 50
		Me.TextBox2.Text = "sid"
		'
		'TextBox3
		'
		Me.TextBox3.AcceptsReturn = True
		Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox3.Location = New System.Drawing.Point(206, 50)
		Me.TextBox3.MaxLength = 0
		Me.TextBox3.Name = "TextBox3"
		Me.TextBox3.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.TextBox3.Size = New System.Drawing.Size(142, 21)
		Me.TextBox3.TabIndex = 49
		Me.TextBox3.Text = "sa"
		'
		'TextBox4
		'
		Me.TextBox4.AcceptsReturn = True
		Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox4.Location = New System.Drawing.Point(206, 72)
		Me.TextBox4.MaxLength = 0
		Me.TextBox4.Name = "TextBox4"
		Me.TextBox4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.TextBox4.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.TextBox4.Size = New System.Drawing.Size(142, 21)
		Me.TextBox4.TabIndex = 48
		'
		'TextBox5
		'
		Me.TextBox5.AcceptsReturn = True
		Me.TextBox5.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox5.Location = New System.Drawing.Point(206, 94)
		Me.TextBox5.MaxLength = 0
		Me.TextBox5.Name = "TextBox5"
		Me.TextBox5.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.TextBox5.Size = New System.Drawing.Size(142, 21)
		Me.TextBox5.TabIndex = 46
		'
		'TextBox6
		'
		Me.TextBox6.AcceptsReturn = True
		Me.TextBox6.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox6.Location = New System.Drawing.Point(61, 94)
		Me.TextBox6.MaxLength = 0
		Me.TextBox6.Name = "TextBox6"
		Me.TextBox6.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.TextBox6.Size = New System.Drawing.Size(142, 21)
		Me.TextBox6.TabIndex = 44
		'
		'TextBox7
		'
		Me.TextBox7.AcceptsReturn = True
		Me.TextBox7.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox7.Location = New System.Drawing.Point(61, 72)
		Me.TextBox7.MaxLength = 0
		Me.TextBox7.Name = "TextBox7"
		Me.TextBox7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.TextBox7.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.TextBox7.Size = New System.Drawing.Size(142, 21)
		Me.TextBox7.TabIndex = 42
		'
		'TextBox8
		'
		Me.TextBox8.AcceptsReturn = True
		Me.TextBox8.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox8.Location = New System.Drawing.Point(61, 50)
		Me.TextBox8.MaxLength = 0
		Me.TextBox8.Name = "TextBox8"
		Me.TextBox8.RightToLeft = System.Windows.Forms.RightToLeft.[No]
		Me.TextBox8.Size = New System.Drawing.Size(142, 21)
		Me.TextBox8.TabIndex = 40
		Me.TextBox8.Text = "sid"
		'
		'TextBox9
		'
		Me.TextBox9.AcceptsReturn = True
		Me.TextBox9.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox9.Cursor = System.Windows.Forms.Cursors.IBeam
	End Sub

End Class
