<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm02CariKartAlisDüzenle
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RBtnAlacak = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RBtnBorc = New System.Windows.Forms.RadioButton()
        Me.TxtİslemTarihi = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtFirmaAdı = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtFirmaKodu = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtCariKod = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GBoxBorc = New System.Windows.Forms.GroupBox()
        Me.CBoxÖdemeTürüBorc = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CBoxFaturaTürüBorc = New System.Windows.Forms.ComboBox()
        Me.TxtFaturaTarihiBorc = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtFaturaNoBorc = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtBorçTutarı = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GBoxAlacak = New System.Windows.Forms.GroupBox()
        Me.CBoxFaturaTürüAlacak = New System.Windows.Forms.ComboBox()
        Me.TxtFaturaTarihiAlacak = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtFaturaNoAlacak = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CBoxÖdemeTürüAlacak = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtAlacakTutarı = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtBankaFisNo = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GBoxBorc.SuspendLayout()
        Me.GBoxAlacak.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 61)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(493, 475)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtBankaFisNo)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.RBtnAlacak)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.RBtnBorc)
        Me.GroupBox2.Controls.Add(Me.TxtİslemTarihi)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TxtFirmaAdı)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TxtFirmaKodu)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TxtCariKod)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.GBoxBorc)
        Me.GroupBox2.Controls.Add(Me.GBoxAlacak)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(487, 456)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'RBtnAlacak
        '
        Me.RBtnAlacak.AutoSize = True
        Me.RBtnAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RBtnAlacak.Location = New System.Drawing.Point(262, 199)
        Me.RBtnAlacak.Name = "RBtnAlacak"
        Me.RBtnAlacak.Size = New System.Drawing.Size(88, 22)
        Me.RBtnAlacak.TabIndex = 10
        Me.RBtnAlacak.Text = "ALACAK"
        Me.RBtnAlacak.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(19, 199)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 18)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "İŞLEM TÜRÜ:"
        '
        'RBtnBorc
        '
        Me.RBtnBorc.AutoSize = True
        Me.RBtnBorc.Checked = True
        Me.RBtnBorc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RBtnBorc.Location = New System.Drawing.Point(169, 199)
        Me.RBtnBorc.Name = "RBtnBorc"
        Me.RBtnBorc.Size = New System.Drawing.Size(74, 22)
        Me.RBtnBorc.TabIndex = 10
        Me.RBtnBorc.TabStop = True
        Me.RBtnBorc.Text = "BORÇ"
        Me.RBtnBorc.UseVisualStyleBackColor = True
        '
        'TxtİslemTarihi
        '
        Me.TxtİslemTarihi.Enabled = False
        Me.TxtİslemTarihi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtİslemTarihi.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtİslemTarihi.Location = New System.Drawing.Point(169, 158)
        Me.TxtİslemTarihi.Name = "TxtİslemTarihi"
        Me.TxtİslemTarihi.Size = New System.Drawing.Size(181, 24)
        Me.TxtİslemTarihi.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(19, 161)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 18)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "İŞLEM TARİHİ:"
        '
        'TxtFirmaAdı
        '
        Me.TxtFirmaAdı.Enabled = False
        Me.TxtFirmaAdı.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtFirmaAdı.Location = New System.Drawing.Point(169, 52)
        Me.TxtFirmaAdı.Multiline = True
        Me.TxtFirmaAdı.Name = "TxtFirmaAdı"
        Me.TxtFirmaAdı.Size = New System.Drawing.Size(294, 70)
        Me.TxtFirmaAdı.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(19, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 18)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "FİRMA ADI:"
        '
        'TxtFirmaKodu
        '
        Me.TxtFirmaKodu.Enabled = False
        Me.TxtFirmaKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtFirmaKodu.Location = New System.Drawing.Point(169, 19)
        Me.TxtFirmaKodu.Name = "TxtFirmaKodu"
        Me.TxtFirmaKodu.Size = New System.Drawing.Size(181, 24)
        Me.TxtFirmaKodu.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 18)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "FİRMA KODU:"
        '
        'TxtCariKod
        '
        Me.TxtCariKod.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtCariKod.Location = New System.Drawing.Point(169, 128)
        Me.TxtCariKod.Name = "TxtCariKod"
        Me.TxtCariKod.Size = New System.Drawing.Size(181, 24)
        Me.TxtCariKod.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 18)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "CARİ KOD:"
        '
        'GBoxBorc
        '
        Me.GBoxBorc.BackColor = System.Drawing.Color.LightGreen
        Me.GBoxBorc.Controls.Add(Me.CBoxÖdemeTürüBorc)
        Me.GBoxBorc.Controls.Add(Me.Label15)
        Me.GBoxBorc.Controls.Add(Me.CBoxFaturaTürüBorc)
        Me.GBoxBorc.Controls.Add(Me.TxtFaturaTarihiBorc)
        Me.GBoxBorc.Controls.Add(Me.Label10)
        Me.GBoxBorc.Controls.Add(Me.Label5)
        Me.GBoxBorc.Controls.Add(Me.TxtFaturaNoBorc)
        Me.GBoxBorc.Controls.Add(Me.Label1)
        Me.GBoxBorc.Controls.Add(Me.TxtBorçTutarı)
        Me.GBoxBorc.Controls.Add(Me.Label7)
        Me.GBoxBorc.Location = New System.Drawing.Point(22, 227)
        Me.GBoxBorc.Name = "GBoxBorc"
        Me.GBoxBorc.Size = New System.Drawing.Size(441, 183)
        Me.GBoxBorc.TabIndex = 11
        Me.GBoxBorc.TabStop = False
        '
        'CBoxÖdemeTürüBorc
        '
        Me.CBoxÖdemeTürüBorc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxÖdemeTürüBorc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxÖdemeTürüBorc.FormattingEnabled = True
        Me.CBoxÖdemeTürüBorc.Items.AddRange(New Object() {"", "BANKA ÖDEME", "DAMGA VERGİSİ"})
        Me.CBoxÖdemeTürüBorc.Location = New System.Drawing.Point(147, 145)
        Me.CBoxÖdemeTürüBorc.Name = "CBoxÖdemeTürüBorc"
        Me.CBoxÖdemeTürüBorc.Size = New System.Drawing.Size(270, 26)
        Me.CBoxÖdemeTürüBorc.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label15.Location = New System.Drawing.Point(17, 148)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(114, 18)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "ÖDEME TÜRÜ:"
        '
        'CBoxFaturaTürüBorc
        '
        Me.CBoxFaturaTürüBorc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxFaturaTürüBorc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxFaturaTürüBorc.FormattingEnabled = True
        Me.CBoxFaturaTürüBorc.Items.AddRange(New Object() {"", "İHALE", "DOĞRUDAN TEMİN", "PEŞİN", "SÖZLEŞMELİ"})
        Me.CBoxFaturaTürüBorc.Location = New System.Drawing.Point(147, 19)
        Me.CBoxFaturaTürüBorc.Name = "CBoxFaturaTürüBorc"
        Me.CBoxFaturaTürüBorc.Size = New System.Drawing.Size(270, 26)
        Me.CBoxFaturaTürüBorc.TabIndex = 8
        '
        'TxtFaturaTarihiBorc
        '
        Me.TxtFaturaTarihiBorc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtFaturaTarihiBorc.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtFaturaTarihiBorc.Location = New System.Drawing.Point(147, 52)
        Me.TxtFaturaTarihiBorc.Name = "TxtFaturaTarihiBorc"
        Me.TxtFaturaTarihiBorc.Size = New System.Drawing.Size(270, 24)
        Me.TxtFaturaTarihiBorc.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 18)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "FATURA TÜRÜ:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 18)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "FATURA TARİHİ:"
        '
        'TxtFaturaNoBorc
        '
        Me.TxtFaturaNoBorc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtFaturaNoBorc.Location = New System.Drawing.Point(147, 83)
        Me.TxtFaturaNoBorc.Name = "TxtFaturaNoBorc"
        Me.TxtFaturaNoBorc.Size = New System.Drawing.Size(270, 24)
        Me.TxtFaturaNoBorc.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 18)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "FATURA NO:"
        '
        'TxtBorçTutarı
        '
        Me.TxtBorçTutarı.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtBorçTutarı.Location = New System.Drawing.Point(147, 114)
        Me.TxtBorçTutarı.Name = "TxtBorçTutarı"
        Me.TxtBorçTutarı.Size = New System.Drawing.Size(270, 24)
        Me.TxtBorçTutarı.TabIndex = 7
        Me.TxtBorçTutarı.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 18)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "BORÇ  TUTARI:"
        '
        'GBoxAlacak
        '
        Me.GBoxAlacak.BackColor = System.Drawing.Color.Gold
        Me.GBoxAlacak.Controls.Add(Me.CBoxFaturaTürüAlacak)
        Me.GBoxAlacak.Controls.Add(Me.TxtFaturaTarihiAlacak)
        Me.GBoxAlacak.Controls.Add(Me.Label12)
        Me.GBoxAlacak.Controls.Add(Me.Label13)
        Me.GBoxAlacak.Controls.Add(Me.TxtFaturaNoAlacak)
        Me.GBoxAlacak.Controls.Add(Me.Label14)
        Me.GBoxAlacak.Controls.Add(Me.CBoxÖdemeTürüAlacak)
        Me.GBoxAlacak.Controls.Add(Me.Label11)
        Me.GBoxAlacak.Controls.Add(Me.TxtAlacakTutarı)
        Me.GBoxAlacak.Controls.Add(Me.Label8)
        Me.GBoxAlacak.Location = New System.Drawing.Point(22, 227)
        Me.GBoxAlacak.Name = "GBoxAlacak"
        Me.GBoxAlacak.Size = New System.Drawing.Size(441, 183)
        Me.GBoxAlacak.TabIndex = 12
        Me.GBoxAlacak.TabStop = False
        '
        'CBoxFaturaTürüAlacak
        '
        Me.CBoxFaturaTürüAlacak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxFaturaTürüAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxFaturaTürüAlacak.FormattingEnabled = True
        Me.CBoxFaturaTürüAlacak.Items.AddRange(New Object() {"", "İHALE", "DOĞRUDAN TEMİN", "PEŞİN", "SÖZLEŞMELİ"})
        Me.CBoxFaturaTürüAlacak.Location = New System.Drawing.Point(147, 19)
        Me.CBoxFaturaTürüAlacak.Name = "CBoxFaturaTürüAlacak"
        Me.CBoxFaturaTürüAlacak.Size = New System.Drawing.Size(270, 26)
        Me.CBoxFaturaTürüAlacak.TabIndex = 14
        '
        'TxtFaturaTarihiAlacak
        '
        Me.TxtFaturaTarihiAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtFaturaTarihiAlacak.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtFaturaTarihiAlacak.Location = New System.Drawing.Point(147, 53)
        Me.TxtFaturaTarihiAlacak.Name = "TxtFaturaTarihiAlacak"
        Me.TxtFaturaTarihiAlacak.Size = New System.Drawing.Size(270, 24)
        Me.TxtFaturaTarihiAlacak.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(17, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 18)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "FATURA TÜRÜ:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.Location = New System.Drawing.Point(17, 58)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 18)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "FATURA TARİHİ:"
        '
        'TxtFaturaNoAlacak
        '
        Me.TxtFaturaNoAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtFaturaNoAlacak.Location = New System.Drawing.Point(147, 85)
        Me.TxtFaturaNoAlacak.Name = "TxtFaturaNoAlacak"
        Me.TxtFaturaNoAlacak.Size = New System.Drawing.Size(270, 24)
        Me.TxtFaturaNoAlacak.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.Location = New System.Drawing.Point(17, 89)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 18)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "FATURA NO:"
        '
        'CBoxÖdemeTürüAlacak
        '
        Me.CBoxÖdemeTürüAlacak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxÖdemeTürüAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxÖdemeTürüAlacak.FormattingEnabled = True
        Me.CBoxÖdemeTürüAlacak.Items.AddRange(New Object() {"", "BANKA ÖDEME", "DAMGA VERGİSİ"})
        Me.CBoxÖdemeTürüAlacak.Location = New System.Drawing.Point(147, 149)
        Me.CBoxÖdemeTürüAlacak.Name = "CBoxÖdemeTürüAlacak"
        Me.CBoxÖdemeTürüAlacak.Size = New System.Drawing.Size(270, 26)
        Me.CBoxÖdemeTürüAlacak.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 153)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 18)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "ÖDEME TÜRÜ:"
        '
        'TxtAlacakTutarı
        '
        Me.TxtAlacakTutarı.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAlacakTutarı.Location = New System.Drawing.Point(147, 117)
        Me.TxtAlacakTutarı.Name = "TxtAlacakTutarı"
        Me.TxtAlacakTutarı.Size = New System.Drawing.Size(270, 24)
        Me.TxtAlacakTutarı.TabIndex = 8
        Me.TxtAlacakTutarı.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(17, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(124, 18)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "ALACAK TUTARI:"
        '
        'BtnKapat
        '
        Me.BtnKapat.BackColor = System.Drawing.Color.White
        Me.BtnKapat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnKapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKapat.Location = New System.Drawing.Point(271, 15)
        Me.BtnKapat.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(220, 44)
        Me.BtnKapat.TabIndex = 0
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = False
        '
        'BtnKaydet
        '
        Me.BtnKaydet.BackColor = System.Drawing.Color.White
        Me.BtnKaydet.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnKaydet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKaydet.Location = New System.Drawing.Point(2, 15)
        Me.BtnKaydet.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Size = New System.Drawing.Size(269, 44)
        Me.BtnKaydet.TabIndex = 10
        Me.BtnKaydet.Text = "KAYDET / DEĞİŞTİR"
        Me.BtnKaydet.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnKapat)
        Me.GroupBox4.Controls.Add(Me.BtnKaydet)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(493, 61)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        '
        'TxtBankaFisNo
        '
        Me.TxtBankaFisNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtBankaFisNo.Location = New System.Drawing.Point(167, 416)
        Me.TxtBankaFisNo.Name = "TxtBankaFisNo"
        Me.TxtBankaFisNo.Size = New System.Drawing.Size(272, 24)
        Me.TxtBankaFisNo.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.Location = New System.Drawing.Point(19, 419)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(118, 18)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "BANKA FİŞ NO :"
        '
        'Frm02CariKartAlisDüzenle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(493, 536)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm02CariKartAlisDüzenle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FİRMA CARİ KART"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GBoxBorc.ResumeLayout(False)
        Me.GBoxBorc.PerformLayout()
        Me.GBoxAlacak.ResumeLayout(False)
        Me.GBoxAlacak.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents TxtİslemTarihi As DateTimePicker
    Friend WithEvents TxtFaturaTarihiBorc As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtAlacakTutarı As TextBox
    Friend WithEvents TxtBorçTutarı As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtFirmaAdı As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtFirmaKodu As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtCariKod As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents BtnKapat As Button
    Friend WithEvents BtnKaydet As Button
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GBoxBorc As GroupBox
    Friend WithEvents TxtFaturaNoBorc As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents RBtnAlacak As RadioButton
    Friend WithEvents RBtnBorc As RadioButton
    Friend WithEvents GBoxAlacak As GroupBox
    Friend WithEvents CBoxÖdemeTürüAlacak As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents CBoxFaturaTürüBorc As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents CBoxFaturaTürüAlacak As ComboBox
    Friend WithEvents TxtFaturaTarihiAlacak As DateTimePicker
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents TxtFaturaNoAlacak As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents CBoxÖdemeTürüBorc As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents TxtBankaFisNo As TextBox
    Friend WithEvents Label16 As Label
End Class
