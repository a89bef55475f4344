<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm03ÖdemeKarti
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm03ÖdemeKarti))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GridTarihler = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LBLtarih = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GridÖdemeler = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.LBL3 = New System.Windows.Forms.Label()
        Me.BtnYazdir = New System.Windows.Forms.Button()
        Me.BtnSil = New System.Windows.Forms.Button()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.LBLtoplamÖdenecek = New System.Windows.Forms.Label()
        Me.MenuYazdir = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuXLS = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridTarihler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridÖdemeler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.MenuYazdir.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GridTarihler)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(207, 522)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ÖDEME TARİHLERİ"
        '
        'GridTarihler
        '
        Me.GridTarihler.AllowUserToAddRows = False
        Me.GridTarihler.AllowUserToDeleteRows = False
        Me.GridTarihler.AllowUserToResizeColumns = False
        Me.GridTarihler.AllowUserToResizeRows = False
        Me.GridTarihler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTarihler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridTarihler.ColumnHeadersHeight = 66
        Me.GridTarihler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridTarihler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.GridTarihler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTarihler.EnableHeadersVisualStyles = False
        Me.GridTarihler.Location = New System.Drawing.Point(3, 98)
        Me.GridTarihler.Name = "GridTarihler"
        Me.GridTarihler.ReadOnly = True
        Me.GridTarihler.RowHeadersVisible = False
        Me.GridTarihler.RowTemplate.Height = 33
        Me.GridTarihler.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridTarihler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTarihler.Size = New System.Drawing.Size(201, 421)
        Me.GridTarihler.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.FillWeight = 33.0!
        Me.Column1.HeaderText = "SR"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 33
        '
        'Column2
        '
        Me.Column2.HeaderText = "ÖDEME TARİHİ"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "YAG"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.LBLtarih)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(201, 82)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'LBLtarih
        '
        Me.LBLtarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLtarih.Location = New System.Drawing.Point(66, 21)
        Me.LBLtarih.Name = "LBLtarih"
        Me.LBLtarih.Size = New System.Drawing.Size(129, 23)
        Me.LBLtarih.TabIndex = 10
        Me.LBLtarih.Text = "..../..../20....."
        Me.LBLtarih.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "TARİH:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(207, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(853, 522)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ÖDEME TABLOSU"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GridÖdemeler)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 82)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(847, 437)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        '
        'GridÖdemeler
        '
        Me.GridÖdemeler.AllowUserToAddRows = False
        Me.GridÖdemeler.AllowUserToDeleteRows = False
        Me.GridÖdemeler.AllowUserToResizeColumns = False
        Me.GridÖdemeler.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.SeaShell
        Me.GridÖdemeler.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.GridÖdemeler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖdemeler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridÖdemeler.ColumnHeadersHeight = 66
        Me.GridÖdemeler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridÖdemeler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column13, Me.Column12, Me.Column9, Me.Column11, Me.Column8, Me.Column5, Me.DataGridViewTextBoxColumn2, Me.Column4, Me.Column6, Me.Column7, Me.DataGridViewTextBoxColumn3, Me.Column10})
        Me.GridÖdemeler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖdemeler.EnableHeadersVisualStyles = False
        Me.GridÖdemeler.Location = New System.Drawing.Point(3, 16)
        Me.GridÖdemeler.MultiSelect = False
        Me.GridÖdemeler.Name = "GridÖdemeler"
        Me.GridÖdemeler.RowHeadersVisible = False
        Me.GridÖdemeler.RowTemplate.Height = 33
        Me.GridÖdemeler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridÖdemeler.Size = New System.Drawing.Size(841, 418)
        Me.GridÖdemeler.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 22.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "SR"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'Column13
        '
        Me.Column13.FillWeight = 33.0!
        Me.Column13.HeaderText = "ÖDEME KODU"
        Me.Column13.Name = "Column13"
        '
        'Column12
        '
        Me.Column12.FillWeight = 44.0!
        Me.Column12.HeaderText = "ÖDEME TÜRÜ"
        Me.Column12.Name = "Column12"
        '
        'Column9
        '
        Me.Column9.FillWeight = 33.0!
        Me.Column9.HeaderText = "FİRMA KODU"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column11
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column11.FillWeight = 88.0!
        Me.Column11.HeaderText = "FİRMA ADI"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.FillWeight = 77.0!
        Me.Column8.HeaderText = "İBAN NO"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column5
        '
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = ""
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column5.FillWeight = 44.0!
        Me.Column5.HeaderText = "VERGİ NO"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 33.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "FATURA / İHALE NO"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'Column4
        '
        DataGridViewCellStyle9.Format = "d"
        DataGridViewCellStyle9.NullValue = "01.01.2025"
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column4.FillWeight = 44.0!
        Me.Column4.HeaderText = "FATURA TARİHİ"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column6
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LemonChiffon
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column6.FillWeight = 44.0!
        Me.Column6.HeaderText = "MATRAH"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column7.FillWeight = 44.0!
        Me.Column7.HeaderText = "DAMGA VERGİSİ"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn3.FillWeight = 44.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "KDV DAHİL"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'Column10
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column10.FillWeight = 44.0!
        Me.Column10.HeaderText = "ÖDENECEK TUTAR"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnKapat)
        Me.GroupBox4.Controls.Add(Me.LBL3)
        Me.GroupBox4.Controls.Add(Me.BtnYazdir)
        Me.GroupBox4.Controls.Add(Me.BtnSil)
        Me.GroupBox4.Controls.Add(Me.BtnKaydet)
        Me.GroupBox4.Controls.Add(Me.LBLtoplamÖdenecek)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(847, 66)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        '
        'BtnKapat
        '
        Me.BtnKapat.BackColor = System.Drawing.Color.White
        Me.BtnKapat.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnKapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKapat.Location = New System.Drawing.Point(433, 15)
        Me.BtnKapat.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(102, 49)
        Me.BtnKapat.TabIndex = 5
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = False
        '
        'LBL3
        '
        Me.LBL3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBL3.Dock = System.Windows.Forms.DockStyle.Right
        Me.LBL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBL3.ForeColor = System.Drawing.Color.Black
        Me.LBL3.Location = New System.Drawing.Point(577, 15)
        Me.LBL3.Name = "LBL3"
        Me.LBL3.Size = New System.Drawing.Size(98, 49)
        Me.LBL3.TabIndex = 9
        Me.LBL3.Text = "TOPLAM ÖDENECEK:"
        Me.LBL3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnYazdir
        '
        Me.BtnYazdir.BackColor = System.Drawing.Color.White
        Me.BtnYazdir.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnYazdir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnYazdir.Location = New System.Drawing.Point(288, 15)
        Me.BtnYazdir.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnYazdir.Name = "BtnYazdir"
        Me.BtnYazdir.Size = New System.Drawing.Size(145, 49)
        Me.BtnYazdir.TabIndex = 3
        Me.BtnYazdir.Text = "YAZDIR (PDF - XLS)"
        Me.BtnYazdir.UseVisualStyleBackColor = False
        '
        'BtnSil
        '
        Me.BtnSil.BackColor = System.Drawing.Color.White
        Me.BtnSil.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSil.Location = New System.Drawing.Point(138, 15)
        Me.BtnSil.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Size = New System.Drawing.Size(150, 49)
        Me.BtnSil.TabIndex = 3
        Me.BtnSil.Text = "ÖDEME KARTINDAN ÇIKAR / SİL"
        Me.BtnSil.UseVisualStyleBackColor = False
        '
        'BtnKaydet
        '
        Me.BtnKaydet.BackColor = System.Drawing.Color.White
        Me.BtnKaydet.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnKaydet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKaydet.Location = New System.Drawing.Point(2, 15)
        Me.BtnKaydet.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Size = New System.Drawing.Size(136, 49)
        Me.BtnKaydet.TabIndex = 3
        Me.BtnKaydet.Text = "KAYDET / DEĞİŞTİR"
        Me.BtnKaydet.UseVisualStyleBackColor = False
        '
        'LBLtoplamÖdenecek
        '
        Me.LBLtoplamÖdenecek.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLtoplamÖdenecek.Dock = System.Windows.Forms.DockStyle.Right
        Me.LBLtoplamÖdenecek.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLtoplamÖdenecek.ForeColor = System.Drawing.Color.Black
        Me.LBLtoplamÖdenecek.Location = New System.Drawing.Point(675, 15)
        Me.LBLtoplamÖdenecek.Name = "LBLtoplamÖdenecek"
        Me.LBLtoplamÖdenecek.Size = New System.Drawing.Size(170, 49)
        Me.LBLtoplamÖdenecek.TabIndex = 9
        Me.LBLtoplamÖdenecek.Text = "0"
        Me.LBLtoplamÖdenecek.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'Frm03ÖdemeKarti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ClientSize = New System.Drawing.Size(1060, 522)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1076, 561)
        Me.Name = "Frm03ÖdemeKarti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ÖDEME İŞLEMLERİ"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GridTarihler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.GridÖdemeler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.MenuYazdir.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GridTarihler As DataGridView
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GridÖdemeler As DataGridView
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents LBLtarih As Label
    Friend WithEvents BtnKapat As Button
    Friend WithEvents LBLtoplamÖdenecek As Label
    Friend WithEvents LBL3 As Label
    Friend WithEvents BtnKaydet As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents BtnYazdir As Button
    Friend WithEvents BtnSil As Button
    Friend WithEvents MenuYazdir As ContextMenuStrip
    Friend WithEvents MenuPDF As ToolStripMenuItem
    Friend WithEvents MenuXLS As ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
End Class
