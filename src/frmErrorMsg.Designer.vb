<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmErrorMsg
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public cdgFileSave As System.Windows.Forms.SaveFileDialog
	Public WithEvents cmdCopy As System.Windows.Forms.Button
	Public WithEvents cmdSave As System.Windows.Forms.Button
	Public WithEvents txtDetail As System.Windows.Forms.TextBox
	Public WithEvents fraDetail As System.Windows.Forms.GroupBox
	Public WithEvents cmdDetail As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents lblError As System.Windows.Forms.Label
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmErrorMsg))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdCopy = New System.Windows.Forms.Button
		Me.cmdSave = New System.Windows.Forms.Button
		Me.cdgFileSave = New System.Windows.Forms.SaveFileDialog
		Me.fraDetail = New System.Windows.Forms.GroupBox
		Me.txtDetail = New System.Windows.Forms.TextBox
		Me.cmdDetail = New System.Windows.Forms.Button
		Me.cmdClose = New System.Windows.Forms.Button
		Me.lblError = New System.Windows.Forms.Label
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.fraDetail.SuspendLayout()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.cmdCopy.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCopy.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCopy.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCopy.Image = CType(resources.GetObject("cmdCopy.Image"), System.Drawing.Image)
		Me.cmdCopy.Location = New System.Drawing.Point(372, 45)
		Me.cmdCopy.Name = "cmdCopy"
		Me.cmdCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCopy.Size = New System.Drawing.Size(30, 29)
		Me.cmdCopy.TabIndex = 5
		Me.cmdCopy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.cmdCopy, "Copy text to clipboard")
		Me.cmdCopy.UseVisualStyleBackColor = False
		Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
		Me.cmdSave.Location = New System.Drawing.Point(372, 15)
		Me.cmdSave.Name = "cmdSave"
		Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSave.Size = New System.Drawing.Size(30, 29)
		Me.cmdSave.TabIndex = 4
		Me.cmdSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.cmdSave, "Save Error Information")
		Me.cmdSave.UseVisualStyleBackColor = False
		Me.fraDetail.BackColor = System.Drawing.SystemColors.Control
		Me.fraDetail.Controls.Add(Me.cmdCopy)
		Me.fraDetail.Controls.Add(Me.cmdSave)
		Me.fraDetail.Controls.Add(Me.txtDetail)
		Me.fraDetail.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraDetail.Location = New System.Drawing.Point(2, 59)
		Me.fraDetail.Name = "fraDetail"
		Me.fraDetail.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraDetail.Size = New System.Drawing.Size(405, 120)
		Me.fraDetail.TabIndex = 2
		Me.fraDetail.TabStop = False
		Me.fraDetail.Text = "Detail"
		Me.txtDetail.AcceptsReturn = True
		Me.txtDetail.BackColor = System.Drawing.SystemColors.Window
		Me.txtDetail.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDetail.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDetail.Location = New System.Drawing.Point(5, 15)
		Me.txtDetail.MaxLength = 0
		Me.txtDetail.Multiline = True
		Me.txtDetail.Name = "txtDetail"
		Me.txtDetail.ReadOnly = True
		Me.txtDetail.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDetail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtDetail.Size = New System.Drawing.Size(365, 100)
		Me.txtDetail.TabIndex = 3
		Me.txtDetail.TabStop = False
		Me.cmdDetail.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDetail.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDetail.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDetail.Location = New System.Drawing.Point(329, 28)
		Me.cmdDetail.Name = "cmdDetail"
		Me.cmdDetail.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDetail.Size = New System.Drawing.Size(85, 23)
		Me.cmdDetail.TabIndex = 1
		Me.cmdDetail.Text = "Detail >>"
		Me.cmdDetail.UseVisualStyleBackColor = False
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(329, 3)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(85, 23)
		Me.cmdClose.TabIndex = 0
		Me.cmdClose.Text = "Close"
		Me.cmdClose.UseVisualStyleBackColor = False
		Me.lblError.BackColor = System.Drawing.SystemColors.Control
		Me.lblError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblError.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblError.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblError.Location = New System.Drawing.Point(42, 3)
		Me.lblError.Name = "lblError"
		Me.lblError.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblError.Size = New System.Drawing.Size(284, 49)
		Me.lblError.TabIndex = 6
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.Location = New System.Drawing.Point(6, 10)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(32, 32)
		Me.Image1.TabIndex = 7
		Me.Image1.TabStop = False
		Me.AcceptButton = Me.cmdClose
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdClose
		Me.ClientSize = New System.Drawing.Size(415, 55)
		Me.Controls.Add(Me.fraDetail)
		Me.Controls.Add(Me.cmdDetail)
		Me.Controls.Add(Me.cmdClose)
		Me.Controls.Add(Me.lblError)
		Me.Controls.Add(Me.Image1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.HelpButton = True
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmErrorMsg"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.Text = "xError Message"
		Me.fraDetail.ResumeLayout(False)
		Me.fraDetail.PerformLayout()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
