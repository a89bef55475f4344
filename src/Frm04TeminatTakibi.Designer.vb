<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm04TeminatTakibi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm04TeminatTakibi))
        Me.GridFirmalar = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnYazdır = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnDüzenle = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.MenuYazdir = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.PDFGRAFİKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuXLS = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnGrafikGizle = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtArama = New System.Windows.Forms.TextBox()
        CType(Me.GridFirmalar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuYazdir.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridFirmalar
        '
        Me.GridFirmalar.AllowUserToAddRows = False
        Me.GridFirmalar.AllowUserToDeleteRows = False
        Me.GridFirmalar.AllowUserToResizeColumns = False
        Me.GridFirmalar.AllowUserToResizeRows = False
        Me.GridFirmalar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridFirmalar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridFirmalar.ColumnHeadersHeight = 55
        Me.GridFirmalar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridFirmalar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridFirmalar.DefaultCellStyle = DataGridViewCellStyle6
        Me.GridFirmalar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridFirmalar.EnableHeadersVisualStyles = False
        Me.GridFirmalar.Location = New System.Drawing.Point(0, 58)
        Me.GridFirmalar.MultiSelect = False
        Me.GridFirmalar.Name = "GridFirmalar"
        Me.GridFirmalar.ReadOnly = True
        Me.GridFirmalar.RowHeadersVisible = False
        Me.GridFirmalar.RowTemplate.Height = 33
        Me.GridFirmalar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridFirmalar.Size = New System.Drawing.Size(626, 429)
        Me.GridFirmalar.TabIndex = 10
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.FillWeight = 22.0!
        Me.Column1.HeaderText = "SR"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.Width = 44
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.FillWeight = 33.0!
        Me.Column2.HeaderText = "FİRMA KODU"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.Width = 66
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column3.FillWeight = 71.17242!
        Me.Column3.HeaderText = "FİRMA ADI"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column4.FillWeight = 72.82758!
        Me.Column4.HeaderText = "BORÇ"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column5.HeaderText = "ALACAK"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column6.HeaderText = "BAKİYE"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.BtnKapat)
        Me.GroupBox4.Controls.Add(Me.BtnYazdır)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.BtnDüzenle)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(973, 58)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        '
        'BtnKapat
        '
        Me.BtnKapat.BackColor = System.Drawing.Color.White
        Me.BtnKapat.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnKapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKapat.Location = New System.Drawing.Point(304, 15)
        Me.BtnKapat.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(133, 41)
        Me.BtnKapat.TabIndex = 5
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = False
        '
        'BtnYazdır
        '
        Me.BtnYazdır.BackColor = System.Drawing.Color.White
        Me.BtnYazdır.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnYazdır.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnYazdır.Location = New System.Drawing.Point(135, 15)
        Me.BtnYazdır.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnYazdır.Name = "BtnYazdır"
        Me.BtnYazdır.Size = New System.Drawing.Size(169, 41)
        Me.BtnYazdır.TabIndex = 7
        Me.BtnYazdır.Text = "YAZDIR   (PDF - XLS)"
        Me.BtnYazdır.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(749, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(222, 41)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "TEMİNAT TAKİBİ"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnDüzenle
        '
        Me.BtnDüzenle.BackColor = System.Drawing.Color.White
        Me.BtnDüzenle.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnDüzenle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnDüzenle.Location = New System.Drawing.Point(2, 15)
        Me.BtnDüzenle.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnDüzenle.Name = "BtnDüzenle"
        Me.BtnDüzenle.Size = New System.Drawing.Size(133, 41)
        Me.BtnDüzenle.TabIndex = 4
        Me.BtnDüzenle.Text = "GÖSTER"
        Me.BtnDüzenle.UseVisualStyleBackColor = False
        '
        'Chart1
        '
        Me.Chart1.BorderlineColor = System.Drawing.Color.OliveDrab
        ChartArea1.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.Realistic
        ChartArea1.AxisX.Interval = 1.0R
        ChartArea1.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.IsMarksNextToAxis = False
        ChartArea1.AxisX.IsReversed = True
        ChartArea1.AxisX.IsStartedFromZero = False
        ChartArea1.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea1.AxisX.LabelAutoFitMinFontSize = 5
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisX.ScaleBreakStyle.BreakLineStyle = System.Windows.Forms.DataVisualization.Charting.BreakLineStyle.None
        ChartArea1.AxisX2.IsReversed = True
        ChartArea1.AxisY.ScaleView.Zoomable = False
        ChartArea1.BackColor = System.Drawing.Color.Transparent
        ChartArea1.IsSameFontSizeForAllAxes = True
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Right
        Legend1.BackColor = System.Drawing.Color.Transparent
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend1.Name = "Legend1"
        Legend1.Title = "X"
        Legend1.TitleSeparator = System.Windows.Forms.DataVisualization.Charting.LegendSeparatorStyle.ThickLine
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(656, 58)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Excel
        Series1.BorderColor = System.Drawing.Color.Transparent
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series1.CustomProperties = "PieStartAngle=180"
        Series1.EmptyPointStyle.CustomProperties = "BarLabelStyle=Center"
        Series1.EmptyPointStyle.MarkerSize = 1
        Series1.IsValueShownAsLabel = True
        Series1.IsXValueIndexed = True
        Series1.LabelBackColor = System.Drawing.Color.Transparent
        Series1.LabelBorderColor = System.Drawing.Color.Transparent
        Series1.Legend = "Legend1"
        Series1.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Diamond
        Series1.Name = "BAKİYE"
        Series1.ShadowOffset = 3
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(317, 429)
        Me.Chart1.TabIndex = 12
        Me.Chart1.Text = "Chart1"
        '
        'MenuYazdir
        '
        Me.MenuYazdir.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuPDF, Me.PDFGRAFİKToolStripMenuItem, Me.ToolStripSeparator1, Me.MenuXLS})
        Me.MenuYazdir.Name = "MenuMüdYrd"
        Me.MenuYazdir.Size = New System.Drawing.Size(146, 76)
        '
        'MenuPDF
        '
        Me.MenuPDF.Image = CType(resources.GetObject("MenuPDF.Image"), System.Drawing.Image)
        Me.MenuPDF.Name = "MenuPDF"
        Me.MenuPDF.Size = New System.Drawing.Size(145, 22)
        Me.MenuPDF.Text = "PDF - TABLO"
        '
        'PDFGRAFİKToolStripMenuItem
        '
        Me.PDFGRAFİKToolStripMenuItem.Image = CType(resources.GetObject("PDFGRAFİKToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PDFGRAFİKToolStripMenuItem.Name = "PDFGRAFİKToolStripMenuItem"
        Me.PDFGRAFİKToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.PDFGRAFİKToolStripMenuItem.Text = "PDF - GRAFİK"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(142, 6)
        '
        'MenuXLS
        '
        Me.MenuXLS.Image = CType(resources.GetObject("MenuXLS.Image"), System.Drawing.Image)
        Me.MenuXLS.Name = "MenuXLS"
        Me.MenuXLS.Size = New System.Drawing.Size(145, 22)
        Me.MenuXLS.Text = "XLS - TABLO"
        '
        'BtnGrafikGizle
        '
        Me.BtnGrafikGizle.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnGrafikGizle.Location = New System.Drawing.Point(626, 58)
        Me.BtnGrafikGizle.Name = "BtnGrafikGizle"
        Me.BtnGrafikGizle.Size = New System.Drawing.Size(30, 429)
        Me.BtnGrafikGizle.TabIndex = 13
        Me.BtnGrafikGizle.Text = ">"
        Me.ToolTip1.SetToolTip(Me.BtnGrafikGizle, "GRAFİĞİ GİZLE / GÖSTER")
        Me.BtnGrafikGizle.UseVisualStyleBackColor = True
        '
        'TxtArama
        '
        Me.TxtArama.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtArama.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtArama.Location = New System.Drawing.Point(135, 131)
        Me.TxtArama.Name = "TxtArama"
        Me.TxtArama.Size = New System.Drawing.Size(153, 23)
        Me.TxtArama.TabIndex = 19
        '
        'Frm04TeminatTakibi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(973, 487)
        Me.Controls.Add(Me.TxtArama)
        Me.Controls.Add(Me.GridFirmalar)
        Me.Controls.Add(Me.BtnGrafikGizle)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.GroupBox4)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(940, 520)
        Me.Name = "Frm04TeminatTakibi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TEMİNAT TAKİBİ"
        CType(Me.GridFirmalar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuYazdir.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridFirmalar As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnKapat As System.Windows.Forms.Button
    Friend WithEvents BtnDüzenle As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents BtnYazdır As Button
    Friend WithEvents MenuYazdir As ContextMenuStrip
    Friend WithEvents MenuPDF As ToolStripMenuItem
    Friend WithEvents PDFGRAFİKToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents MenuXLS As ToolStripMenuItem
    Friend WithEvents BtnGrafikGizle As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents TxtArama As TextBox
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
End Class
