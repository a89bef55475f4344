<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm02CariKart0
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm02CariKart0))
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GridCariKartlar = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ChartCari = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.BtnÖde = New System.Windows.Forms.Button()
        Me.BtnCariExtre = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.LBLtoplamBakiye = New System.Windows.Forms.Label()
        Me.BtnSil = New System.Windows.Forms.Button()
        Me.LBL3 = New System.Windows.Forms.Label()
        Me.BtnSec = New System.Windows.Forms.Button()
        Me.LBLalacakBakiye = New System.Windows.Forms.Label()
        Me.BtnYeni = New System.Windows.Forms.Button()
        Me.LBL2 = New System.Windows.Forms.Label()
        Me.LBLborçBakiye = New System.Windows.Forms.Label()
        Me.LBL1 = New System.Windows.Forms.Label()
        Me.CBoxFirma = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LBLdurum = New System.Windows.Forms.Label()
        Me.MenuYazdir = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuXLS = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenüÖdemeGönder = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BORÇToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALACAKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BAKİYEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridCariKartlar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.ChartCari, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupBox6.Size = New System.Drawing.Size(1238, 512)
        Me.GroupBox6.TabIndex = 12
        Me.GroupBox6.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Snow
        Me.GroupBox1.Controls.Add(Me.GridCariKartlar)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 151)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1232, 358)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'GridCariKartlar
        '
        Me.GridCariKartlar.AllowUserToAddRows = False
        Me.GridCariKartlar.AllowUserToDeleteRows = False
        Me.GridCariKartlar.AllowUserToOrderColumns = True
        Me.GridCariKartlar.AllowUserToResizeRows = False
        Me.GridCariKartlar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridCariKartlar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GridCariKartlar.ColumnHeadersHeight = 66
        Me.GridCariKartlar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column11, Me.Column8, Me.Column5, Me.Column3, Me.Column4, Me.Column6, Me.Column7, Me.Column2, Me.Column10, Me.Column13, Me.Column9, Me.Column12, Me.Column14})
        Me.GridCariKartlar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCariKartlar.EnableHeadersVisualStyles = False
        Me.GridCariKartlar.Location = New System.Drawing.Point(3, 16)
        Me.GridCariKartlar.MultiSelect = False
        Me.GridCariKartlar.Name = "GridCariKartlar"
        Me.GridCariKartlar.ReadOnly = True
        Me.GridCariKartlar.RowHeadersVisible = False
        Me.GridCariKartlar.RowTemplate.Height = 33
        Me.GridCariKartlar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridCariKartlar.Size = New System.Drawing.Size(1226, 339)
        Me.GridCariKartlar.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.FillWeight = 22.0!
        Me.Column1.HeaderText = "SR"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column11.FillWeight = 33.0!
        Me.Column11.HeaderText = "CARİ KOD"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 66
        '
        'Column8
        '
        Me.Column8.FillWeight = 44.0!
        Me.Column8.HeaderText = "FATURA TÜRÜ / ÖDEME TÜRÜ"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column5
        '
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = "01.012025"
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column5.FillWeight = 44.0!
        Me.Column5.HeaderText = "İŞLEM TARİHİ"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Visible = False
        '
        'Column3
        '
        Me.Column3.FillWeight = 33.0!
        Me.Column3.HeaderText = "FATURA NO"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = "01.01.2025"
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column4.FillWeight = 44.0!
        Me.Column4.HeaderText = "FATURA TARİHİ"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column6
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column6.FillWeight = 44.0!
        Me.Column6.HeaderText = "BORÇ"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column7.FillWeight = 44.0!
        Me.Column7.HeaderText = "ALACAK"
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
        'Column10
        '
        Me.Column10.FillWeight = 77.0!
        Me.Column10.HeaderText = "AÇIKLAMA"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        '
        'Column13
        '
        Me.Column13.FillWeight = 55.0!
        Me.Column13.HeaderText = "BANKA FİŞ NO"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.FillWeight = 55.0!
        Me.Column9.HeaderText = "ÖDENME DURUMU"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column12
        '
        Me.Column12.FillWeight = 55.0!
        Me.Column12.HeaderText = "ÖDEME KODU"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column14
        '
        Me.Column14.HeaderText = "SON İŞLEM TARİHİ"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Snow
        Me.GroupBox4.Controls.Add(Me.ChartCari)
        Me.GroupBox4.Controls.Add(Me.BtnÖde)
        Me.GroupBox4.Controls.Add(Me.BtnCariExtre)
        Me.GroupBox4.Controls.Add(Me.BtnKapat)
        Me.GroupBox4.Controls.Add(Me.LBLtoplamBakiye)
        Me.GroupBox4.Controls.Add(Me.BtnSil)
        Me.GroupBox4.Controls.Add(Me.LBL3)
        Me.GroupBox4.Controls.Add(Me.BtnSec)
        Me.GroupBox4.Controls.Add(Me.LBLalacakBakiye)
        Me.GroupBox4.Controls.Add(Me.BtnYeni)
        Me.GroupBox4.Controls.Add(Me.LBL2)
        Me.GroupBox4.Controls.Add(Me.LBLborçBakiye)
        Me.GroupBox4.Controls.Add(Me.LBL1)
        Me.GroupBox4.Controls.Add(Me.CBoxFirma)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.LBLdurum)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(1232, 135)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        '
        'ChartCari
        '
        Me.ChartCari.BorderlineColor = System.Drawing.Color.OliveDrab
        ChartArea2.Area3DStyle.Enable3D = True
        ChartArea2.BackColor = System.Drawing.Color.White
        ChartArea2.Name = "ChartArea1"
        Me.ChartCari.ChartAreas.Add(ChartArea2)
        Me.ChartCari.Dock = System.Windows.Forms.DockStyle.Right
        Legend2.BackColor = System.Drawing.Color.SkyBlue
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend2.Enabled = False
        Legend2.Name = "Legend1"
        Legend2.Title = "CARİ HESAPLAR"
        Legend2.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ChartCari.Legends.Add(Legend2)
        Me.ChartCari.Location = New System.Drawing.Point(1003, 15)
        Me.ChartCari.Name = "ChartCari"
        Me.ChartCari.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SemiTransparent
        Series2.BorderColor = System.Drawing.Color.AliceBlue
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Series2.LabelBackColor = System.Drawing.Color.White
        Series2.LabelBorderColor = System.Drawing.Color.White
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.ChartCari.Series.Add(Series2)
        Me.ChartCari.Size = New System.Drawing.Size(227, 118)
        Me.ChartCari.TabIndex = 21
        Me.ChartCari.Text = "Chart1"
        '
        'BtnÖde
        '
        Me.BtnÖde.BackColor = System.Drawing.Color.White
        Me.BtnÖde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnÖde.Location = New System.Drawing.Point(273, 90)
        Me.BtnÖde.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnÖde.Name = "BtnÖde"
        Me.BtnÖde.Size = New System.Drawing.Size(265, 32)
        Me.BtnÖde.TabIndex = 11
        Me.BtnÖde.Text = "ÖDEME KARTINA GÖNDER"
        Me.BtnÖde.UseVisualStyleBackColor = False
        '
        'BtnCariExtre
        '
        Me.BtnCariExtre.BackColor = System.Drawing.Color.White
        Me.BtnCariExtre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnCariExtre.Location = New System.Drawing.Point(8, 90)
        Me.BtnCariExtre.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnCariExtre.Name = "BtnCariExtre"
        Me.BtnCariExtre.Size = New System.Drawing.Size(261, 32)
        Me.BtnCariExtre.TabIndex = 10
        Me.BtnCariExtre.Text = "CARİ EXTRE (PDF-XLS)"
        Me.BtnCariExtre.UseVisualStyleBackColor = False
        '
        'BtnKapat
        '
        Me.BtnKapat.BackColor = System.Drawing.Color.White
        Me.BtnKapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKapat.Location = New System.Drawing.Point(409, 54)
        Me.BtnKapat.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(129, 32)
        Me.BtnKapat.TabIndex = 5
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = False
        '
        'LBLtoplamBakiye
        '
        Me.LBLtoplamBakiye.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLtoplamBakiye.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLtoplamBakiye.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLtoplamBakiye.ForeColor = System.Drawing.Color.Black
        Me.LBLtoplamBakiye.Location = New System.Drawing.Point(826, 94)
        Me.LBLtoplamBakiye.Name = "LBLtoplamBakiye"
        Me.LBLtoplamBakiye.Size = New System.Drawing.Size(171, 28)
        Me.LBLtoplamBakiye.TabIndex = 9
        Me.LBLtoplamBakiye.Text = "0"
        Me.LBLtoplamBakiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnSil
        '
        Me.BtnSil.BackColor = System.Drawing.Color.White
        Me.BtnSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSil.Location = New System.Drawing.Point(273, 54)
        Me.BtnSil.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Size = New System.Drawing.Size(132, 32)
        Me.BtnSil.TabIndex = 6
        Me.BtnSil.Text = "SİL"
        Me.BtnSil.UseVisualStyleBackColor = False
        '
        'LBL3
        '
        Me.LBL3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBL3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBL3.ForeColor = System.Drawing.Color.Black
        Me.LBL3.Location = New System.Drawing.Point(730, 94)
        Me.LBL3.Name = "LBL3"
        Me.LBL3.Size = New System.Drawing.Size(90, 28)
        Me.LBL3.TabIndex = 9
        Me.LBL3.Text = "BAKİYE :"
        Me.LBL3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnSec
        '
        Me.BtnSec.BackColor = System.Drawing.Color.White
        Me.BtnSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSec.Location = New System.Drawing.Point(140, 54)
        Me.BtnSec.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSec.Name = "BtnSec"
        Me.BtnSec.Size = New System.Drawing.Size(129, 32)
        Me.BtnSec.TabIndex = 4
        Me.BtnSec.Text = "DÜZENLE"
        Me.BtnSec.UseVisualStyleBackColor = False
        '
        'LBLalacakBakiye
        '
        Me.LBLalacakBakiye.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLalacakBakiye.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLalacakBakiye.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLalacakBakiye.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LBLalacakBakiye.Location = New System.Drawing.Point(826, 60)
        Me.LBLalacakBakiye.Name = "LBLalacakBakiye"
        Me.LBLalacakBakiye.Size = New System.Drawing.Size(171, 28)
        Me.LBLalacakBakiye.TabIndex = 9
        Me.LBLalacakBakiye.Text = "0"
        Me.LBLalacakBakiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnYeni
        '
        Me.BtnYeni.BackColor = System.Drawing.Color.White
        Me.BtnYeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnYeni.Location = New System.Drawing.Point(8, 54)
        Me.BtnYeni.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnYeni.Name = "BtnYeni"
        Me.BtnYeni.Size = New System.Drawing.Size(128, 32)
        Me.BtnYeni.TabIndex = 3
        Me.BtnYeni.Text = "YENİ"
        Me.BtnYeni.UseVisualStyleBackColor = False
        '
        'LBL2
        '
        Me.LBL2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBL2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBL2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LBL2.Location = New System.Drawing.Point(730, 60)
        Me.LBL2.Name = "LBL2"
        Me.LBL2.Size = New System.Drawing.Size(90, 28)
        Me.LBL2.TabIndex = 9
        Me.LBL2.Text = "ALACAK :"
        Me.LBL2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBLborçBakiye
        '
        Me.LBLborçBakiye.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLborçBakiye.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLborçBakiye.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLborçBakiye.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBLborçBakiye.Location = New System.Drawing.Point(826, 26)
        Me.LBLborçBakiye.Name = "LBLborçBakiye"
        Me.LBLborçBakiye.Size = New System.Drawing.Size(171, 28)
        Me.LBLborçBakiye.TabIndex = 9
        Me.LBLborçBakiye.Text = "0"
        Me.LBLborçBakiye.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBL1
        '
        Me.LBL1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBL1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBL1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBL1.Location = New System.Drawing.Point(730, 26)
        Me.LBL1.Name = "LBL1"
        Me.LBL1.Size = New System.Drawing.Size(90, 28)
        Me.LBL1.TabIndex = 9
        Me.LBL1.Text = "BORÇ :"
        Me.LBL1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBoxFirma
        '
        Me.CBoxFirma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxFirma.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxFirma.FormattingEnabled = True
        Me.CBoxFirma.Location = New System.Drawing.Point(72, 23)
        Me.CBoxFirma.Name = "CBoxFirma"
        Me.CBoxFirma.Size = New System.Drawing.Size(466, 26)
        Me.CBoxFirma.Sorted = True
        Me.CBoxFirma.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 18)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "FİRMA: "
        '
        'LBLdurum
        '
        Me.LBLdurum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLdurum.BackColor = System.Drawing.Color.Firebrick
        Me.LBLdurum.Font = New System.Drawing.Font("Arial Black", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLdurum.ForeColor = System.Drawing.Color.White
        Me.LBLdurum.Location = New System.Drawing.Point(544, 28)
        Me.LBLdurum.Name = "LBLdurum"
        Me.LBLdurum.Size = New System.Drawing.Size(180, 93)
        Me.LBLdurum.TabIndex = 22
        Me.LBLdurum.Text = "A L I Ş"
        Me.LBLdurum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuYazdir
        '
        Me.MenuYazdir.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuPDF, Me.MenuXLS})
        Me.MenuYazdir.Name = "MenuMüdYrd"
        Me.MenuYazdir.Size = New System.Drawing.Size(181, 70)
        '
        'MenuPDF
        '
        Me.MenuPDF.Image = CType(resources.GetObject("MenuPDF.Image"), System.Drawing.Image)
        Me.MenuPDF.Name = "MenuPDF"
        Me.MenuPDF.Size = New System.Drawing.Size(180, 22)
        Me.MenuPDF.Text = "PDF"
        '
        'MenuXLS
        '
        Me.MenuXLS.Image = CType(resources.GetObject("MenuXLS.Image"), System.Drawing.Image)
        Me.MenuXLS.Name = "MenuXLS"
        Me.MenuXLS.Size = New System.Drawing.Size(180, 22)
        Me.MenuXLS.Text = "XLS"
        '
        'MenüÖdemeGönder
        '
        Me.MenüÖdemeGönder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BORÇToolStripMenuItem, Me.ALACAKToolStripMenuItem, Me.BAKİYEToolStripMenuItem})
        Me.MenüÖdemeGönder.Name = "MenüÖdemeGönder"
        Me.MenüÖdemeGönder.Size = New System.Drawing.Size(120, 70)
        '
        'BORÇToolStripMenuItem
        '
        Me.BORÇToolStripMenuItem.Name = "BORÇToolStripMenuItem"
        Me.BORÇToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.BORÇToolStripMenuItem.Text = "BORÇ"
        '
        'ALACAKToolStripMenuItem
        '
        Me.ALACAKToolStripMenuItem.Name = "ALACAKToolStripMenuItem"
        Me.ALACAKToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.ALACAKToolStripMenuItem.Text = "ALACAK"
        '
        'BAKİYEToolStripMenuItem
        '
        Me.BAKİYEToolStripMenuItem.Name = "BAKİYEToolStripMenuItem"
        Me.BAKİYEToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.BAKİYEToolStripMenuItem.Text = "BAKİYE"
        '
        'Frm02CariKart0
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(1238, 512)
        Me.Controls.Add(Me.GroupBox6)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1170, 551)
        Me.Name = "Frm02CariKart0"
        Me.Text = "FİRMA CARİ KARTLAR "
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridCariKartlar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.ChartCari, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuYazdir.ResumeLayout(False)
        Me.MenüÖdemeGönder.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents GridCariKartlar As DataGridView
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents BtnKapat As Button
    Friend WithEvents BtnSil As Button
    Friend WithEvents BtnSec As Button
    Friend WithEvents BtnYeni As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CBoxFirma As ComboBox
    Friend WithEvents LBLalacakBakiye As Label
    Friend WithEvents LBL2 As Label
    Friend WithEvents LBLborçBakiye As Label
    Friend WithEvents LBL1 As Label
    Friend WithEvents LBLtoplamBakiye As Label
    Friend WithEvents LBL3 As Label
    Friend WithEvents BtnCariExtre As Button
    Friend WithEvents BtnÖde As Button
    Friend WithEvents MenuYazdir As ContextMenuStrip
    Friend WithEvents MenuPDF As ToolStripMenuItem
    Friend WithEvents MenuXLS As ToolStripMenuItem
    Friend WithEvents ChartCari As DataVisualization.Charting.Chart
    Friend WithEvents LBLdurum As Label
    Friend WithEvents MenüÖdemeGönder As ContextMenuStrip
    Friend WithEvents BORÇToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ALACAKToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BAKİYEToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
End Class
