''' <summary>
''' The main window: it opens the database and brings its schema up on Load, opens each module from
''' its menu, and closes the connection when it closes.
''' </summary>
Public Class AnaFrm

    Private Sub AnaFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BaglantıAc()
        TablolarınKontrolü()
    End Sub

    Private Sub AnaFrm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        BaglantıKapat()
    End Sub

    Private Sub MenuFirmalar_Click(sender As Object, e As EventArgs) Handles MenuFirmalar.Click
        Frm01Firmalar.Show()
    End Sub

    Private Sub MenuCariKartlar_Click(sender As Object, e As EventArgs) Handles MenuCariKartlar.Click
        Frm02CariKartlar.Show()
    End Sub

    Private Sub MenuÖdemeKartı_Click(sender As Object, e As EventArgs) Handles MenuÖdemeKartı.Click
        Frm03ÖdemeKarti.Show()
    End Sub

    Private Sub MenuTeminatTakibi_Click(sender As Object, e As EventArgs) Handles MenuTeminatTakibi.Click
        Frm04TeminatTakibi.Show()
    End Sub

    Private Sub MenuYedekle_Click(sender As Object, e As EventArgs) Handles MenuYedekle.Click
        Frm11Yedekleme.Show()
    End Sub

    Private Sub MenuGeriYükle_Click(sender As Object, e As EventArgs) Handles MenuGeriYükle.Click
        Frm11GeriYükleme.Show()
    End Sub
End Class
