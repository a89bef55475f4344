<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm02CariAlisListeYazdır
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm02CariAlisListeYazdır))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RbtnTBL6 = New System.Windows.Forms.RadioButton()
        Me.RbtnTBL5 = New System.Windows.Forms.RadioButton()
        Me.RbtnTBL3 = New System.Windows.Forms.RadioButton()
        Me.RbtnTBL4 = New System.Windows.Forms.RadioButton()
        Me.RbtnTBL2 = New System.Windows.Forms.RadioButton()
        Me.RbtnTBL1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RBtnXLStablo = New System.Windows.Forms.RadioButton()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RBtnPDFgrafik = New System.Windows.Forms.RadioButton()
        Me.RbtnPDFtablo = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.RbtnRPRxls = New System.Windows.Forms.RadioButton()
        Me.RbtnRPRpdf = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.BtnCNL = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CboxBakiyeSıfır = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RbtnTBL6)
        Me.GroupBox1.Controls.Add(Me.RbtnTBL5)
        Me.GroupBox1.Controls.Add(Me.RbtnTBL3)
        Me.GroupBox1.Controls.Add(Me.RbtnTBL4)
        Me.GroupBox1.Controls.Add(Me.RbtnTBL2)
        Me.GroupBox1.Controls.Add(Me.RbtnTBL1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 205)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(397, 181)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "TABLO SEÇENEKLERİ"
        '
        'RbtnTBL6
        '
        Me.RbtnTBL6.AutoSize = True
        Me.RbtnTBL6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RbtnTBL6.Location = New System.Drawing.Point(40, 152)
        Me.RbtnTBL6.Name = "RbtnTBL6"
        Me.RbtnTBL6.Size = New System.Drawing.Size(115, 17)
        Me.RbtnTBL6.TabIndex = 2
        Me.RbtnTBL6.Text = "CARİ ALACAKLAR"
        Me.RbtnTBL6.UseVisualStyleBackColor = True
        '
        'RbtnTBL5
        '
        Me.RbtnTBL5.AutoSize = True
        Me.RbtnTBL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RbtnTBL5.Location = New System.Drawing.Point(40, 129)
        Me.RbtnTBL5.Name = "RbtnTBL5"
        Me.RbtnTBL5.Size = New System.Drawing.Size(104, 17)
        Me.RbtnTBL5.TabIndex = 1
        Me.RbtnTBL5.Text = "CARİ BORÇLAR"
        Me.RbtnTBL5.UseVisualStyleBackColor = True
        '
        'RbtnTBL3
        '
        Me.RbtnTBL3.AutoSize = True
        Me.RbtnTBL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RbtnTBL3.Location = New System.Drawing.Point(40, 83)
        Me.RbtnTBL3.Name = "RbtnTBL3"
        Me.RbtnTBL3.Size = New System.Drawing.Size(157, 17)
        Me.RbtnTBL3.TabIndex = 0
        Me.RbtnTBL3.Text = "TKYS Onayı   olanları Yazdır"
        Me.RbtnTBL3.UseVisualStyleBackColor = True
        '
        'RbtnTBL4
        '
        Me.RbtnTBL4.AutoSize = True
        Me.RbtnTBL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RbtnTBL4.Location = New System.Drawing.Point(40, 106)
        Me.RbtnTBL4.Name = "RbtnTBL4"
        Me.RbtnTBL4.Size = New System.Drawing.Size(258, 17)
        Me.RbtnTBL4.TabIndex = 0
        Me.RbtnTBL4.Text = "BORCU YOKTUR ve TKYS Onayı  olanları Yazdır"
        Me.RbtnTBL4.UseVisualStyleBackColor = True
        '
        'RbtnTBL2
        '
        Me.RbtnTBL2.AutoSize = True
        Me.RbtnTBL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RbtnTBL2.Location = New System.Drawing.Point(40, 60)
        Me.RbtnTBL2.Name = "RbtnTBL2"
        Me.RbtnTBL2.Size = New System.Drawing.Size(182, 17)
        Me.RbtnTBL2.TabIndex = 0
        Me.RbtnTBL2.Text = "BORCU YOKTUR  olanları Yazdır"
        Me.RbtnTBL2.UseVisualStyleBackColor = True
        '
        'RbtnTBL1
        '
        Me.RbtnTBL1.AutoSize = True
        Me.RbtnTBL1.Checked = True
        Me.RbtnTBL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RbtnTBL1.Location = New System.Drawing.Point(40, 37)
        Me.RbtnTBL1.Name = "RbtnTBL1"
        Me.RbtnTBL1.Size = New System.Drawing.Size(96, 17)
        Me.RbtnTBL1.TabIndex = 0
        Me.RbtnTBL1.TabStop = True
        Me.RbtnTBL1.Text = "Tümünü Yazdır"
        Me.RbtnTBL1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.GroupBox5)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.RbtnRPRxls)
        Me.GroupBox2.Controls.Add(Me.RbtnRPRpdf)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(397, 160)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "DIŞA AKTARMA"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RBtnXLStablo)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(182, 87)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(189, 52)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        '
        'RBtnXLStablo
        '
        Me.RBtnXLStablo.AutoSize = True
        Me.RBtnXLStablo.Checked = True
        Me.RBtnXLStablo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RBtnXLStablo.Location = New System.Drawing.Point(17, 19)
        Me.RBtnXLStablo.Name = "RBtnXLStablo"
        Me.RBtnXLStablo.Size = New System.Drawing.Size(63, 19)
        Me.RBtnXLStablo.TabIndex = 0
        Me.RBtnXLStablo.TabStop = True
        Me.RBtnXLStablo.Text = "TABLO"
        Me.RBtnXLStablo.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(40, 87)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(47, 52)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RBtnPDFgrafik)
        Me.GroupBox5.Controls.Add(Me.RbtnPDFtablo)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(182, 29)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(189, 52)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'RBtnPDFgrafik
        '
        Me.RBtnPDFgrafik.AutoSize = True
        Me.RBtnPDFgrafik.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RBtnPDFgrafik.Location = New System.Drawing.Point(101, 19)
        Me.RBtnPDFgrafik.Name = "RBtnPDFgrafik"
        Me.RBtnPDFgrafik.Size = New System.Drawing.Size(68, 19)
        Me.RBtnPDFgrafik.TabIndex = 0
        Me.RBtnPDFgrafik.Text = "GRAFİK"
        Me.RBtnPDFgrafik.UseVisualStyleBackColor = True
        '
        'RbtnPDFtablo
        '
        Me.RbtnPDFtablo.AutoSize = True
        Me.RbtnPDFtablo.Checked = True
        Me.RbtnPDFtablo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RbtnPDFtablo.Location = New System.Drawing.Point(17, 19)
        Me.RbtnPDFtablo.Name = "RbtnPDFtablo"
        Me.RbtnPDFtablo.Size = New System.Drawing.Size(63, 19)
        Me.RbtnPDFtablo.TabIndex = 0
        Me.RbtnPDFtablo.TabStop = True
        Me.RbtnPDFtablo.Text = "TABLO"
        Me.RbtnPDFtablo.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(40, 29)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(47, 52)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'RbtnRPRxls
        '
        Me.RbtnRPRxls.AutoSize = True
        Me.RbtnRPRxls.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RbtnRPRxls.Location = New System.Drawing.Point(95, 106)
        Me.RbtnRPRxls.Name = "RbtnRPRxls"
        Me.RbtnRPRxls.Size = New System.Drawing.Size(64, 19)
        Me.RbtnRPRxls.TabIndex = 0
        Me.RbtnRPRxls.Text = "EXCEL"
        Me.RbtnRPRxls.UseVisualStyleBackColor = True
        '
        'RbtnRPRpdf
        '
        Me.RbtnRPRpdf.AutoSize = True
        Me.RbtnRPRpdf.Checked = True
        Me.RbtnRPRpdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RbtnRPRpdf.Location = New System.Drawing.Point(95, 47)
        Me.RbtnRPRpdf.Name = "RbtnRPRpdf"
        Me.RbtnRPRpdf.Size = New System.Drawing.Size(49, 19)
        Me.RbtnRPRpdf.TabIndex = 0
        Me.RbtnRPRpdf.TabStop = True
        Me.RbtnRPRpdf.Text = "PDF"
        Me.RbtnRPRpdf.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnOK)
        Me.GroupBox3.Controls.Add(Me.BtnCNL)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox3.Location = New System.Drawing.Point(0, 386)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(397, 50)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'BtnOK
        '
        Me.BtnOK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnOK.Location = New System.Drawing.Point(3, 16)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(199, 31)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Text = "TAMAM"
        Me.BtnOK.UseVisualStyleBackColor = False
        '
        'BtnCNL
        '
        Me.BtnCNL.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCNL.Location = New System.Drawing.Point(202, 16)
        Me.BtnCNL.Name = "BtnCNL"
        Me.BtnCNL.Size = New System.Drawing.Size(192, 31)
        Me.BtnCNL.TabIndex = 0
        Me.BtnCNL.Text = "İPTAL"
        Me.BtnCNL.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CboxBakiyeSıfır)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(0, 160)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(397, 45)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "RAPOR TERCİHİ"
        '
        'CboxBakiyeSıfır
        '
        Me.CboxBakiyeSıfır.AutoSize = True
        Me.CboxBakiyeSıfır.Location = New System.Drawing.Point(95, 19)
        Me.CboxBakiyeSıfır.Name = "CboxBakiyeSıfır"
        Me.CboxBakiyeSıfır.Size = New System.Drawing.Size(216, 17)
        Me.CboxBakiyeSıfır.TabIndex = 3
        Me.CboxBakiyeSıfır.Text = "Bakiyesi 0 (Sıfır) olanları yazdırma"
        Me.CboxBakiyeSıfır.UseVisualStyleBackColor = True
        '
        'Frm02CariAlisListeYazdır
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(397, 436)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm02CariAlisListeYazdır"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CARİ TABLO YAZDIR"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RbtnRPRxls As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnRPRpdf As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnTBL1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnCNL As System.Windows.Forms.Button
    Friend WithEvents RbtnTBL3 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnTBL2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnTBL4 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RBtnXLStablo As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RBtnPDFgrafik As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnPDFtablo As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnTBL6 As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnTBL5 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CboxBakiyeSıfır As System.Windows.Forms.CheckBox
End Class
