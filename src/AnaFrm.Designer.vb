<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnaFrm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuFirmalar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCariKartlar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuÖdemeKartı = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTeminatTakibi = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuYedekle = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuGeriYükle = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFirmalar, Me.MenuCariKartlar, Me.MenuÖdemeKartı, Me.MenuTeminatTakibi, Me.MenuYedekle, Me.MenuGeriYükle})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'MenuFirmalar
        '
        Me.MenuFirmalar.Name = "MenuFirmalar"
        Me.MenuFirmalar.Text = "FİRMALAR"
        '
        'MenuCariKartlar
        '
        Me.MenuCariKartlar.Name = "MenuCariKartlar"
        Me.MenuCariKartlar.Text = "CARİ KARTLAR"
        '
        'MenuÖdemeKartı
        '
        Me.MenuÖdemeKartı.Name = "MenuÖdemeKartı"
        Me.MenuÖdemeKartı.Text = "ÖDEME KARTI"
        '
        'MenuTeminatTakibi
        '
        Me.MenuTeminatTakibi.Name = "MenuTeminatTakibi"
        Me.MenuTeminatTakibi.Text = "TEMİNAT TAKİBİ"
        '
        'MenuYedekle
        '
        Me.MenuYedekle.Name = "MenuYedekle"
        Me.MenuYedekle.Text = "YEDEKLEME"
        '
        'MenuGeriYükle
        '
        Me.MenuGeriYükle.Name = "MenuGeriYükle"
        Me.MenuGeriYükle.Text = "GERİ YÜKLEME"
        '
        'AnaFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "AnaFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CARİ TAKİP"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents MenuFirmalar As ToolStripMenuItem
    Friend WithEvents MenuCariKartlar As ToolStripMenuItem
    Friend WithEvents MenuÖdemeKartı As ToolStripMenuItem
    Friend WithEvents MenuTeminatTakibi As ToolStripMenuItem
    Friend WithEvents MenuYedekle As ToolStripMenuItem
    Friend WithEvents MenuGeriYükle As ToolStripMenuItem
End Class
