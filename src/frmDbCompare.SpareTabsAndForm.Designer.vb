Partial Class frmDbCompare
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeSpareTabsAndForm()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDbCompare))
		Me.TextBox38.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(9980)
		Me.TextBox38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox38.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox38.Size = New System.Drawing.Size(162, 176)
		Me.TextBox38.TabIndex = 35
		Me.TextBox39.AcceptsReturn = True
		Me.TextBox39.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox39.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox39.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox39.Location = New System.Drawing.Point(2, 20)
		Me.TextBox39.MaxLength = 0
		Me.TextBox39.Multiline = True
		Me.TextBox39.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10002)
		Me.TextBox39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox39.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox39.Size = New System.Drawing.Size(162, 380)
		Me.TextBox39.TabIndex = 33
		Me.Label46.BackColor = System.Drawing.SystemColors.Control
		Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label46.Location = New System.Drawing.Point(330, 6)
		Me.Label46.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10024)
		Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label46.Size = New System.Drawing.Size(91, 15)
		Me.Label46.TabIndex = 40
		Me.Label46.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10042)
		Me.Label47.BackColor = System.Drawing.SystemColors.Control
		Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label47.Location = New System.Drawing.Point(166, 207)
		Me.Label47.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10058)
		Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label47.Size = New System.Drawing.Size(126, 15)
		Me.Label47.TabIndex = 38
		Me.Label47.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10076)
		Me.Label48.BackColor = System.Drawing.SystemColors.Control
		Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label48.Location = New System.Drawing.Point(166, 6)
		Me.Label48.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10096)
		Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label48.Size = New System.Drawing.Size(129, 15)
		Me.Label48.TabIndex = 36
		Me.Label48.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10114)
		Me.Label49.BackColor = System.Drawing.SystemColors.Control
		Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label49.Location = New System.Drawing.Point(8, 6)
		Me.Label49.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10134)
		Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label49.Size = New System.Drawing.Size(83, 15)
		Me.Label49.TabIndex = 34
		Me.Label49.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10152)
		Me.TabPage12.Controls.Add(Me.TextBox40)
		Me.TabPage12.Controls.Add(Me.TextBox41)
		Me.TabPage12.Controls.Add(Me.TextBox42)
		Me.TabPage12.Controls.Add(Me.TextBox43)
		Me.TabPage12.Controls.Add(Me.Label50)
		Me.TabPage12.Controls.Add(Me.Label51)
		Me.TabPage12.Controls.Add(Me.Label52)
		Me.TabPage12.Controls.Add(Me.Label53)
		Me.TabPage12.Location = New System.Drawing.Point(4, 21)
		Me.TabPage12.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10168)
		Me.TabPage12.Size = New System.Drawing.Size(639, 401)
		Me.TabPage12.TabIndex = 2
		Me.TabPage12.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10190)
		Me.TextBox40.AcceptsReturn = True
		Me.TextBox40.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox40.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox40.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox40.Location = New System.Drawing.Point(330, 20)
		Me.TextBox40.MaxLength = 0
		Me.TextBox40.Multiline = True
		Me.TextBox40.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10198)
		Me.TextBox40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox40.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox40.Size = New System.Drawing.Size(305, 378)
		Me.TextBox40.TabIndex = 47
		Me.TextBox41.AcceptsReturn = True
		Me.TextBox41.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox41.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox41.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox41.Location = New System.Drawing.Point(166, 224)
		Me.TextBox41.MaxLength = 0
		Me.TextBox41.Multiline = True
		Me.TextBox41.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10220)
		Me.TextBox41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox41.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox41.Size = New System.Drawing.Size(162, 176)
		Me.TextBox41.TabIndex = 45
		Me.TextBox42.AcceptsReturn = True
		Me.TextBox42.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox42.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox42.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox42.Location = New System.Drawing.Point(166, 20)
		Me.TextBox42.MaxLength = 0
		Me.TextBox42.Multiline = True
		Me.TextBox42.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10242)
		Me.TextBox42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox42.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox42.Size = New System.Drawing.Size(162, 176)
		Me.TextBox42.TabIndex = 43
		Me.TextBox43.AcceptsReturn = True
		Me.TextBox43.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox43.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox43.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox43.Location = New System.Drawing.Point(2, 20)
		Me.TextBox43.MaxLength = 0
		Me.TextBox43.Multiline = True
		Me.TextBox43.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10264)
		Me.TextBox43.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox43.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox43.Size = New System.Drawing.Size(162, 380)
		Me.TextBox43.TabIndex = 41
		Me.Label50.BackColor = System.Drawing.SystemColors.Control
		Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label50.Location = New System.Drawing.Point(330, 6)
		Me.Label50.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10286)
		Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label50.Size = New System.Drawing.Size(91, 15)
		Me.Label50.TabIndex = 48
		Me.Label50.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10304)
		Me.Label51.BackColor = System.Drawing.SystemColors.Control
		Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label51.Location = New System.Drawing.Point(166, 208)
		Me.Label51.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10322)
		Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label51.Size = New System.Drawing.Size(126, 15)
		Me.Label51.TabIndex = 46
		Me.Label51.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10340)
		Me.Label52.BackColor = System.Drawing.SystemColors.Control
		Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label52.Location = New System.Drawing.Point(166, 6)
		Me.Label52.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10362)
		Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label52.Size = New System.Drawing.Size(129, 15)
		Me.Label52.TabIndex = 44
		Me.Label52.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10380)
		Me.Label53.BackColor = System.Drawing.SystemColors.Control
		Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label53.Location = New System.Drawing.Point(8, 6)
		Me.Label53.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10402)
		Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label53.Size = New System.Drawing.Size(112, 15)
		Me.Label53.TabIndex = 42
		Me.Label53.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10420)
		Me.TabPage13.Controls.Add(Me.TextBox44)
		Me.TabPage13.Controls.Add(Me.TextBox45)
		Me.TabPage13.Controls.Add(Me.TextBox46)
		Me.TabPage13.Controls.Add(Me.TextBox47)
		Me.TabPage13.Controls.Add(Me.Label54)
		Me.TabPage13.Controls.Add(Me.Label55)
		Me.TabPage13.Controls.Add(Me.Label56)
		Me.TabPage13.Controls.Add(Me.Label57)
		Me.TabPage13.Location = New System.Drawing.Point(4, 21)
		Me.TabPage13.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10438)
		Me.TabPage13.Size = New System.Drawing.Size(639, 401)
		Me.TabPage13.TabIndex = 3
		Me.TabPage13.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10460)
		Me.TextBox44.AcceptsReturn = True
		Me.TextBox44.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox44.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox44.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox44.Location = New System.Drawing.Point(330, 20)
		Me.TextBox44.MaxLength = 0
		Me.TextBox44.Multiline = True
		Me.TextBox44.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10472)
		Me.TextBox44.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox44.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox44.Size = New System.Drawing.Size(305, 378)
		Me.TextBox44.TabIndex = 55
		Me.TextBox45.AcceptsReturn = True
		Me.TextBox45.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox45.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox45.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox45.Location = New System.Drawing.Point(166, 224)
		Me.TextBox45.MaxLength = 0
		Me.TextBox45.Multiline = True
		Me.TextBox45.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10494)
		Me.TextBox45.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox45.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox45.Size = New System.Drawing.Size(162, 176)
		Me.TextBox45.TabIndex = 53
		Me.TextBox46.AcceptsReturn = True
		Me.TextBox46.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox46.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox46.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox46.Location = New System.Drawing.Point(166, 20)
		Me.TextBox46.MaxLength = 0
		Me.TextBox46.Multiline = True
		Me.TextBox46.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10516)
		Me.TextBox46.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox46.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox46.Size = New System.Drawing.Size(162, 176)
		Me.TextBox46.TabIndex = 51
		Me.TextBox47.AcceptsReturn = True
		Me.TextBox47.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox47.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox47.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox47.Location = New System.Drawing.Point(2, 20)
		Me.TextBox47.MaxLength = 0
		Me.TextBox47.Multiline = True
		Me.TextBox47.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10538)
		Me.TextBox47.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox47.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox47.Size = New System.Drawing.Size(162, 380)
		Me.TextBox47.TabIndex = 49
		Me.Label54.BackColor = System.Drawing.SystemColors.Control
		Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label54.Location = New System.Drawing.Point(330, 6)
		Me.Label54.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10560)
		Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label54.Size = New System.Drawing.Size(123, 15)
		Me.Label54.TabIndex = 56
		Me.Label54.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10578)
		Me.Label55.BackColor = System.Drawing.SystemColors.Control
		Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label55.Location = New System.Drawing.Point(166, 208)
		Me.Label55.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10600)
		Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label55.Size = New System.Drawing.Size(147, 15)
		Me.Label55.TabIndex = 54
		Me.Label55.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10618)
		Me.Label56.BackColor = System.Drawing.SystemColors.Control
		Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label56.Location = New System.Drawing.Point(166, 6)
		Me.Label56.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10644)
		Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label56.Size = New System.Drawing.Size(147, 15)
		Me.Label56.TabIndex = 52
		Me.Label56.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10662)
		Me.Label57.BackColor = System.Drawing.SystemColors.Control
		Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label57.Location = New System.Drawing.Point(8, 6)
		Me.Label57.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10688)
		Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label57.Size = New System.Drawing.Size(116, 15)
		Me.Label57.TabIndex = 50
		Me.Label57.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10706)
		Me.TabPage14.Controls.Add(Me.TextBox48)
		Me.TabPage14.Location = New System.Drawing.Point(4, 21)
		Me.TabPage14.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10728)
		Me.TabPage14.Size = New System.Drawing.Size(639, 401)
		Me.TabPage14.TabIndex = 4
		Me.TabPage14.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10750)
		Me.TextBox48.AcceptsReturn = True
		Me.TextBox48.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox48.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox48.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox48.Location = New System.Drawing.Point(0, 4)
		Me.TextBox48.MaxLength = 0
		Me.TextBox48.Multiline = True
		Me.TextBox48.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10764)
		Me.TextBox48.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox48.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox48.Size = New System.Drawing.Size(635, 396)
		Me.TextBox48.TabIndex = 56
		Me.TabPage15.Controls.Add(Me.TextBox49)
		Me.TabPage15.Location = New System.Drawing.Point(4, 21)
		Me.TabPage15.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10786)
		Me.TabPage15.Size = New System.Drawing.Size(639, 401)
		Me.TabPage15.TabIndex = 5
		Me.TabPage15.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10808)
		Me.TextBox49.AcceptsReturn = True
		Me.TextBox49.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox49.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox49.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox49.Location = New System.Drawing.Point(0, 4)
		Me.TextBox49.MaxLength = 0
		Me.TextBox49.Multiline = True
		Me.TextBox49.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10824)
		Me.TextBox49.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox49.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox49.Size = New System.Drawing.Size(635, 396)
		Me.TextBox49.TabIndex = 57
		Me.TabPage16.Controls.Add(Me.TextBox50)
		Me.TabPage16.Location = New System.Drawing.Point(4, 21)
		Me.TabPage16.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10846)
		Me.TabPage16.Size = New System.Drawing.Size(639, 401)
		Me.TabPage16.TabIndex = 6
		Me.TabPage16.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10868)
		Me.TextBox50.AcceptsReturn = True
		Me.TextBox50.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox50.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox50.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox50.Location = New System.Drawing.Point(0, 4)
		Me.TextBox50.MaxLength = 0
		Me.TextBox50.Multiline = True
		Me.TextBox50.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10886)
		Me.TextBox50.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox50.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox50.Size = New System.Drawing.Size(635, 396)
		Me.TextBox50.TabIndex = 57
		Me.TabPage17.Controls.Add(Me.TextBox51)
		Me.TabPage17.Location = New System.Drawing.Point(4, 21)
		Me.TabPage17.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10908)
		Me.TabPage17.Size = New System.Drawing.Size(639, 401)
		Me.TabPage17.TabIndex = 7
		Me.TabPage17.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10930)
		Me.TextBox51.AcceptsReturn = True
		Me.TextBox51.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox51.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox51.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox51.Location = New System.Drawing.Point(0, 4)
		Me.TextBox51.MaxLength = 0
		Me.TextBox51.Multiline = True
		Me.TextBox51.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10944)
		Me.TextBox51.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox51.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox51.Size = New System.Drawing.Size(635, 396)
		Me.TextBox51.TabIndex = 57
		Me.TabPage18.Controls.Add(Me.TextBox52)
		Me.TabPage18.Location = New System.Drawing.Point(4, 21)
		Me.TabPage18.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10966)
		Me.TabPage18.Size = New System.Drawing.Size(639, 401)
		Me.TabPage18.TabIndex = 8
		Me.TabPage18.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(10988)
		Me.TextBox52.AcceptsReturn = True
		Me.TextBox52.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox52.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox52.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox52.Location = New System.Drawing.Point(0, 4)
		Me.TextBox52.MaxLength = 0
		Me.TextBox52.Multiline = True
		Me.TextBox52.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11006)
		Me.TextBox52.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox52.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox52.Size = New System.Drawing.Size(635, 396)
		Me.TextBox52.TabIndex = 57
		Me.TextBox53.AcceptsReturn = True
		Me.TextBox53.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox53.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox53.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox53.Location = New System.Drawing.Point(330, 20)
		Me.TextBox53.MaxLength = 0
		Me.TextBox53.Multiline = True
		Me.TextBox53.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11028)
		Me.TextBox53.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox53.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox53.Size = New System.Drawing.Size(305, 378)
		Me.TextBox53.TabIndex = 55
		Me.TextBox54.AcceptsReturn = True
		Me.TextBox54.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox54.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox54.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox54.Location = New System.Drawing.Point(166, 224)
		Me.TextBox54.MaxLength = 0
		Me.TextBox54.Multiline = True
		Me.TextBox54.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11050)
		Me.TextBox54.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox54.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox54.Size = New System.Drawing.Size(162, 176)
		Me.TextBox54.TabIndex = 53
		Me.TextBox55.AcceptsReturn = True
		Me.TextBox55.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox55.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox55.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox55.Location = New System.Drawing.Point(166, 20)
		Me.TextBox55.MaxLength = 0
		Me.TextBox55.Multiline = True
		Me.TextBox55.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11072)
		Me.TextBox55.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox55.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox55.Size = New System.Drawing.Size(162, 176)
		Me.TextBox55.TabIndex = 51
		Me.TextBox56.AcceptsReturn = True
		Me.TextBox56.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox56.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextBox56.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextBox56.Location = New System.Drawing.Point(2, 20)
		Me.TextBox56.MaxLength = 0
		Me.TextBox56.Multiline = True
		Me.TextBox56.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11094)
		Me.TextBox56.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextBox56.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TextBox56.Size = New System.Drawing.Size(162, 380)
		Me.TextBox56.TabIndex = 49
		Me.Label58.BackColor = System.Drawing.SystemColors.Control
		Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label58.Location = New System.Drawing.Point(330, 6)
		Me.Label58.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11116)
		Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label58.Size = New System.Drawing.Size(123, 15)
		Me.Label58.TabIndex = 56
		Me.Label58.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11134)
		Me.Label59.BackColor = System.Drawing.SystemColors.Control
		Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label59.Location = New System.Drawing.Point(166, 208)
		Me.Label59.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11156)
		Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label59.Size = New System.Drawing.Size(147, 15)
		Me.Label59.TabIndex = 54
		Me.Label59.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11174)
		Me.Label60.BackColor = System.Drawing.SystemColors.Control
		Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label60.Location = New System.Drawing.Point(166, 6)
		Me.Label60.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11200)
		Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label60.Size = New System.Drawing.Size(147, 15)
		Me.Label60.TabIndex = 52
		Me.Label60.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11218)
		Me.Label61.BackColor = System.Drawing.SystemColors.Control
		Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label61.Location = New System.Drawing.Point(8, 6)
		Me.Label61.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11244)
		Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label61.Size = New System.Drawing.Size(116, 15)
		Me.Label61.TabIndex = 50
		Me.Label61.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11262)
		Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
		Me.ClientSize = New System.Drawing.Size(775, 434)
		Me.Controls.Add(Me.tabData)
		Me.Icon = CType(resources.GetObject(IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11284)), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.MaximizeBox = False
		Me.Name = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11308)
		Me.ShowIcon = False
		Me.Text = IBhWnaI9j6ZhEjKky1.WHFCqNrnw2YEqlVSJq.q(11336)
		Me.tabData.ResumeLayout(False)
		Me.Base.ResumeLayout(False)
		Me.fraCompare.ResumeLayout(False)
		Me.fraCompare.PerformLayout()
		Me.fraDb2.ResumeLayout(False)
		Me.fraDb2.PerformLayout()
		Me.fraDb1.ResumeLayout(False)
		Me.fraDb1.PerformLayout()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.TableInfo.ResumeLayout(False)
		Me.TableInfo.PerformLayout()
		Me.ViewInfo.ResumeLayout(False)
		Me.ViewInfo.PerformLayout()
		Me.ProcInfo.ResumeLayout(False)
		Me.ProcInfo.PerformLayout()
		Me.FuncInfo.ResumeLayout(False)
		Me.FuncInfo.PerformLayout()
		Me.TriggerInfo.ResumeLayout(False)
		Me.TriggerInfo.PerformLayout()
		Me.TableCreate.ResumeLayout(False)
		Me.TableCreate.PerformLayout()
		Me.TabAddFieldSql.ResumeLayout(False)
		Me.TabAddFieldSql.PerformLayout()
		Me.TableEditFieldSql.ResumeLayout(False)
		Me.TableEditFieldSql.PerformLayout()
		Me.ViewSql.ResumeLayout(False)
		Me.ViewSql.PerformLayout()
		Me.ProcSql.ResumeLayout(False)
		Me.ProcSql.PerformLayout()
		Me.FuncSql.ResumeLayout(False)
		Me.FuncSql.PerformLayout()
		Me.TriggerSql.ResumeLayout(False)
		Me.TriggerSql.PerformLayout()
		Me.TabPage1.ResumeLayout(False)
		Me.TabPage1.PerformLayout()
		Me.TabPage2.ResumeLayout(False)
		Me.TabPage2.PerformLayout()
		Me.TabPage3.ResumeLayout(False)
		Me.TabPage3.PerformLayout()
		Me.TabPage4.ResumeLayout(False)
		Me.TabPage4.PerformLayout()
		Me.TabPage5.ResumeLayout(False)
		Me.TabPage5.PerformLayout()
		Me.TabPage6.ResumeLayout(False)
		Me.TabPage6.PerformLayout()
		Me.TabPage7.ResumeLayout(False)
		Me.TabPage7.PerformLayout()
		Me.TabPage8.ResumeLayout(False)
		Me.TabPage8.PerformLayout()
		Me.TabPage9.ResumeLayout(False)
		Me.TabPage9.PerformLayout()
		Me.TabPage10.ResumeLayout(False)
		Me.TabPage10.PerformLayout()
		Me.TabPage11.ResumeLayout(False)
		Me.TabPage11.PerformLayout()
		Me.TabPage12.ResumeLayout(False)
		Me.TabPage12.PerformLayout()
		Me.TabPage13.ResumeLayout(False)
		Me.TabPage13.PerformLayout()
		Me.TabPage14.ResumeLayout(False)
		Me.TabPage14.PerformLayout()
		Me.TabPage15.ResumeLayout(False)
		Me.TabPage15.PerformLayout()
		Me.TabPage16.ResumeLayout(False)
		Me.TabPage16.PerformLayout()
		Me.TabPage17.ResumeLayout(False)
		Me.TabPage17.PerformLayout()
		Me.TabPage18.ResumeLayout(False)
		Me.TabPage18.PerformLayout()
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
