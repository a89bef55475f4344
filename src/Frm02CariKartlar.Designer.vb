Partial Class Frm02CariKartlar
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend6 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GridSatıcılar = New System.Windows.Forms.DataGridView()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnDüzenle = New System.Windows.Forms.Button()
        Me.CBoxBorcuYokturAlış = New System.Windows.Forms.CheckBox()
        Me.CBoxTKYSOnayAlış = New System.Windows.Forms.CheckBox()
        Me.BtnYazdır = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnGrafikGizleAlış = New System.Windows.Forms.Button()
        Me.TxtAramaAlış = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnFirmaEkle = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabControlDurum = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TxtAramaSatış = New System.Windows.Forms.TextBox()
        Me.CBoxBorcuYokturSatış = New System.Windows.Forms.CheckBox()
        Me.CBoxTKYSOnaySatış = New System.Windows.Forms.CheckBox()
        Me.GridAlıcılar = New System.Windows.Forms.DataGridView()
        Me.BtnGrafikGizleSatış = New System.Windows.Forms.Button()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Chart5 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Chart6 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControlDurum.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.GridSatıcılar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAlıcılar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControlDurum
        '
        Me.TabControlDurum.Controls.Add(Me.TabPage4)
        Me.TabControlDurum.Controls.Add(Me.TabPage5)
        Me.TabControlDurum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlDurum.Location = New System.Drawing.Point(0, 0)
        Me.TabControlDurum.Name = "TabControlDurum"
        Me.TabControlDurum.SelectedIndex = 0
        Me.TabControlDurum.Size = New System.Drawing.Size(1184, 590)
        Me.TabControlDurum.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1176, 564)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "SATICILAR (ALIŞ)"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1176, 564)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "ALICILAR (SATIŞ)"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.BtnGrafikGizleAlış)
        Me.GroupBox5.Controls.Add(Me.TabControl1)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = ""
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TxtAramaAlış)
        Me.GroupBox6.Controls.Add(Me.CBoxBorcuYokturAlış)
        Me.GroupBox6.Controls.Add(Me.CBoxTKYSOnayAlış)
        Me.GroupBox6.Controls.Add(Me.GridSatıcılar)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "SATICILAR"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TxtAramaSatış)
        Me.GroupBox7.Controls.Add(Me.CBoxBorcuYokturSatış)
        Me.GroupBox7.Controls.Add(Me.CBoxTKYSOnaySatış)
        Me.GroupBox7.Controls.Add(Me.GridAlıcılar)
        Me.GroupBox7.Controls.Add(Me.BtnGrafikGizleSatış)
        Me.GroupBox7.Controls.Add(Me.TabControl2)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "ALICILAR"
        '
        'TxtAramaAlış
        '
        Me.TxtAramaAlış.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtAramaAlış.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAramaAlış.Name = "TxtAramaAlış"
        Me.TxtAramaAlış.Size = New System.Drawing.Size(150, 23)
        Me.TxtAramaAlış.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TxtAramaAlış, "Firma adına göre ara")
        '
        'CBoxBorcuYokturAlış
        '
        Me.CBoxBorcuYokturAlış.BackColor = System.Drawing.Color.White
        Me.CBoxBorcuYokturAlış.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CBoxBorcuYokturAlış.Name = "CBoxBorcuYokturAlış"
        Me.CBoxBorcuYokturAlış.Size = New System.Drawing.Size(70, 51)
        Me.CBoxBorcuYokturAlış.TabIndex = 2
        Me.CBoxBorcuYokturAlış.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.CBoxBorcuYokturAlış, "Tüm firmalar: BORCU YOKTUR")
        '
        'CBoxTKYSOnayAlış
        '
        Me.CBoxTKYSOnayAlış.BackColor = System.Drawing.Color.White
        Me.CBoxTKYSOnayAlış.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CBoxTKYSOnayAlış.Name = "CBoxTKYSOnayAlış"
        Me.CBoxTKYSOnayAlış.Size = New System.Drawing.Size(70, 51)
        Me.CBoxTKYSOnayAlış.TabIndex = 2
        Me.CBoxTKYSOnayAlış.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.CBoxTKYSOnayAlış, "Tüm firmalar: TKYS ONAY")
        '
        'TxtAramaSatış
        '
        Me.TxtAramaSatış.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtAramaSatış.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAramaSatış.Name = "TxtAramaSatış"
        Me.TxtAramaSatış.Size = New System.Drawing.Size(150, 23)
        Me.TxtAramaSatış.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TxtAramaSatış, "Firma adına göre ara")
        '
        'CBoxBorcuYokturSatış
        '
        Me.CBoxBorcuYokturSatış.BackColor = System.Drawing.Color.White
        Me.CBoxBorcuYokturSatış.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CBoxBorcuYokturSatış.Name = "CBoxBorcuYokturSatış"
        Me.CBoxBorcuYokturSatış.Size = New System.Drawing.Size(70, 51)
        Me.CBoxBorcuYokturSatış.TabIndex = 2
        Me.CBoxBorcuYokturSatış.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.CBoxBorcuYokturSatış, "Tüm firmalar: BORCU YOKTUR")
        '
        'CBoxTKYSOnaySatış
        '
        Me.CBoxTKYSOnaySatış.BackColor = System.Drawing.Color.White
        Me.CBoxTKYSOnaySatış.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CBoxTKYSOnaySatış.Name = "CBoxTKYSOnaySatış"
        Me.CBoxTKYSOnaySatış.Size = New System.Drawing.Size(70, 51)
        Me.CBoxTKYSOnaySatış.TabIndex = 2
        Me.CBoxTKYSOnaySatış.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.CBoxTKYSOnaySatış, "Tüm firmalar: TKYS ONAY")
        '
        'GridSatıcılar
        '
        Me.GridSatıcılar.AllowUserToAddRows = False
        Me.GridSatıcılar.AllowUserToDeleteRows = False
        Me.GridSatıcılar.AllowUserToResizeRows = False
        Me.GridSatıcılar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridSatıcılar.ColumnHeadersHeight = 55
        Me.GridSatıcılar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridSatıcılar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column7, Me.Column8, Me.Column5, Me.Column6})
        Me.GridSatıcılar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSatıcılar.EnableHeadersVisualStyles = False
        Me.GridSatıcılar.MultiSelect = False
        Me.GridSatıcılar.Name = "GridSatıcılar"
        Me.GridSatıcılar.ReadOnly = True
        Me.GridSatıcılar.RowHeadersVisible = False
        Me.GridSatıcılar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridSatıcılar.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.HeaderText = "SR"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 40
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.HeaderText = "FİRMA KODU"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 70
        '
        'Column3
        '
        Me.Column3.HeaderText = "FİRMA ADI"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "BORÇ"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.FillWeight = 50.0!
        '
        'Column7
        '
        Me.Column7.HeaderText = "ALACAK"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.FillWeight = 50.0!
        '
        'Column8
        '
        Me.Column8.HeaderText = "BAKİYE"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.FillWeight = 50.0!
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column5.HeaderText = "BORCU YOKTUR"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 70
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column6.HeaderText = "TKYS ONAY"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 70
        '
        'GridAlıcılar
        '
        Me.GridAlıcılar.AllowUserToAddRows = False
        Me.GridAlıcılar.AllowUserToDeleteRows = False
        Me.GridAlıcılar.AllowUserToResizeRows = False
        Me.GridAlıcılar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridAlıcılar.ColumnHeadersHeight = 55
        Me.GridAlıcılar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridAlıcılar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewCheckBoxColumn1, Me.DataGridViewCheckBoxColumn2})
        Me.GridAlıcılar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAlıcılar.EnableHeadersVisualStyles = False
        Me.GridAlıcılar.MultiSelect = False
        Me.GridAlıcılar.Name = "GridAlıcılar"
        Me.GridAlıcılar.ReadOnly = True
        Me.GridAlıcılar.RowHeadersVisible = False
        Me.GridAlıcılar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridAlıcılar.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.HeaderText = "SR"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn2.HeaderText = "FİRMA KODU"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "FİRMA ADI"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "BORÇ"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.FillWeight = 50.0!
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "ALACAK"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.FillWeight = 50.0!
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "BAKİYE"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.FillWeight = 50.0!
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewCheckBoxColumn1.HeaderText = "BORCU YOKTUR"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        Me.DataGridViewCheckBoxColumn1.Width = 70
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewCheckBoxColumn2.HeaderText = "TKYS ONAY"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.ReadOnly = True
        Me.DataGridViewCheckBoxColumn2.Width = 70
        '
        'BtnGrafikGizleAlış
        '
        Me.BtnGrafikGizleAlış.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnGrafikGizleAlış.Name = "BtnGrafikGizleAlış"
        Me.BtnGrafikGizleAlış.Size = New System.Drawing.Size(20, 545)
        Me.BtnGrafikGizleAlış.TabIndex = 1
        Me.BtnGrafikGizleAlış.Text = ">"
        Me.BtnGrafikGizleAlış.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.BtnGrafikGizleAlış, "Grafikleri gizle / göster")
        '
        'BtnGrafikGizleSatış
        '
        Me.BtnGrafikGizleSatış.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnGrafikGizleSatış.Name = "BtnGrafikGizleSatış"
        Me.BtnGrafikGizleSatış.Size = New System.Drawing.Size(20, 545)
        Me.BtnGrafikGizleSatış.TabIndex = 1
        Me.BtnGrafikGizleSatış.Text = ">"
        Me.BtnGrafikGizleSatış.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.BtnGrafikGizleSatış, "Grafikleri gizle / göster")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(460, 545)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "BORÇ"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Chart1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "BORÇ"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "ALACAK"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Chart2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Chart2
        '
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Me.Chart2.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Name = "Legend1"
        Me.Chart2.Legends.Add(Legend2)
        Me.Chart2.Name = "Chart2"
        Series2.ChartArea = "ChartArea1"
        Series2.Legend = "Legend1"
        Series2.Name = "ALACAK"
        Me.Chart2.Series.Add(Series2)
        Me.Chart2.TabIndex = 0
        Me.Chart2.Text = "Chart2"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "BAKİYE"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Chart3)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'Chart3
        '
        ChartArea3.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea3)
        Me.Chart3.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.Name = "Legend1"
        Me.Chart3.Legends.Add(Legend3)
        Me.Chart3.Name = "Chart3"
        Series3.ChartArea = "ChartArea1"
        Series3.Legend = "Legend1"
        Series3.Name = "BAKİYE"
        Me.Chart3.Series.Add(Series3)
        Me.Chart3.TabIndex = 0
        Me.Chart3.Text = "Chart3"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(460, 545)
        Me.TabControl2.TabIndex = 2
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox8)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "BORÇ"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Chart4)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        '
        'Chart4
        '
        ChartArea4.Name = "ChartArea1"
        Me.Chart4.ChartAreas.Add(ChartArea4)
        Me.Chart4.Dock = System.Windows.Forms.DockStyle.Fill
        Legend4.Name = "Legend1"
        Me.Chart4.Legends.Add(Legend4)
        Me.Chart4.Name = "Chart4"
        Series4.ChartArea = "ChartArea1"
        Series4.Legend = "Legend1"
        Series4.Name = "BORÇ"
        Me.Chart4.Series.Add(Series4)
        Me.Chart4.TabIndex = 0
        Me.Chart4.Text = "Chart4"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox9)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "ALACAK"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Chart5)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        '
        'Chart5
        '
        ChartArea5.Name = "ChartArea1"
        Me.Chart5.ChartAreas.Add(ChartArea5)
        Me.Chart5.Dock = System.Windows.Forms.DockStyle.Fill
        Legend5.Name = "Legend1"
        Me.Chart5.Legends.Add(Legend5)
        Me.Chart5.Name = "Chart5"
        Series5.ChartArea = "ChartArea1"
        Series5.Legend = "Legend1"
        Series5.Name = "ALACAK"
        Me.Chart5.Series.Add(Series5)
        Me.Chart5.TabIndex = 0
        Me.Chart5.Text = "Chart5"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupBox10)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "BAKİYE"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Chart6)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        '
        'Chart6
        '
        ChartArea6.Name = "ChartArea1"
        Me.Chart6.ChartAreas.Add(ChartArea6)
        Me.Chart6.Dock = System.Windows.Forms.DockStyle.Fill
        Legend6.Name = "Legend1"
        Me.Chart6.Legends.Add(Legend6)
        Me.Chart6.Name = "Chart6"
        Series6.ChartArea = "ChartArea1"
        Series6.Legend = "Legend1"
        Series6.Name = "BAKİYE"
        Me.Chart6.Series.Add(Series6)
        Me.Chart6.TabIndex = 0
        Me.Chart6.Text = "Chart6"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.BtnKapat)
        Me.GroupBox4.Controls.Add(Me.BtnYazdır)
        Me.GroupBox4.Controls.Add(Me.BtnDüzenle)
        Me.GroupBox4.Controls.Add(Me.BtnFirmaEkle)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1184, 70)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Onay kutularını işaretlemek için hücreye tıklayınız."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnFirmaEkle
        '
        Me.BtnFirmaEkle.BackColor = System.Drawing.Color.White
        Me.BtnFirmaEkle.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnFirmaEkle.Name = "BtnFirmaEkle"
        Me.BtnFirmaEkle.Size = New System.Drawing.Size(110, 51)
        Me.BtnFirmaEkle.TabIndex = 0
        Me.BtnFirmaEkle.Text = "FİRMA EKLE ..."
        Me.BtnFirmaEkle.UseVisualStyleBackColor = False
        '
        'BtnDüzenle
        '
        Me.BtnDüzenle.BackColor = System.Drawing.Color.White
        Me.BtnDüzenle.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnDüzenle.Name = "BtnDüzenle"
        Me.BtnDüzenle.Size = New System.Drawing.Size(110, 51)
        Me.BtnDüzenle.TabIndex = 1
        Me.BtnDüzenle.Text = "CARİ KART ..."
        Me.BtnDüzenle.UseVisualStyleBackColor = False
        '
        'BtnYazdır
        '
        Me.BtnYazdır.BackColor = System.Drawing.Color.White
        Me.BtnYazdır.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnYazdır.Name = "BtnYazdır"
        Me.BtnYazdır.Size = New System.Drawing.Size(110, 51)
        Me.BtnYazdır.TabIndex = 2
        Me.BtnYazdır.Text = "YAZDIR ..."
        Me.BtnYazdır.UseVisualStyleBackColor = False
        '
        'BtnKapat
        '
        Me.BtnKapat.BackColor = System.Drawing.Color.White
        Me.BtnKapat.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(110, 51)
        Me.BtnKapat.TabIndex = 3
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = False
        '
        'Frm02CariKartlar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 660)
        Me.Controls.Add(Me.TabControlDurum)
        Me.Controls.Add(Me.GroupBox4)
        Me.Name = "Frm02CariKartlar"
        Me.Text = "CARİ KARTLAR"
        CType(Me.GridSatıcılar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAlıcılar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabControlDurum.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GridSatıcılar As DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnKapat As System.Windows.Forms.Button
    Friend WithEvents BtnDüzenle As System.Windows.Forms.Button
    Friend WithEvents CBoxBorcuYokturAlış As CheckBox
    Friend WithEvents CBoxTKYSOnayAlış As CheckBox
    Friend WithEvents BtnYazdır As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnGrafikGizleAlış As Button
    Friend WithEvents TxtAramaAlış As TextBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents BtnFirmaEkle As Button
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents Chart2 As DataVisualization.Charting.Chart
    Friend WithEvents Chart3 As DataVisualization.Charting.Chart
    Friend WithEvents TabControlDurum As TabControl
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents TxtAramaSatış As TextBox
    Friend WithEvents CBoxBorcuYokturSatış As CheckBox
    Friend WithEvents CBoxTKYSOnaySatış As CheckBox
    Friend WithEvents GridAlıcılar As DataGridView
    Friend WithEvents BtnGrafikGizleSatış As Button
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Chart4 As DataVisualization.Charting.Chart
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Chart5 As DataVisualization.Charting.Chart
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Chart6 As DataVisualization.Charting.Chart
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn2 As DataGridViewCheckBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewCheckBoxColumn
End Class
