<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm01Firmalar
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm01Firmalar))
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TxtArama = New System.Windows.Forms.TextBox()
        Me.GridFirmalar = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnSil = New System.Windows.Forms.Button()
        Me.BtnDüzenle = New System.Windows.Forms.Button()
        Me.BtnYeni = New System.Windows.Forms.Button()
        Me.BtnYazdirPDF = New System.Windows.Forms.Button()
        Me.BtnFirmaAl = New System.Windows.Forms.Button()
        Me.MenuYazdir = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALICILARMÜŞTERİLERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SATICILARTEDARİKÇİLERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TÜMÜToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuXLS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ALICILARMÜŞTERİLERToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SATICILARTEDARİKÇİLERToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TÜMÜToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox6.SuspendLayout()
        CType(Me.GridFirmalar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.MenuYazdir.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TxtArama)
        Me.GroupBox6.Controls.Add(Me.GridFirmalar)
        Me.GroupBox6.Controls.Add(Me.GroupBox4)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(760, 513)
        Me.GroupBox6.TabIndex = 10
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "FİRMALAR"
        '
        'TxtArama
        '
        Me.TxtArama.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtArama.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtArama.Location = New System.Drawing.Point(187, 162)
        Me.TxtArama.Name = "TxtArama"
        Me.TxtArama.Size = New System.Drawing.Size(153, 23)
        Me.TxtArama.TabIndex = 17
        '
        'GridFirmalar
        '
        Me.GridFirmalar.AllowUserToAddRows = False
        Me.GridFirmalar.AllowUserToDeleteRows = False
        Me.GridFirmalar.AllowUserToResizeColumns = False
        Me.GridFirmalar.AllowUserToResizeRows = False
        Me.GridFirmalar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridFirmalar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridFirmalar.ColumnHeadersHeight = 55
        Me.GridFirmalar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridFirmalar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.GridFirmalar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridFirmalar.EnableHeadersVisualStyles = False
        Me.GridFirmalar.Location = New System.Drawing.Point(3, 86)
        Me.GridFirmalar.MultiSelect = False
        Me.GridFirmalar.Name = "GridFirmalar"
        Me.GridFirmalar.ReadOnly = True
        Me.GridFirmalar.RowHeadersVisible = False
        Me.GridFirmalar.RowTemplate.Height = 33
        Me.GridFirmalar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridFirmalar.Size = New System.Drawing.Size(754, 424)
        Me.GridFirmalar.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.FillWeight = 22.0!
        Me.Column1.HeaderText = "SR"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 44
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.FillWeight = 33.0!
        Me.Column2.HeaderText = "FİRMA KODU"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 66
        '
        'Column3
        '
        Me.Column3.HeaderText = "FİRMA ADI"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column4.HeaderText = "ALICI / SATICI"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 99
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnKapat)
        Me.GroupBox4.Controls.Add(Me.BtnSil)
        Me.GroupBox4.Controls.Add(Me.BtnDüzenle)
        Me.GroupBox4.Controls.Add(Me.BtnYeni)
        Me.GroupBox4.Controls.Add(Me.BtnYazdirPDF)
        Me.GroupBox4.Controls.Add(Me.BtnFirmaAl)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(754, 70)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        '
        'BtnKapat
        '
        Me.BtnKapat.BackColor = System.Drawing.Color.White
        Me.BtnKapat.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnKapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKapat.Location = New System.Drawing.Point(648, 15)
        Me.BtnKapat.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(95, 53)
        Me.BtnKapat.TabIndex = 5
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = False
        '
        'BtnSil
        '
        Me.BtnSil.BackColor = System.Drawing.Color.White
        Me.BtnSil.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSil.Location = New System.Drawing.Point(553, 15)
        Me.BtnSil.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Size = New System.Drawing.Size(95, 53)
        Me.BtnSil.TabIndex = 6
        Me.BtnSil.Text = "SİL"
        Me.BtnSil.UseVisualStyleBackColor = False
        '
        'BtnDüzenle
        '
        Me.BtnDüzenle.BackColor = System.Drawing.Color.White
        Me.BtnDüzenle.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnDüzenle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnDüzenle.Location = New System.Drawing.Point(440, 15)
        Me.BtnDüzenle.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnDüzenle.Name = "BtnDüzenle"
        Me.BtnDüzenle.Size = New System.Drawing.Size(113, 53)
        Me.BtnDüzenle.TabIndex = 4
        Me.BtnDüzenle.Text = "DÜZENLE ..."
        Me.BtnDüzenle.UseVisualStyleBackColor = False
        '
        'BtnYeni
        '
        Me.BtnYeni.BackColor = System.Drawing.Color.White
        Me.BtnYeni.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnYeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnYeni.Location = New System.Drawing.Point(327, 15)
        Me.BtnYeni.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnYeni.Name = "BtnYeni"
        Me.BtnYeni.Size = New System.Drawing.Size(113, 53)
        Me.BtnYeni.TabIndex = 3
        Me.BtnYeni.Text = "YENİ FİRMA ..."
        Me.BtnYeni.UseVisualStyleBackColor = False
        '
        'BtnYazdirPDF
        '
        Me.BtnYazdirPDF.BackColor = System.Drawing.Color.White
        Me.BtnYazdirPDF.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnYazdirPDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnYazdirPDF.Location = New System.Drawing.Point(142, 15)
        Me.BtnYazdirPDF.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnYazdirPDF.Name = "BtnYazdirPDF"
        Me.BtnYazdirPDF.Size = New System.Drawing.Size(185, 53)
        Me.BtnYazdirPDF.TabIndex = 2
        Me.BtnYazdirPDF.Text = "LİSTEYİ YAZDIR (PDF - XLS)"
        Me.BtnYazdirPDF.UseVisualStyleBackColor = False
        '
        'BtnFirmaAl
        '
        Me.BtnFirmaAl.BackColor = System.Drawing.Color.White
        Me.BtnFirmaAl.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnFirmaAl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnFirmaAl.Location = New System.Drawing.Point(2, 15)
        Me.BtnFirmaAl.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnFirmaAl.Name = "BtnFirmaAl"
        Me.BtnFirmaAl.Size = New System.Drawing.Size(140, 53)
        Me.BtnFirmaAl.TabIndex = 7
        Me.BtnFirmaAl.Text = "İHALE TAKİP' DEN FİRMA BİLGİSİ AL"
        Me.BtnFirmaAl.UseVisualStyleBackColor = False
        '
        'MenuYazdir
        '
        Me.MenuYazdir.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuPDF, Me.MenuXLS})
        Me.MenuYazdir.Name = "MenuMüdYrd"
        Me.MenuYazdir.Size = New System.Drawing.Size(96, 48)
        '
        'MenuPDF
        '
        Me.MenuPDF.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ALICILARMÜŞTERİLERToolStripMenuItem, Me.SATICILARTEDARİKÇİLERToolStripMenuItem, Me.TÜMÜToolStripMenuItem})
        Me.MenuPDF.Image = CType(resources.GetObject("MenuPDF.Image"), System.Drawing.Image)
        Me.MenuPDF.Name = "MenuPDF"
        Me.MenuPDF.Size = New System.Drawing.Size(95, 22)
        Me.MenuPDF.Text = "PDF"
        '
        'ALICILARMÜŞTERİLERToolStripMenuItem
        '
        Me.ALICILARMÜŞTERİLERToolStripMenuItem.Name = "ALICILARMÜŞTERİLERToolStripMenuItem"
        Me.ALICILARMÜŞTERİLERToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ALICILARMÜŞTERİLERToolStripMenuItem.Text = "ALICILAR - MÜŞTERİLER"
        '
        'SATICILARTEDARİKÇİLERToolStripMenuItem
        '
        Me.SATICILARTEDARİKÇİLERToolStripMenuItem.Name = "SATICILARTEDARİKÇİLERToolStripMenuItem"
        Me.SATICILARTEDARİKÇİLERToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.SATICILARTEDARİKÇİLERToolStripMenuItem.Text = "SATICILAR - TEDARİKÇİLER"
        '
        'TÜMÜToolStripMenuItem
        '
        Me.TÜMÜToolStripMenuItem.Name = "TÜMÜToolStripMenuItem"
        Me.TÜMÜToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.TÜMÜToolStripMenuItem.Text = "TÜMÜ"
        '
        'MenuXLS
        '
        Me.MenuXLS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ALICILARMÜŞTERİLERToolStripMenuItem1, Me.SATICILARTEDARİKÇİLERToolStripMenuItem1, Me.TÜMÜToolStripMenuItem1})
        Me.MenuXLS.Image = CType(resources.GetObject("MenuXLS.Image"), System.Drawing.Image)
        Me.MenuXLS.Name = "MenuXLS"
        Me.MenuXLS.Size = New System.Drawing.Size(95, 22)
        Me.MenuXLS.Text = "XLS"
        '
        'ALICILARMÜŞTERİLERToolStripMenuItem1
        '
        Me.ALICILARMÜŞTERİLERToolStripMenuItem1.Name = "ALICILARMÜŞTERİLERToolStripMenuItem1"
        Me.ALICILARMÜŞTERİLERToolStripMenuItem1.Size = New System.Drawing.Size(213, 22)
        Me.ALICILARMÜŞTERİLERToolStripMenuItem1.Text = "ALICILAR - MÜŞTERİLER"
        '
        'SATICILARTEDARİKÇİLERToolStripMenuItem1
        '
        Me.SATICILARTEDARİKÇİLERToolStripMenuItem1.Name = "SATICILARTEDARİKÇİLERToolStripMenuItem1"
        Me.SATICILARTEDARİKÇİLERToolStripMenuItem1.Size = New System.Drawing.Size(213, 22)
        Me.SATICILARTEDARİKÇİLERToolStripMenuItem1.Text = "SATICILAR - TEDARİKÇİLER"
        '
        'TÜMÜToolStripMenuItem1
        '
        Me.TÜMÜToolStripMenuItem1.Name = "TÜMÜToolStripMenuItem1"
        Me.TÜMÜToolStripMenuItem1.Size = New System.Drawing.Size(213, 22)
        Me.TÜMÜToolStripMenuItem1.Text = "TÜMÜ"
        '
        'Frm01Firmalar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.OldLace
        Me.ClientSize = New System.Drawing.Size(760, 513)
        Me.Controls.Add(Me.GroupBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(776, 552)
        Me.Name = "Frm01Firmalar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FİRMALAR"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.GridFirmalar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.MenuYazdir.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents GridFirmalar As DataGridView
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents BtnYazdirPDF As Button
    Friend WithEvents BtnYeni As Button
    Friend WithEvents BtnKapat As Button
    Friend WithEvents BtnSil As Button
    Friend WithEvents BtnDüzenle As Button
    Friend WithEvents BtnFirmaAl As Button
    Friend WithEvents MenuYazdir As ContextMenuStrip
    Friend WithEvents MenuPDF As ToolStripMenuItem
    Friend WithEvents MenuXLS As ToolStripMenuItem
    Friend WithEvents TxtArama As TextBox
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents ALICILARMÜŞTERİLERToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SATICILARTEDARİKÇİLERToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TÜMÜToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ALICILARMÜŞTERİLERToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents SATICILARTEDARİKÇİLERToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents TÜMÜToolStripMenuItem1 As ToolStripMenuItem
End Class
