<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm04TeminatDüzenle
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
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RBtnAlacak = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtAciklama = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RBtnBorc = New System.Windows.Forms.RadioButton()
        Me.TxtİslemTarihi = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtFirmaAdı = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtFirmaKodu = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtTeminatKod = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GBoxBorc = New System.Windows.Forms.GroupBox()
        Me.CBoxÖdemeTürüBorc = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtİhaleNoBorc = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtBorçTutarı = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GBoxAlacak = New System.Windows.Forms.GroupBox()
        Me.TxtİhaleNoAlacak = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CBoxÖdemeTürüAlacak = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtAlacakTutarı = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtBankaFisNo = New System.Windows.Forms.TextBox()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GBoxBorc.SuspendLayout()
        Me.GBoxAlacak.SuspendLayout()
        Me.SuspendLayout()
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
        Me.GroupBox4.Size = New System.Drawing.Size(484, 66)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        '
        'BtnKapat
        '
        Me.BtnKapat.BackColor = System.Drawing.Color.White
        Me.BtnKapat.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnKapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKapat.Location = New System.Drawing.Point(271, 15)
        Me.BtnKapat.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(195, 49)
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
        Me.BtnKaydet.Size = New System.Drawing.Size(269, 49)
        Me.BtnKaydet.TabIndex = 10
        Me.BtnKaydet.Text = "KAYDET / DEĞİŞTİR"
        Me.BtnKaydet.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RBtnAlacak)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.TxtAciklama)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.TxtBankaFisNo)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.RBtnBorc)
        Me.GroupBox2.Controls.Add(Me.TxtİslemTarihi)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TxtFirmaAdı)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TxtFirmaKodu)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TxtTeminatKod)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.GBoxBorc)
        Me.GroupBox2.Controls.Add(Me.GBoxAlacak)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 66)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(484, 466)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'RBtnAlacak
        '
        Me.RBtnAlacak.AutoSize = True
        Me.RBtnAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RBtnAlacak.Location = New System.Drawing.Point(265, 190)
        Me.RBtnAlacak.Name = "RBtnAlacak"
        Me.RBtnAlacak.Size = New System.Drawing.Size(88, 22)
        Me.RBtnAlacak.TabIndex = 6
        Me.RBtnAlacak.Text = "ALACAK"
        Me.RBtnAlacak.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(22, 190)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 18)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "İŞLEM TÜRÜ:"
        '
        'TxtAciklama
        '
        Me.TxtAciklama.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAciklama.Location = New System.Drawing.Point(146, 352)
        Me.TxtAciklama.Multiline = True
        Me.TxtAciklama.Name = "TxtAciklama"
        Me.TxtAciklama.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtAciklama.Size = New System.Drawing.Size(320, 71)
        Me.TxtAciklama.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(22, 355)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 18)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "AÇIKLAMA:"
        '
        'RBtnBorc
        '
        Me.RBtnBorc.AutoSize = True
        Me.RBtnBorc.Checked = True
        Me.RBtnBorc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RBtnBorc.Location = New System.Drawing.Point(172, 190)
        Me.RBtnBorc.Name = "RBtnBorc"
        Me.RBtnBorc.Size = New System.Drawing.Size(74, 22)
        Me.RBtnBorc.TabIndex = 5
        Me.RBtnBorc.TabStop = True
        Me.RBtnBorc.Text = "BORÇ"
        Me.RBtnBorc.UseVisualStyleBackColor = True
        '
        'TxtİslemTarihi
        '
        Me.TxtİslemTarihi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtİslemTarihi.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtİslemTarihi.Location = New System.Drawing.Point(146, 149)
        Me.TxtİslemTarihi.Name = "TxtİslemTarihi"
        Me.TxtİslemTarihi.Size = New System.Drawing.Size(207, 24)
        Me.TxtİslemTarihi.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(22, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 18)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "İŞLEM TARİHİ:"
        '
        'TxtFirmaAdı
        '
        Me.TxtFirmaAdı.Enabled = False
        Me.TxtFirmaAdı.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtFirmaAdı.Location = New System.Drawing.Point(146, 52)
        Me.TxtFirmaAdı.Multiline = True
        Me.TxtFirmaAdı.Name = "TxtFirmaAdı"
        Me.TxtFirmaAdı.Size = New System.Drawing.Size(320, 61)
        Me.TxtFirmaAdı.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(22, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 18)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "FİRMA ADI:"
        '
        'TxtFirmaKodu
        '
        Me.TxtFirmaKodu.Enabled = False
        Me.TxtFirmaKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtFirmaKodu.Location = New System.Drawing.Point(146, 19)
        Me.TxtFirmaKodu.Name = "TxtFirmaKodu"
        Me.TxtFirmaKodu.Size = New System.Drawing.Size(207, 24)
        Me.TxtFirmaKodu.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(22, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 18)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "FİRMA KODU:"
        '
        'TxtTeminatKod
        '
        Me.TxtTeminatKod.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtTeminatKod.Location = New System.Drawing.Point(146, 119)
        Me.TxtTeminatKod.Name = "TxtTeminatKod"
        Me.TxtTeminatKod.Size = New System.Drawing.Size(207, 24)
        Me.TxtTeminatKod.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 122)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 18)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "TEMİNAT KODU :"
        '
        'GBoxBorc
        '
        Me.GBoxBorc.Controls.Add(Me.CBoxÖdemeTürüBorc)
        Me.GBoxBorc.Controls.Add(Me.Label10)
        Me.GBoxBorc.Controls.Add(Me.TxtİhaleNoBorc)
        Me.GBoxBorc.Controls.Add(Me.Label1)
        Me.GBoxBorc.Controls.Add(Me.TxtBorçTutarı)
        Me.GBoxBorc.Controls.Add(Me.Label7)
        Me.GBoxBorc.Location = New System.Drawing.Point(25, 218)
        Me.GBoxBorc.Name = "GBoxBorc"
        Me.GBoxBorc.Size = New System.Drawing.Size(441, 128)
        Me.GBoxBorc.TabIndex = 24
        Me.GBoxBorc.TabStop = False
        '
        'CBoxÖdemeTürüBorc
        '
        Me.CBoxÖdemeTürüBorc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxÖdemeTürüBorc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxÖdemeTürüBorc.FormattingEnabled = True
        Me.CBoxÖdemeTürüBorc.Items.AddRange(New Object() {"GEÇİCİ TEMİNAT", "KESİN TEMİNAT"})
        Me.CBoxÖdemeTürüBorc.Location = New System.Drawing.Point(147, 19)
        Me.CBoxÖdemeTürüBorc.Name = "CBoxÖdemeTürüBorc"
        Me.CBoxÖdemeTürüBorc.Size = New System.Drawing.Size(270, 26)
        Me.CBoxÖdemeTürüBorc.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 18)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "TEMİNAT TÜRÜ:"
        '
        'TxtİhaleNoBorc
        '
        Me.TxtİhaleNoBorc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtİhaleNoBorc.Location = New System.Drawing.Point(147, 55)
        Me.TxtİhaleNoBorc.Name = "TxtİhaleNoBorc"
        Me.TxtİhaleNoBorc.Size = New System.Drawing.Size(270, 24)
        Me.TxtİhaleNoBorc.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "İHALE NO:"
        '
        'TxtBorçTutarı
        '
        Me.TxtBorçTutarı.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtBorçTutarı.Location = New System.Drawing.Point(147, 87)
        Me.TxtBorçTutarı.Name = "TxtBorçTutarı"
        Me.TxtBorçTutarı.Size = New System.Drawing.Size(270, 24)
        Me.TxtBorçTutarı.TabIndex = 10
        Me.TxtBorçTutarı.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 18)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "BORÇ  TUTARI:"
        '
        'GBoxAlacak
        '
        Me.GBoxAlacak.Controls.Add(Me.TxtİhaleNoAlacak)
        Me.GBoxAlacak.Controls.Add(Me.Label12)
        Me.GBoxAlacak.Controls.Add(Me.CBoxÖdemeTürüAlacak)
        Me.GBoxAlacak.Controls.Add(Me.Label11)
        Me.GBoxAlacak.Controls.Add(Me.TxtAlacakTutarı)
        Me.GBoxAlacak.Controls.Add(Me.Label8)
        Me.GBoxAlacak.Location = New System.Drawing.Point(25, 218)
        Me.GBoxAlacak.Name = "GBoxAlacak"
        Me.GBoxAlacak.Size = New System.Drawing.Size(441, 128)
        Me.GBoxAlacak.TabIndex = 7
        Me.GBoxAlacak.TabStop = False
        '
        'TxtİhaleNoAlacak
        '
        Me.TxtİhaleNoAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtİhaleNoAlacak.Location = New System.Drawing.Point(147, 55)
        Me.TxtİhaleNoAlacak.Name = "TxtİhaleNoAlacak"
        Me.TxtİhaleNoAlacak.Size = New System.Drawing.Size(270, 24)
        Me.TxtİhaleNoAlacak.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label12.Location = New System.Drawing.Point(17, 58)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 18)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "İHALE NO:"
        '
        'CBoxÖdemeTürüAlacak
        '
        Me.CBoxÖdemeTürüAlacak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxÖdemeTürüAlacak.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxÖdemeTürüAlacak.FormattingEnabled = True
        Me.CBoxÖdemeTürüAlacak.Items.AddRange(New Object() {"GEÇİCİ TEMİNAT", "KESİN TEMİNAT"})
        Me.CBoxÖdemeTürüAlacak.Location = New System.Drawing.Point(147, 19)
        Me.CBoxÖdemeTürüAlacak.Name = "CBoxÖdemeTürüAlacak"
        Me.CBoxÖdemeTürüAlacak.Size = New System.Drawing.Size(270, 26)
        Me.CBoxÖdemeTürüAlacak.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 18)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "ÖDEME TÜRÜ:"
        '
        'TxtAlacakTutarı
        '
        Me.TxtAlacakTutarı.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAlacakTutarı.Location = New System.Drawing.Point(147, 87)
        Me.TxtAlacakTutarı.Name = "TxtAlacakTutarı"
        Me.TxtAlacakTutarı.Size = New System.Drawing.Size(270, 24)
        Me.TxtAlacakTutarı.TabIndex = 10
        Me.TxtAlacakTutarı.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(17, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(124, 18)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "ALACAK TUTARI:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.Location = New System.Drawing.Point(22, 432)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(118, 18)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "BANKA FİŞ NO :"
        '
        'TxtBankaFisNo
        '
        Me.TxtBankaFisNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtBankaFisNo.Location = New System.Drawing.Point(146, 429)
        Me.TxtBankaFisNo.Name = "TxtBankaFisNo"
        Me.TxtBankaFisNo.Size = New System.Drawing.Size(320, 24)
        Me.TxtBankaFisNo.TabIndex = 10
        '
        'Frm04TeminatDüzenle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(484, 532)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm04TeminatDüzenle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TEMİNAT DÜZENLE"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GBoxBorc.ResumeLayout(False)
        Me.GBoxBorc.PerformLayout()
        Me.GBoxAlacak.ResumeLayout(False)
        Me.GBoxAlacak.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents BtnKapat As Button
    Friend WithEvents BtnKaydet As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents RBtnAlacak As RadioButton
    Friend WithEvents Label9 As Label
    Friend WithEvents RBtnBorc As RadioButton
    Friend WithEvents TxtİslemTarihi As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtFirmaAdı As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtFirmaKodu As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtTeminatKod As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents GBoxBorc As GroupBox
    Friend WithEvents CBoxÖdemeTürüBorc As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TxtİhaleNoBorc As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtBorçTutarı As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents GBoxAlacak As GroupBox
    Friend WithEvents CBoxÖdemeTürüAlacak As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TxtAlacakTutarı As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtAciklama As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtİhaleNoAlacak As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TxtBankaFisNo As TextBox
    Friend WithEvents Label13 As Label
End Class
