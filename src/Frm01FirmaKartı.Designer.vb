<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm01FirmaKartı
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RBtnSatici = New System.Windows.Forms.RadioButton()
        Me.RBtnAlici = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtFirmaAdi = New System.Windows.Forms.TextBox()
        Me.TxtFirmaKodu = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtAdres = New System.Windows.Forms.TextBox()
        Me.TxtVergiDairesi = New System.Windows.Forms.TextBox()
        Me.TxtYetkili2 = New System.Windows.Forms.TextBox()
        Me.TxtVergiNo = New System.Windows.Forms.TextBox()
        Me.TxtibanNo = New System.Windows.Forms.TextBox()
        Me.TxtMail = New System.Windows.Forms.TextBox()
        Me.TxtYetkili1 = New System.Windows.Forms.TextBox()
        Me.TxtTelNo2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtTelno1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txtilçe = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txtil = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(579, 572)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = false
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.RBtnSatici)
        Me.GroupBox3.Controls.Add(Me.RBtnAlici)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.TxtFirmaAdi)
        Me.GroupBox3.Controls.Add(Me.TxtFirmaKodu)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TxtAdres)
        Me.GroupBox3.Controls.Add(Me.TxtVergiDairesi)
        Me.GroupBox3.Controls.Add(Me.TxtYetkili2)
        Me.GroupBox3.Controls.Add(Me.TxtVergiNo)
        Me.GroupBox3.Controls.Add(Me.TxtibanNo)
        Me.GroupBox3.Controls.Add(Me.TxtMail)
        Me.GroupBox3.Controls.Add(Me.TxtYetkili1)
        Me.GroupBox3.Controls.Add(Me.TxtTelNo2)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.TxtTelno1)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Txtilçe)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Txtil)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(2, 65)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(575, 505)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "FİRMA BİLGİLERİ"
        '
        'RBtnSatici
        '
        Me.RBtnSatici.AutoSize = true
        Me.RBtnSatici.Location = New System.Drawing.Point(318, 41)
        Me.RBtnSatici.Name = "RBtnSatici"
        Me.RBtnSatici.Size = New System.Drawing.Size(179, 22)
        Me.RBtnSatici.TabIndex = 2
        Me.RBtnSatici.Text = "SATICI - TEDARİKÇİ"
        Me.RBtnSatici.UseVisualStyleBackColor = true
        '
        'RBtnAlici
        '
        Me.RBtnAlici.AutoSize = true
        Me.RBtnAlici.Checked = true
        Me.RBtnAlici.Location = New System.Drawing.Point(127, 41)
        Me.RBtnAlici.Name = "RBtnAlici"
        Me.RBtnAlici.Size = New System.Drawing.Size(155, 22)
        Me.RBtnAlici.TabIndex = 1
        Me.RBtnAlici.TabStop = true
        Me.RBtnAlici.Text = "ALICI - MÜŞTERİ"
        Me.RBtnAlici.UseVisualStyleBackColor = true
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = true
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label14.Location = New System.Drawing.Point(231, 88)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(134, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "( En fazla 5 karakter olmalı)"
        '
        'TxtFirmaAdi
        '
        Me.TxtFirmaAdi.BackColor = System.Drawing.Color.White
        Me.TxtFirmaAdi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.TxtFirmaAdi.Location = New System.Drawing.Point(122, 113)
        Me.TxtFirmaAdi.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtFirmaAdi.Name = "TxtFirmaAdi"
        Me.TxtFirmaAdi.Size = New System.Drawing.Size(428, 21)
        Me.TxtFirmaAdi.TabIndex = 4
        '
        'TxtFirmaKodu
        '
        Me.TxtFirmaKodu.BackColor = System.Drawing.Color.White
        Me.TxtFirmaKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.TxtFirmaKodu.Location = New System.Drawing.Point(122, 81)
        Me.TxtFirmaKodu.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtFirmaKodu.MaxLength = 5
        Me.TxtFirmaKodu.Name = "TxtFirmaKodu"
        Me.TxtFirmaKodu.Size = New System.Drawing.Size(105, 21)
        Me.TxtFirmaKodu.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 148)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Bulunduğu İl :"
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 116)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Firma Adı:"
        '
        'TxtAdres
        '
        Me.TxtAdres.BackColor = System.Drawing.Color.White
        Me.TxtAdres.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.TxtAdres.Location = New System.Drawing.Point(122, 209)
        Me.TxtAdres.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtAdres.Multiline = true
        Me.TxtAdres.Name = "TxtAdres"
        Me.TxtAdres.Size = New System.Drawing.Size(428, 72)
        Me.TxtAdres.TabIndex = 7
        '
        'TxtVergiDairesi
        '
        Me.TxtVergiDairesi.BackColor = System.Drawing.Color.White
        Me.TxtVergiDairesi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.TxtVergiDairesi.Location = New System.Drawing.Point(122, 353)
        Me.TxtVergiDairesi.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtVergiDairesi.Name = "TxtVergiDairesi"
        Me.TxtVergiDairesi.Size = New System.Drawing.Size(189, 21)
        Me.TxtVergiDairesi.TabIndex = 10
        '
        'TxtYetkili2
        '
        Me.TxtYetkili2.BackColor = System.Drawing.Color.White
        Me.TxtYetkili2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.TxtYetkili2.Location = New System.Drawing.Point(121, 464)
        Me.TxtYetkili2.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtYetkili2.Name = "TxtYetkili2"
        Me.TxtYetkili2.Size = New System.Drawing.Size(189, 21)
        Me.TxtYetkili2.TabIndex = 14
        '
        'TxtVergiNo
        '
        Me.TxtVergiNo.BackColor = System.Drawing.Color.White
        Me.TxtVergiNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.TxtVergiNo.Location = New System.Drawing.Point(122, 385)
        Me.TxtVergiNo.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtVergiNo.Name = "TxtVergiNo"
        Me.TxtVergiNo.Size = New System.Drawing.Size(189, 21)
        Me.TxtVergiNo.TabIndex = 11
        '
        'TxtibanNo
        '
        Me.TxtibanNo.BackColor = System.Drawing.Color.White
        Me.TxtibanNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.TxtibanNo.Location = New System.Drawing.Point(122, 321)
        Me.TxtibanNo.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtibanNo.Name = "TxtibanNo"
        Me.TxtibanNo.Size = New System.Drawing.Size(428, 21)
        Me.TxtibanNo.TabIndex = 9
        '
        'TxtMail
        '
        Me.TxtMail.BackColor = System.Drawing.Color.White
        Me.TxtMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.TxtMail.Location = New System.Drawing.Point(122, 289)
        Me.TxtMail.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtMail.Name = "TxtMail"
        Me.TxtMail.Size = New System.Drawing.Size(189, 21)
        Me.TxtMail.TabIndex = 8
        '
        'TxtYetkili1
        '
        Me.TxtYetkili1.BackColor = System.Drawing.Color.White
        Me.TxtYetkili1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.TxtYetkili1.Location = New System.Drawing.Point(122, 432)
        Me.TxtYetkili1.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtYetkili1.Name = "TxtYetkili1"
        Me.TxtYetkili1.Size = New System.Drawing.Size(189, 21)
        Me.TxtYetkili1.TabIndex = 12
        '
        'TxtTelNo2
        '
        Me.TxtTelNo2.BackColor = System.Drawing.Color.White
        Me.TxtTelNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.TxtTelNo2.Location = New System.Drawing.Point(387, 464)
        Me.TxtTelNo2.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtTelNo2.Name = "TxtTelNo2"
        Me.TxtTelNo2.Size = New System.Drawing.Size(163, 21)
        Me.TxtTelNo2.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label11.Location = New System.Drawing.Point(11, 356)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 15)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Vergi Dairesi:"
        '
        'TxtTelno1
        '
        Me.TxtTelno1.BackColor = System.Drawing.Color.White
        Me.TxtTelno1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.TxtTelno1.Location = New System.Drawing.Point(387, 430)
        Me.TxtTelno1.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtTelno1.Name = "TxtTelno1"
        Me.TxtTelno1.Size = New System.Drawing.Size(163, 21)
        Me.TxtTelno1.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 467)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 15)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Yetkili Kişi 2:"
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label13.Location = New System.Drawing.Point(11, 324)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 15)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "İBAN NO:"
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 169)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 15)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Adres:"
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label12.Location = New System.Drawing.Point(11, 292)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 15)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "e-posta adresi:"
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 388)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 15)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Vergi No:"
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 433)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 15)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Yetkili Kişi 1:"
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label9.Location = New System.Drawing.Point(315, 469)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 15)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Tel No 2:"
        '
        'Txtilçe
        '
        Me.Txtilçe.BackColor = System.Drawing.Color.White
        Me.Txtilçe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Txtilçe.Location = New System.Drawing.Point(122, 177)
        Me.Txtilçe.Margin = New System.Windows.Forms.Padding(2)
        Me.Txtilçe.Name = "Txtilçe"
        Me.Txtilçe.Size = New System.Drawing.Size(189, 21)
        Me.Txtilçe.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label5.Location = New System.Drawing.Point(315, 433)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Tel No 1:"
        '
        'Txtil
        '
        Me.Txtil.BackColor = System.Drawing.Color.White
        Me.Txtil.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Txtil.Location = New System.Drawing.Point(122, 145)
        Me.Txtil.Margin = New System.Windows.Forms.Padding(2)
        Me.Txtil.Name = "Txtil"
        Me.Txtil.Size = New System.Drawing.Size(189, 21)
        Me.Txtil.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 180)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Bulunduğu İlçe:"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 84)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Firma Kodu :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtnKapat)
        Me.GroupBox2.Controls.Add(Me.BtnKaydet)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(2, 15)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(575, 50)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = false
        '
        'BtnKapat
        '
        Me.BtnKapat.BackColor = System.Drawing.Color.White
        Me.BtnKapat.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnKapat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.BtnKapat.Location = New System.Drawing.Point(227, 15)
        Me.BtnKapat.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(126, 33)
        Me.BtnKapat.TabIndex = 0
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = false
        '
        'BtnKaydet
        '
        Me.BtnKaydet.BackColor = System.Drawing.Color.White
        Me.BtnKaydet.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnKaydet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.BtnKaydet.Location = New System.Drawing.Point(2, 15)
        Me.BtnKaydet.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Size = New System.Drawing.Size(225, 33)
        Me.BtnKaydet.TabIndex = 1
        Me.BtnKaydet.Text = "KAYDET / DEĞİŞTİR"
        Me.BtnKaydet.UseVisualStyleBackColor = false
        '
        'Frm01FirmaKartı
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(579, 572)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "Frm01FirmaKartı"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FİRMA KARTI"
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TxtFirmaAdi As TextBox
    Friend WithEvents TxtFirmaKodu As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtAdres As TextBox
    Friend WithEvents TxtVergiDairesi As TextBox
    Friend WithEvents TxtYetkili2 As TextBox
    Friend WithEvents TxtVergiNo As TextBox
    Friend WithEvents TxtibanNo As TextBox
    Friend WithEvents TxtMail As TextBox
    Friend WithEvents TxtYetkili1 As TextBox
    Friend WithEvents TxtTelNo2 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TxtTelno1 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Txtilçe As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Txtil As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents BtnKapat As Button
    Friend WithEvents BtnKaydet As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents RBtnSatici As RadioButton
    Friend WithEvents RBtnAlici As RadioButton
End Class
