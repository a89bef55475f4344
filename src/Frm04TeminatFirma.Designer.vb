<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm04TeminatFirma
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm04TeminatFirma))
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GridTeminatlar = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LBLtoplamBakiye = New System.Windows.Forms.Label()
        Me.LBL3 = New System.Windows.Forms.Label()
        Me.LBLalacakBakiye = New System.Windows.Forms.Label()
        Me.LBL2 = New System.Windows.Forms.Label()
        Me.LBLborçBakiye = New System.Windows.Forms.Label()
        Me.LBL1 = New System.Windows.Forms.Label()
        Me.ChartTeminat = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.BtnExtre = New System.Windows.Forms.Button()
        Me.BtnÖde = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnSil = New System.Windows.Forms.Button()
        Me.BtnSec = New System.Windows.Forms.Button()
        Me.BtnYeni = New System.Windows.Forms.Button()
        Me.CBoxFirma = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuYazdir = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuXLS = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenüÖdemeGönder = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BORÇToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALACAKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BAKİYEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridTeminatlar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.ChartTeminat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuYazdir.SuspendLayout()
        Me.MenüÖdemeGönder.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.White
        Me.GroupBox6.Controls.Add(Me.GroupBox1)
        Me.GroupBox6.Controls.Add(Me.GroupBox4)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1128, 480)
        Me.GroupBox6.TabIndex = 13
        Me.GroupBox6.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GridTeminatlar)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 149)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1122, 328)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'GridTeminatlar
        '
        Me.GridTeminatlar.AllowUserToAddRows = False
        Me.GridTeminatlar.AllowUserToDeleteRows = False
        Me.GridTeminatlar.AllowUserToResizeRows = False
        Me.GridTeminatlar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTeminatlar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridTeminatlar.ColumnHeadersHeight = 55
        Me.GridTeminatlar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridTeminatlar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.Column3, Me.Column6, Me.Column7, Me.Column2, Me.DataGridViewTextBoxColumn5, Me.Column4, Me.Column9, Me.Column1})
        Me.GridTeminatlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTeminatlar.EnableHeadersVisualStyles = False
        Me.GridTeminatlar.Location = New System.Drawing.Point(3, 16)
        Me.GridTeminatlar.MultiSelect = False
        Me.GridTeminatlar.Name = "GridTeminatlar"
        Me.GridTeminatlar.ReadOnly = True
        Me.GridTeminatlar.RowHeadersVisible = False
        Me.GridTeminatlar.RowTemplate.Height = 33
        Me.GridTeminatlar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTeminatlar.Size = New System.Drawing.Size(1116, 309)
        Me.GridTeminatlar.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 22.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "SR"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.FillWeight = 33.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "TEMİNAT KODU"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 44.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "TEMİNAT TÜRÜ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = "01.012025"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.FillWeight = 44.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "İŞLEM TARİHİ"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.FillWeight = 33.0!
        Me.Column3.HeaderText = "İHALE NO"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column6
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column6.FillWeight = 44.0!
        Me.Column6.HeaderText = "BORÇ TUTARI"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column7.FillWeight = 44.0!
        Me.Column7.HeaderText = "ALACAK TUTARI"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column2.FillWeight = 44.0!
        Me.Column2.HeaderText = "BAKİYE"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.FillWeight = 77.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "AÇIKLAMA"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.FillWeight = 55.0!
        Me.Column4.HeaderText = "BANKA FİŞ NO"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.FillWeight = 55.0!
        Me.Column9.HeaderText = "ÖDENME DURUMU"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.FillWeight = 55.0!
        Me.Column1.HeaderText = "ÖDEME KODU"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.LBLtoplamBakiye)
        Me.GroupBox4.Controls.Add(Me.LBL3)
        Me.GroupBox4.Controls.Add(Me.LBLalacakBakiye)
        Me.GroupBox4.Controls.Add(Me.LBL2)
        Me.GroupBox4.Controls.Add(Me.LBLborçBakiye)
        Me.GroupBox4.Controls.Add(Me.LBL1)
        Me.GroupBox4.Controls.Add(Me.ChartTeminat)
        Me.GroupBox4.Controls.Add(Me.BtnExtre)
        Me.GroupBox4.Controls.Add(Me.BtnÖde)
        Me.GroupBox4.Controls.Add(Me.BtnKapat)
        Me.GroupBox4.Controls.Add(Me.BtnSil)
        Me.GroupBox4.Controls.Add(Me.BtnSec)
        Me.GroupBox4.Controls.Add(Me.BtnYeni)
        Me.GroupBox4.Controls.Add(Me.CBoxFirma)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(1122, 133)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        '
        'LBLtoplamBakiye
        '
        Me.LBLtoplamBakiye.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLtoplamBakiye.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLtoplamBakiye.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLtoplamBakiye.ForeColor = System.Drawing.Color.Black
        Me.LBLtoplamBakiye.Location = New System.Drawing.Point(746, 88)
        Me.LBLtoplamBakiye.Name = "LBLtoplamBakiye"
        Me.LBLtoplamBakiye.Size = New System.Drawing.Size(155, 25)
        Me.LBLtoplamBakiye.TabIndex = 23
        Me.LBLtoplamBakiye.Text = "0"
        Me.LBLtoplamBakiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBL3
        '
        Me.LBL3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBL3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBL3.ForeColor = System.Drawing.Color.Black
        Me.LBL3.Location = New System.Drawing.Point(600, 88)
        Me.LBL3.Name = "LBL3"
        Me.LBL3.Size = New System.Drawing.Size(148, 25)
        Me.LBL3.TabIndex = 24
        Me.LBL3.Text = "TOPLAM BAKİYE :"
        Me.LBL3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBLalacakBakiye
        '
        Me.LBLalacakBakiye.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLalacakBakiye.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLalacakBakiye.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLalacakBakiye.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LBLalacakBakiye.Location = New System.Drawing.Point(746, 54)
        Me.LBLalacakBakiye.Name = "LBLalacakBakiye"
        Me.LBLalacakBakiye.Size = New System.Drawing.Size(155, 25)
        Me.LBLalacakBakiye.TabIndex = 25
        Me.LBLalacakBakiye.Text = "0"
        Me.LBLalacakBakiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBL2
        '
        Me.LBL2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBL2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBL2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LBL2.Location = New System.Drawing.Point(600, 54)
        Me.LBL2.Name = "LBL2"
        Me.LBL2.Size = New System.Drawing.Size(148, 25)
        Me.LBL2.TabIndex = 26
        Me.LBL2.Text = "ALACAK BAKİYE :"
        Me.LBL2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBLborçBakiye
        '
        Me.LBLborçBakiye.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLborçBakiye.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLborçBakiye.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLborçBakiye.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBLborçBakiye.Location = New System.Drawing.Point(746, 20)
        Me.LBLborçBakiye.Name = "LBLborçBakiye"
        Me.LBLborçBakiye.Size = New System.Drawing.Size(155, 25)
        Me.LBLborçBakiye.TabIndex = 27
        Me.LBLborçBakiye.Text = "0"
        Me.LBLborçBakiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBL1
        '
        Me.LBL1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBL1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBL1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBL1.Location = New System.Drawing.Point(600, 20)
        Me.LBL1.Name = "LBL1"
        Me.LBL1.Size = New System.Drawing.Size(148, 25)
        Me.LBL1.TabIndex = 28
        Me.LBL1.Text = "BORÇ BAKİYE :"
        Me.LBL1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChartTeminat
        '
        Me.ChartTeminat.BorderlineColor = System.Drawing.Color.OliveDrab
        ChartArea1.Area3DStyle.Enable3D = True
        ChartArea1.BackColor = System.Drawing.Color.White
        ChartArea1.Name = "ChartArea1"
        Me.ChartTeminat.ChartAreas.Add(ChartArea1)
        Me.ChartTeminat.Dock = System.Windows.Forms.DockStyle.Right
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.BackColor = System.Drawing.Color.White
        Legend1.Enabled = False
        Legend1.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Column
        Legend1.Name = "Legend1"
        Legend1.Title = "TEMİNATLAR TEMİNATLAR"
        Legend1.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ChartTeminat.Legends.Add(Legend1)
        Me.ChartTeminat.Location = New System.Drawing.Point(907, 15)
        Me.ChartTeminat.Name = "ChartTeminat"
        Me.ChartTeminat.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Fire
        Series1.BorderColor = System.Drawing.Color.White
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series1.LabelBackColor = System.Drawing.Color.White
        Series1.LabelBorderColor = System.Drawing.Color.White
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.ChartTeminat.Series.Add(Series1)
        Me.ChartTeminat.Size = New System.Drawing.Size(213, 116)
        Me.ChartTeminat.TabIndex = 22
        Me.ChartTeminat.Text = "Chart1"
        '
        'BtnExtre
        '
        Me.BtnExtre.BackColor = System.Drawing.Color.Honeydew
        Me.BtnExtre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnExtre.Location = New System.Drawing.Point(85, 85)
        Me.BtnExtre.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnExtre.Name = "BtnExtre"
        Me.BtnExtre.Size = New System.Drawing.Size(230, 32)
        Me.BtnExtre.TabIndex = 19
        Me.BtnExtre.Text = "EXTRE (PDF-XLS)"
        Me.BtnExtre.UseVisualStyleBackColor = False
        '
        'BtnÖde
        '
        Me.BtnÖde.BackColor = System.Drawing.Color.Honeydew
        Me.BtnÖde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnÖde.Location = New System.Drawing.Point(319, 85)
        Me.BtnÖde.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnÖde.Name = "BtnÖde"
        Me.BtnÖde.Size = New System.Drawing.Size(268, 32)
        Me.BtnÖde.TabIndex = 12
        Me.BtnÖde.Text = "ÖDEME KARTINA GÖNDER"
        Me.BtnÖde.UseVisualStyleBackColor = False
        '
        'BtnKapat
        '
        Me.BtnKapat.BackColor = System.Drawing.Color.Honeydew
        Me.BtnKapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKapat.Location = New System.Drawing.Point(451, 50)
        Me.BtnKapat.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(136, 32)
        Me.BtnKapat.TabIndex = 5
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = False
        '
        'BtnSil
        '
        Me.BtnSil.BackColor = System.Drawing.Color.Honeydew
        Me.BtnSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSil.Location = New System.Drawing.Point(319, 50)
        Me.BtnSil.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Size = New System.Drawing.Size(128, 32)
        Me.BtnSil.TabIndex = 6
        Me.BtnSil.Text = "SİL"
        Me.BtnSil.UseVisualStyleBackColor = False
        '
        'BtnSec
        '
        Me.BtnSec.BackColor = System.Drawing.Color.Honeydew
        Me.BtnSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSec.Location = New System.Drawing.Point(203, 50)
        Me.BtnSec.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSec.Name = "BtnSec"
        Me.BtnSec.Size = New System.Drawing.Size(112, 32)
        Me.BtnSec.TabIndex = 4
        Me.BtnSec.Text = "DÜZENLE"
        Me.BtnSec.UseVisualStyleBackColor = False
        '
        'BtnYeni
        '
        Me.BtnYeni.BackColor = System.Drawing.Color.Honeydew
        Me.BtnYeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnYeni.Location = New System.Drawing.Point(85, 50)
        Me.BtnYeni.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnYeni.Name = "BtnYeni"
        Me.BtnYeni.Size = New System.Drawing.Size(114, 32)
        Me.BtnYeni.TabIndex = 3
        Me.BtnYeni.Text = "YENİ"
        Me.BtnYeni.UseVisualStyleBackColor = False
        '
        'CBoxFirma
        '
        Me.CBoxFirma.BackColor = System.Drawing.Color.White
        Me.CBoxFirma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxFirma.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxFirma.FormattingEnabled = True
        Me.CBoxFirma.Location = New System.Drawing.Point(85, 18)
        Me.CBoxFirma.Name = "CBoxFirma"
        Me.CBoxFirma.Size = New System.Drawing.Size(502, 26)
        Me.CBoxFirma.Sorted = True
        Me.CBoxFirma.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(18, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 18)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "FİRMA: "
        '
        'MenuYazdir
        '
        Me.MenuYazdir.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuPDF, Me.MenuXLS})
        Me.MenuYazdir.Name = "MenuMüdYrd"
        Me.MenuYazdir.Size = New System.Drawing.Size(96, 48)
        '
        'MenuPDF
        '
        Me.MenuPDF.Image = CType(resources.GetObject("MenuPDF.Image"), System.Drawing.Image)
        Me.MenuPDF.Name = "MenuPDF"
        Me.MenuPDF.Size = New System.Drawing.Size(95, 22)
        Me.MenuPDF.Text = "PDF"
        '
        'MenuXLS
        '
        Me.MenuXLS.Image = CType(resources.GetObject("MenuXLS.Image"), System.Drawing.Image)
        Me.MenuXLS.Name = "MenuXLS"
        Me.MenuXLS.Size = New System.Drawing.Size(95, 22)
        Me.MenuXLS.Text = "XLS"
        '
        'MenüÖdemeGönder
        '
        Me.MenüÖdemeGönder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BORÇToolStripMenuItem, Me.ALACAKToolStripMenuItem, Me.BAKİYEToolStripMenuItem})
        Me.MenüÖdemeGönder.Name = "MenüÖdemeGönder"
        Me.MenüÖdemeGönder.Size = New System.Drawing.Size(181, 92)
        '
        'BORÇToolStripMenuItem
        '
        Me.BORÇToolStripMenuItem.Name = "BORÇToolStripMenuItem"
        Me.BORÇToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.BORÇToolStripMenuItem.Text = "BORÇ"
        '
        'ALACAKToolStripMenuItem
        '
        Me.ALACAKToolStripMenuItem.Name = "ALACAKToolStripMenuItem"
        Me.ALACAKToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ALACAKToolStripMenuItem.Text = "ALACAK"
        '
        'BAKİYEToolStripMenuItem
        '
        Me.BAKİYEToolStripMenuItem.Name = "BAKİYEToolStripMenuItem"
        Me.BAKİYEToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.BAKİYEToolStripMenuItem.Text = "BAKİYE"
        '
        'Frm04TeminatFirma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1128, 480)
        Me.Controls.Add(Me.GroupBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(740, 519)
        Me.Name = "Frm04TeminatFirma"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FİRMAYA AİT TEMİNATLAR"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridTeminatlar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.ChartTeminat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuYazdir.ResumeLayout(False)
        Me.MenüÖdemeGönder.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents BtnKapat As Button
    Friend WithEvents BtnSil As Button
    Friend WithEvents BtnSec As Button
    Friend WithEvents BtnYeni As Button
    Friend WithEvents CBoxFirma As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents GridTeminatlar As DataGridView
    Friend WithEvents BtnÖde As Button
    Friend WithEvents BtnExtre As Button
    Friend WithEvents MenuYazdir As ContextMenuStrip
    Friend WithEvents MenuPDF As ToolStripMenuItem
    Friend WithEvents MenuXLS As ToolStripMenuItem
    Friend WithEvents ChartTeminat As DataVisualization.Charting.Chart
    Friend WithEvents LBLtoplamBakiye As Label
    Friend WithEvents LBL3 As Label
    Friend WithEvents LBLalacakBakiye As Label
    Friend WithEvents LBL2 As Label
    Friend WithEvents LBLborçBakiye As Label
    Friend WithEvents LBL1 As Label
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents MenüÖdemeGönder As ContextMenuStrip
    Friend WithEvents BORÇToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ALACAKToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BAKİYEToolStripMenuItem As ToolStripMenuItem
End Class
