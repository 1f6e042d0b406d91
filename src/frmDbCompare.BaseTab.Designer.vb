Partial Class frmDbCompare
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tabData = New System.Windows.Forms.TabControl()
        Me.Base = New System.Windows.Forms.TabPage()
        Me.fraCompare = New System.Windows.Forms.GroupBox()
        Me.chkFunc = New System.Windows.Forms.CheckBox()
        Me.chkTrigger = New System.Windows.Forms.CheckBox()
        Me.chkProc = New System.Windows.Forms.CheckBox()
        Me.chkView = New System.Windows.Forms.CheckBox()
        Me.chkTable = New System.Windows.Forms.CheckBox()
        Me.fraDb2 = New System.Windows.Forms.GroupBox()
        Me.cmdRefreshView2 = New System.Windows.Forms.Button()
        Me.cmdTest2 = New System.Windows.Forms.Button()
        Me.cmdConnect2 = New System.Windows.Forms.Button()
        Me.cboDb2 = New System.Windows.Forms.ComboBox()
        Me.txtPwd2 = New System.Windows.Forms.TextBox()
        Me.txtUser2 = New System.Windows.Forms.TextBox()
        Me.txtSrv2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.fraDb1 = New System.Windows.Forms.GroupBox()
        Me.cmdRefreshView = New System.Windows.Forms.Button()
        Me.cmdTest = New System.Windows.Forms.Button()
        Me.cmdConnect = New System.Windows.Forms.Button()
        Me.cboDb = New System.Windows.Forms.ComboBox()
        Me.txtPwd = New System.Windows.Forms.TextBox()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.txtSrv = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdBuildSql = New System.Windows.Forms.Button()
        Me.cmdSavePara = New System.Windows.Forms.Button()
        Me.cmdTable = New System.Windows.Forms.Button()
        Me.cmdSet = New System.Windows.Forms.Button()
        Me.cmdCompare = New System.Windows.Forms.Button()
        Me.chkType = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtHelp = New System.Windows.Forms.TextBox()
        Me.TableInfo = New System.Windows.Forms.TabPage()
        Me.txtNotSameTable = New System.Windows.Forms.TextBox()
        Me.txtdb2Table = New System.Windows.Forms.TextBox()
        Me.txtdb1Table = New System.Windows.Forms.TextBox()
        Me.txtSameTable = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ViewInfo = New System.Windows.Forms.TabPage()
        Me.txtNotSameView = New System.Windows.Forms.TextBox()
        Me.txtdb2View = New System.Windows.Forms.TextBox()
        Me.txtdb1View = New System.Windows.Forms.TextBox()
        Me.txtSameView = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ProcInfo = New System.Windows.Forms.TabPage()
        Me.txtNotSameProc = New System.Windows.Forms.TextBox()
        Me.txtdb2Proc = New System.Windows.Forms.TextBox()
        Me.txtdb1Proc = New System.Windows.Forms.TextBox()
        Me.txtSameProc = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.FuncInfo = New System.Windows.Forms.TabPage()
        Me.txtNotSameFunc = New System.Windows.Forms.TextBox()
        Me.txtdb2Func = New System.Windows.Forms.TextBox()
        Me.txtdb1Func = New System.Windows.Forms.TextBox()
        Me.txtSameFunc = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TriggerInfo = New System.Windows.Forms.TabPage()
        Me.txtNotSameTrigger = New System.Windows.Forms.TextBox()
        Me.txtdb2Trigger = New System.Windows.Forms.TextBox()
        Me.txtdb1Trigger = New System.Windows.Forms.TextBox()
        Me.txtSameTrigger = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TableCreate = New System.Windows.Forms.TabPage()
        Me.cmdCreateTableRunSql = New System.Windows.Forms.Button()
        Me.txtCreateTableSql = New System.Windows.Forms.TextBox()
        Me.TabAddFieldSql = New System.Windows.Forms.TabPage()
        Me.cmdNewFieldRunSql = New System.Windows.Forms.Button()
        Me.txtNewFieldSql = New System.Windows.Forms.TextBox()
        Me.TableEditFieldSql = New System.Windows.Forms.TabPage()
        Me.cmdEditFieldRunSql = New System.Windows.Forms.Button()
        Me.txtEditFieldSql = New System.Windows.Forms.TextBox()
        Me.ViewSql = New System.Windows.Forms.TabPage()
        Me.cmdViewRunSql = New System.Windows.Forms.Button()
        Me.txtViewSql = New System.Windows.Forms.TextBox()
        Me.ProcSql = New System.Windows.Forms.TabPage()
        Me.cmdProcRunSql = New System.Windows.Forms.Button()
        Me.txtProcSql = New System.Windows.Forms.TextBox()
        Me.FuncSql = New System.Windows.Forms.TabPage()
        Me.cmdFuncRunSql = New System.Windows.Forms.Button()
        Me.txtFuncSql = New System.Windows.Forms.TextBox()
        Me.TriggerSql = New System.Windows.Forms.TabPage()
        Me.cmdTriggerRunSql = New System.Windows.Forms.Button()
        Me.txtTriggerSql = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.tabData.SuspendLayout()
        Me.Base.SuspendLayout()
        Me.fraCompare.SuspendLayout()
        Me.fraDb2.SuspendLayout()
        Me.fraDb1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableInfo.SuspendLayout()
        Me.ViewInfo.SuspendLayout()
        Me.ProcInfo.SuspendLayout()
        Me.FuncInfo.SuspendLayout()
        Me.TriggerInfo.SuspendLayout()
        Me.TableCreate.SuspendLayout()
        Me.TabAddFieldSql.SuspendLayout()
        Me.TableEditFieldSql.SuspendLayout()
        Me.ViewSql.SuspendLayout()
        Me.ProcSql.SuspendLayout()
        Me.FuncSql.SuspendLayout()
        Me.TriggerSql.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabData
        '
        Me.tabData.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tabData.Controls.Add(Me.Base)
        Me.tabData.Controls.Add(Me.TableInfo)
        Me.tabData.Controls.Add(Me.ViewInfo)
        Me.tabData.Controls.Add(Me.ProcInfo)
        Me.tabData.Controls.Add(Me.FuncInfo)
        Me.tabData.Controls.Add(Me.TriggerInfo)
        Me.tabData.Controls.Add(Me.TableCreate)
        Me.tabData.Controls.Add(Me.TabAddFieldSql)
        Me.tabData.Controls.Add(Me.TableEditFieldSql)
        Me.tabData.Controls.Add(Me.ViewSql)
        Me.tabData.Controls.Add(Me.ProcSql)
        Me.tabData.Controls.Add(Me.FuncSql)
        Me.tabData.Controls.Add(Me.TriggerSql)
        Me.tabData.Location = New System.Drawing.Point(0, 0)
        Me.tabData.Name = "tabData"
        Me.tabData.SelectedIndex = 0
        Me.tabData.Size = New System.Drawing.Size(775, 434)
        Me.tabData.TabIndex = 0
        '
        'Base
        '
        Me.Base.Controls.Add(Me.fraCompare)
        Me.Base.Controls.Add(Me.fraDb2)
        Me.Base.Controls.Add(Me.fraDb1)
        Me.Base.Controls.Add(Me.cmdBuildSql)
        Me.Base.Controls.Add(Me.cmdSavePara)
        Me.Base.Controls.Add(Me.cmdTable)
        Me.Base.Controls.Add(Me.cmdSet)
        Me.Base.Controls.Add(Me.cmdCompare)
        Me.Base.Controls.Add(Me.chkType)
        Me.Base.Controls.Add(Me.GroupBox1)
        Me.Base.Location = New System.Drawing.Point(4, 21)
        Me.Base.Name = "Base"
        Me.Base.Size = New System.Drawing.Size(767, 409)
        Me.Base.TabIndex = 0
        Me.Base.Text = "Base"
        Me.Base.ToolTipText = "基本操作"
        Me.Base.UseVisualStyleBackColor = True
        '
        'fraCompare
        '
        Me.fraCompare.Controls.Add(Me.chkFunc)
        Me.fraCompare.Controls.Add(Me.chkTrigger)
        Me.fraCompare.Controls.Add(Me.chkProc)
        Me.fraCompare.Controls.Add(Me.chkView)
        Me.fraCompare.Controls.Add(Me.chkTable)
        Me.fraCompare.Location = New System.Drawing.Point(492, 11)
        Me.fraCompare.Name = "fraCompare"
        Me.fraCompare.Size = New System.Drawing.Size(160, 131)
        Me.fraCompare.TabIndex = 69
        Me.fraCompare.TabStop = False
        Me.fraCompare.Text = "比較選項"
        '
        'chkFunc
        '
        Me.chkFunc.AutoSize = True
        Me.chkFunc.BackColor = System.Drawing.SystemColors.Control
        Me.chkFunc.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkFunc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkFunc.Location = New System.Drawing.Point(11, 84)
        Me.chkFunc.Name = "chkFunc"
        Me.chkFunc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkFunc.Size = New System.Drawing.Size(48, 16)
        Me.chkFunc.TabIndex = 68
        Me.chkFunc.Text = "函數"
        Me.chkFunc.UseVisualStyleBackColor = False
        '
        'chkTrigger
        '
        Me.chkTrigger.AutoSize = True
        Me.chkTrigger.BackColor = System.Drawing.SystemColors.Control
        Me.chkTrigger.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTrigger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTrigger.Location = New System.Drawing.Point(11, 106)
        Me.chkTrigger.Name = "chkTrigger"
        Me.chkTrigger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTrigger.Size = New System.Drawing.Size(60, 16)
        Me.chkTrigger.TabIndex = 67
        Me.chkTrigger.Text = "觸發器"
        Me.chkTrigger.UseVisualStyleBackColor = False
        '
        'chkProc
        '
        Me.chkProc.AutoSize = True
        Me.chkProc.BackColor = System.Drawing.SystemColors.Control
        Me.chkProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkProc.Location = New System.Drawing.Point(11, 62)
        Me.chkProc.Name = "chkProc"
        Me.chkProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkProc.Size = New System.Drawing.Size(72, 16)
        Me.chkProc.TabIndex = 66
        Me.chkProc.Text = "存儲過程"
        Me.chkProc.UseVisualStyleBackColor = False
        '
        'chkView
        '
        Me.chkView.AutoSize = True
        Me.chkView.BackColor = System.Drawing.SystemColors.Control
        Me.chkView.Checked = True
        Me.chkView.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkView.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkView.Location = New System.Drawing.Point(11, 40)
        Me.chkView.Name = "chkView"
        Me.chkView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkView.Size = New System.Drawing.Size(48, 16)
        Me.chkView.TabIndex = 65
        Me.chkView.Text = "視圖"
        Me.chkView.UseVisualStyleBackColor = False
        '
        'chkTable
        '
        Me.chkTable.AutoSize = True
        Me.chkTable.BackColor = System.Drawing.SystemColors.Control
        Me.chkTable.Checked = True
        Me.chkTable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTable.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTable.Location = New System.Drawing.Point(11, 18)
        Me.chkTable.Name = "chkTable"
        Me.chkTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTable.Size = New System.Drawing.Size(36, 16)
        Me.chkTable.TabIndex = 64
        Me.chkTable.Text = "表"
        Me.chkTable.UseVisualStyleBackColor = False
        '
        'fraDb2
        '
        Me.fraDb2.Controls.Add(Me.cmdRefreshView2)
        Me.fraDb2.Controls.Add(Me.cmdTest2)
        Me.fraDb2.Controls.Add(Me.cmdConnect2)
        Me.fraDb2.Controls.Add(Me.cboDb2)
        Me.fraDb2.Controls.Add(Me.txtPwd2)
        Me.fraDb2.Controls.Add(Me.txtUser2)
        Me.fraDb2.Controls.Add(Me.txtSrv2)
        Me.fraDb2.Controls.Add(Me.Label5)
        Me.fraDb2.Controls.Add(Me.Label16)
        Me.fraDb2.Controls.Add(Me.Label70)
        Me.fraDb2.Controls.Add(Me.Label71)
        Me.fraDb2.Location = New System.Drawing.Point(250, 11)
        Me.fraDb2.Name = "fraDb2"
        Me.fraDb2.Size = New System.Drawing.Size(233, 158)
        Me.fraDb2.TabIndex = 68
        Me.fraDb2.TabStop = False
        Me.fraDb2.Text = "目標對象"
        '
        'cmdRefreshView2
        '
        Me.cmdRefreshView2.Location = New System.Drawing.Point(158, 126)
        Me.cmdRefreshView2.Name = "cmdRefreshView2"
        Me.cmdRefreshView2.Size = New System.Drawing.Size(70, 25)
        Me.cmdRefreshView2.TabIndex = 54
        Me.cmdRefreshView2.Text = "刷新對象"
        Me.cmdRefreshView2.UseVisualStyleBackColor = True
        '
        'cmdTest2
        '
        Me.cmdTest2.Location = New System.Drawing.Point(82, 126)
        Me.cmdTest2.Name = "cmdTest2"
        Me.cmdTest2.Size = New System.Drawing.Size(70, 25)
        Me.cmdTest2.TabIndex = 53
        Me.cmdTest2.Text = "測試連接"
        Me.cmdTest2.UseVisualStyleBackColor = True
        '
        'cmdConnect2
        '
        Me.cmdConnect2.Location = New System.Drawing.Point(6, 126)
        Me.cmdConnect2.Name = "cmdConnect2"
        Me.cmdConnect2.Size = New System.Drawing.Size(70, 25)
        Me.cmdConnect2.TabIndex = 52
        Me.cmdConnect2.Text = "連接數據庫"
        Me.cmdConnect2.UseVisualStyleBackColor = True
        '
        'cboDb2
        '
        Me.cboDb2.FormattingEnabled = True
        Me.cboDb2.Location = New System.Drawing.Point(63, 96)
        Me.cboDb2.Name = "cboDb2"
        Me.cboDb2.Size = New System.Drawing.Size(154, 20)
        Me.cboDb2.TabIndex = 51
        '
        'txtPwd2
        '
        Me.txtPwd2.AcceptsReturn = True
        Me.txtPwd2.BackColor = System.Drawing.SystemColors.Window
        Me.txtPwd2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPwd2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPwd2.Location = New System.Drawing.Point(63, 69)
        Me.txtPwd2.MaxLength = 0
        Me.txtPwd2.Name = "txtPwd2"
        Me.txtPwd2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPwd2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPwd2.Size = New System.Drawing.Size(154, 21)
        Me.txtPwd2.TabIndex = 49
        '
        'txtUser2
        '
        Me.txtUser2.AcceptsReturn = True
        Me.txtUser2.BackColor = System.Drawing.SystemColors.Window
        Me.txtUser2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUser2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUser2.Location = New System.Drawing.Point(63, 42)
        Me.txtUser2.MaxLength = 0
        Me.txtUser2.Name = "txtUser2"
        Me.txtUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUser2.Size = New System.Drawing.Size(154, 21)
        Me.txtUser2.TabIndex = 47
        Me.txtUser2.Text = "sa"
        '
        'txtSrv2
        '
        Me.txtSrv2.AcceptsReturn = True
        Me.txtSrv2.BackColor = System.Drawing.SystemColors.Window
        Me.txtSrv2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSrv2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSrv2.Location = New System.Drawing.Point(63, 16)
        Me.txtSrv2.MaxLength = 0
        Me.txtSrv2.Name = "txtSrv2"
        Me.txtSrv2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSrv2.Size = New System.Drawing.Size(154, 21)
        Me.txtSrv2.TabIndex = 45
        Me.txtSrv2.Text = "localhost"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(11, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "數據庫："
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(12, 73)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 48
        Me.Label16.Text = "密碼："
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.SystemColors.Control
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(12, 46)
        Me.Label70.Name = "Label70"
        Me.Label70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label70.Size = New System.Drawing.Size(53, 12)
        Me.Label70.TabIndex = 46
        Me.Label70.Text = "用戶名："
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.SystemColors.Control
        Me.Label71.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label71.Location = New System.Drawing.Point(12, 20)
        Me.Label71.Name = "Label71"
        Me.Label71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label71.Size = New System.Drawing.Size(53, 12)
        Me.Label71.TabIndex = 44
        Me.Label71.Text = "服務器："
        '
        'fraDb1
        '
        Me.fraDb1.Controls.Add(Me.cmdRefreshView)
        Me.fraDb1.Controls.Add(Me.cmdTest)
        Me.fraDb1.Controls.Add(Me.cmdConnect)
        Me.fraDb1.Controls.Add(Me.cboDb)
        Me.fraDb1.Controls.Add(Me.txtPwd)
        Me.fraDb1.Controls.Add(Me.txtUser)
        Me.fraDb1.Controls.Add(Me.txtSrv)
        Me.fraDb1.Controls.Add(Me.Label4)
        Me.fraDb1.Controls.Add(Me.Label3)
        Me.fraDb1.Controls.Add(Me.Label2)
        Me.fraDb1.Controls.Add(Me.Label1)
        Me.fraDb1.Location = New System.Drawing.Point(8, 11)
        Me.fraDb1.Name = "fraDb1"
        Me.fraDb1.Size = New System.Drawing.Size(233, 158)
        Me.fraDb1.TabIndex = 67
        Me.fraDb1.TabStop = False
        Me.fraDb1.Text = "橋接對象"
        '
        'cmdRefreshView
        '
        Me.cmdRefreshView.Location = New System.Drawing.Point(158, 126)
        Me.cmdRefreshView.Name = "cmdRefreshView"
        Me.cmdRefreshView.Size = New System.Drawing.Size(70, 25)
        Me.cmdRefreshView.TabIndex = 54
        Me.cmdRefreshView.Text = "刷新對象"
        Me.cmdRefreshView.UseVisualStyleBackColor = True
        '
        'cmdTest
        '
        Me.cmdTest.Location = New System.Drawing.Point(82, 126)
        Me.cmdTest.Name = "cmdTest"
        Me.cmdTest.Size = New System.Drawing.Size(70, 25)
        Me.cmdTest.TabIndex = 53
        Me.cmdTest.Text = "測試連接"
        Me.cmdTest.UseVisualStyleBackColor = True
        '
        'cmdConnect
        '
        Me.cmdConnect.Location = New System.Drawing.Point(6, 126)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(70, 25)
        Me.cmdConnect.TabIndex = 52
        Me.cmdConnect.Text = "連接數據庫"
        Me.cmdConnect.UseVisualStyleBackColor = True
        '
        'cboDb
        '
        Me.cboDb.FormattingEnabled = True
        Me.cboDb.Location = New System.Drawing.Point(63, 96)
        Me.cboDb.Name = "cboDb"
        Me.cboDb.Size = New System.Drawing.Size(154, 20)
        Me.cboDb.TabIndex = 51
        '
        'txtPwd
        '
        Me.txtPwd.AcceptsReturn = True
        Me.txtPwd.BackColor = System.Drawing.SystemColors.Window
        Me.txtPwd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPwd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPwd.Location = New System.Drawing.Point(63, 69)
        Me.txtPwd.MaxLength = 0
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPwd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPwd.Size = New System.Drawing.Size(154, 21)
        Me.txtPwd.TabIndex = 49
        '
        'txtUser
        '
        Me.txtUser.AcceptsReturn = True
        Me.txtUser.BackColor = System.Drawing.SystemColors.Window
        Me.txtUser.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUser.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUser.Location = New System.Drawing.Point(63, 42)
        Me.txtUser.MaxLength = 0
        Me.txtUser.Name = "txtUser"
        Me.txtUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUser.Size = New System.Drawing.Size(154, 21)
        Me.txtUser.TabIndex = 47
        Me.txtUser.Text = "sa"
        '
        'txtSrv
        '
        Me.txtSrv.AcceptsReturn = True
        Me.txtSrv.BackColor = System.Drawing.SystemColors.Window
        Me.txtSrv.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSrv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSrv.Location = New System.Drawing.Point(63, 16)
        Me.txtSrv.MaxLength = 0
        Me.txtSrv.Name = "txtSrv"
        Me.txtSrv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSrv.Size = New System.Drawing.Size(154, 21)
        Me.txtSrv.TabIndex = 45
        Me.txtSrv.Text = "localhost"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(11, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "數據庫："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "密碼："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "用戶名："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "服務器："
        '
        'cmdBuildSql
        '
        Me.cmdBuildSql.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBuildSql.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBuildSql.Enabled = False
        Me.cmdBuildSql.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBuildSql.Location = New System.Drawing.Point(658, 139)
        Me.cmdBuildSql.Name = "cmdBuildSql"
        Me.cmdBuildSql.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBuildSql.Size = New System.Drawing.Size(101, 25)
        Me.cmdBuildSql.TabIndex = 60
        Me.cmdBuildSql.Text = "生成結構SQL"
        Me.cmdBuildSql.UseVisualStyleBackColor = False
        '
        'cmdSavePara
        '
        Me.cmdSavePara.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSavePara.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSavePara.Enabled = False
        Me.cmdSavePara.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSavePara.Location = New System.Drawing.Point(658, 108)
        Me.cmdSavePara.Name = "cmdSavePara"
        Me.cmdSavePara.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSavePara.Size = New System.Drawing.Size(101, 25)
        Me.cmdSavePara.TabIndex = 59
        Me.cmdSavePara.Text = "保存設置信息"
        Me.cmdSavePara.UseVisualStyleBackColor = False
        '
        'cmdTable
        '
        Me.cmdTable.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTable.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTable.Enabled = False
        Me.cmdTable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTable.Location = New System.Drawing.Point(658, 77)
        Me.cmdTable.Name = "cmdTable"
        Me.cmdTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTable.Size = New System.Drawing.Size(101, 25)
        Me.cmdTable.TabIndex = 58
        Me.cmdTable.Text = "讀取數據庫表"
        Me.cmdTable.UseVisualStyleBackColor = False
        '
        'cmdSet
        '
        Me.cmdSet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSet.Location = New System.Drawing.Point(658, 16)
        Me.cmdSet.Name = "cmdSet"
        Me.cmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSet.Size = New System.Drawing.Size(101, 25)
        Me.cmdSet.TabIndex = 57
        Me.cmdSet.Text = "讀取設置信息"
        Me.cmdSet.UseVisualStyleBackColor = False
        '
        'cmdCompare
        '
        Me.cmdCompare.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCompare.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCompare.Enabled = False
        Me.cmdCompare.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCompare.Location = New System.Drawing.Point(658, 46)
        Me.cmdCompare.Name = "cmdCompare"
        Me.cmdCompare.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCompare.Size = New System.Drawing.Size(101, 25)
        Me.cmdCompare.TabIndex = 56
        Me.cmdCompare.Text = "分析數據庫差異"
        Me.cmdCompare.UseVisualStyleBackColor = False
        '
        'chkType
        '
        Me.chkType.BackColor = System.Drawing.SystemColors.Control
        Me.chkType.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkType.Location = New System.Drawing.Point(492, 149)
        Me.chkType.Name = "chkType"
        Me.chkType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkType.Size = New System.Drawing.Size(141, 20)
        Me.chkType.TabIndex = 55
        Me.chkType.Text = "數據庫類型相同"
        Me.chkType.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtHelp)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 175)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(749, 226)
        Me.GroupBox1.TabIndex = 70
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "操作提示"
        '
        'txtHelp
        '
        Me.txtHelp.AcceptsReturn = True
        Me.txtHelp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtHelp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtHelp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHelp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHelp.Location = New System.Drawing.Point(10, 20)
        Me.txtHelp.MaxLength = 0
        Me.txtHelp.Multiline = True
        Me.txtHelp.Name = "txtHelp"
        Me.txtHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHelp.Size = New System.Drawing.Size(729, 196)
        Me.txtHelp.TabIndex = 62
        '
        'TableInfo
        '
        Me.TableInfo.Controls.Add(Me.txtNotSameTable)
        Me.TableInfo.Controls.Add(Me.txtdb2Table)
        Me.TableInfo.Controls.Add(Me.txtdb1Table)
        Me.TableInfo.Controls.Add(Me.txtSameTable)
        Me.TableInfo.Controls.Add(Me.Label11)
        Me.TableInfo.Controls.Add(Me.Label10)
        Me.TableInfo.Controls.Add(Me.Label9)
        Me.TableInfo.Controls.Add(Me.Label8)
        Me.TableInfo.Location = New System.Drawing.Point(4, 21)
        Me.TableInfo.Name = "TableInfo"
        Me.TableInfo.Size = New System.Drawing.Size(767, 409)
        Me.TableInfo.TabIndex = 1
        Me.TableInfo.Text = "表結構"
        Me.TableInfo.ToolTipText = "數據庫表結構"
        Me.TableInfo.UseVisualStyleBackColor = True
        '
        'txtNotSameTable
        '
        Me.txtNotSameTable.AcceptsReturn = True
        Me.txtNotSameTable.BackColor = System.Drawing.SystemColors.Window
        Me.txtNotSameTable.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNotSameTable.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNotSameTable.Location = New System.Drawing.Point(341, 23)
        Me.txtNotSameTable.MaxLength = 0
        Me.txtNotSameTable.Multiline = True
        Me.txtNotSameTable.Name = "txtNotSameTable"
        Me.txtNotSameTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNotSameTable.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotSameTable.Size = New System.Drawing.Size(421, 379)
        Me.txtNotSameTable.TabIndex = 39
        '
        'txtdb2Table
        '
        Me.txtdb2Table.AcceptsReturn = True
        Me.txtdb2Table.BackColor = System.Drawing.SystemColors.Window
        Me.txtdb2Table.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdb2Table.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdb2Table.Location = New System.Drawing.Point(173, 224)
        Me.txtdb2Table.MaxLength = 0
        Me.txtdb2Table.Multiline = True
        Me.txtdb2Table.Name = "txtdb2Table"
        Me.txtdb2Table.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdb2Table.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtdb2Table.Size = New System.Drawing.Size(162, 178)
        Me.txtdb2Table.TabIndex = 37
        '
        'txtdb1Table
        '
        Me.txtdb1Table.AcceptsReturn = True
        Me.txtdb1Table.BackColor = System.Drawing.SystemColors.Window
        Me.txtdb1Table.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdb1Table.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdb1Table.Location = New System.Drawing.Point(173, 23)
        Me.txtdb1Table.MaxLength = 0
        Me.txtdb1Table.Multiline = True
        Me.txtdb1Table.Name = "txtdb1Table"
        Me.txtdb1Table.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdb1Table.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtdb1Table.Size = New System.Drawing.Size(162, 178)
        Me.txtdb1Table.TabIndex = 35
        '
        'txtSameTable
        '
        Me.txtSameTable.AcceptsReturn = True
        Me.txtSameTable.BackColor = System.Drawing.SystemColors.Window
        Me.txtSameTable.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSameTable.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSameTable.Location = New System.Drawing.Point(5, 23)
        Me.txtSameTable.MaxLength = 0
        Me.txtSameTable.Multiline = True
        Me.txtSameTable.Name = "txtSameTable"
        Me.txtSameTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSameTable.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSameTable.Size = New System.Drawing.Size(162, 379)
        Me.txtSameTable.TabIndex = 33
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(346, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(91, 15)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "不同的內容："
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(178, 208)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(126, 15)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "數據庫2的內容："
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(178, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(129, 15)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "數據庫1的內容："
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(11, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(96, 15)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "相同的內容："
        '
        'ViewInfo
        '
        Me.ViewInfo.Controls.Add(Me.txtNotSameView)
        Me.ViewInfo.Controls.Add(Me.txtdb2View)
        Me.ViewInfo.Controls.Add(Me.txtdb1View)
        Me.ViewInfo.Controls.Add(Me.txtSameView)
        Me.ViewInfo.Controls.Add(Me.Label6)
        Me.ViewInfo.Controls.Add(Me.Label7)
        Me.ViewInfo.Controls.Add(Me.Label12)
        Me.ViewInfo.Controls.Add(Me.Label13)
        Me.ViewInfo.Location = New System.Drawing.Point(4, 21)
        Me.ViewInfo.Name = "ViewInfo"
        Me.ViewInfo.Size = New System.Drawing.Size(767, 409)
        Me.ViewInfo.TabIndex = 2
        Me.ViewInfo.Text = "視圖"
        Me.ViewInfo.ToolTipText = "數據庫里的視圖"
        Me.ViewInfo.UseVisualStyleBackColor = True
        '
        'txtNotSameView
        '
        Me.txtNotSameView.AcceptsReturn = True
        Me.txtNotSameView.BackColor = System.Drawing.SystemColors.Window
        Me.txtNotSameView.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNotSameView.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNotSameView.Location = New System.Drawing.Point(341, 23)
        Me.txtNotSameView.MaxLength = 0
        Me.txtNotSameView.Multiline = True
        Me.txtNotSameView.Name = "txtNotSameView"
        Me.txtNotSameView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNotSameView.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotSameView.Size = New System.Drawing.Size(421, 379)
        Me.txtNotSameView.TabIndex = 47
        '
        'txtdb2View
        '
        Me.txtdb2View.AcceptsReturn = True
        Me.txtdb2View.BackColor = System.Drawing.SystemColors.Window
        Me.txtdb2View.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdb2View.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdb2View.Location = New System.Drawing.Point(173, 224)
        Me.txtdb2View.MaxLength = 0
        Me.txtdb2View.Multiline = True
        Me.txtdb2View.Name = "txtdb2View"
        Me.txtdb2View.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdb2View.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtdb2View.Size = New System.Drawing.Size(162, 178)
        Me.txtdb2View.TabIndex = 45
        '
        'txtdb1View
        '
        Me.txtdb1View.AcceptsReturn = True
        Me.txtdb1View.BackColor = System.Drawing.SystemColors.Window
        Me.txtdb1View.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdb1View.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdb1View.Location = New System.Drawing.Point(173, 23)
        Me.txtdb1View.MaxLength = 0
        Me.txtdb1View.Multiline = True
        Me.txtdb1View.Name = "txtdb1View"
        Me.txtdb1View.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdb1View.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtdb1View.Size = New System.Drawing.Size(162, 178)
        Me.txtdb1View.TabIndex = 43
        '
        'txtSameView
        '
        Me.txtSameView.AcceptsReturn = True
        Me.txtSameView.BackColor = System.Drawing.SystemColors.Window
        Me.txtSameView.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSameView.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSameView.Location = New System.Drawing.Point(5, 23)
        Me.txtSameView.MaxLength = 0
        Me.txtSameView.Multiline = True
        Me.txtSameView.Name = "txtSameView"
        InitializeResultAndScriptTabs()
        InitializeSpareTabs()
        InitializeSpareTabsAndForm()
    End Sub

End Class
