''' <summary>The start window, backup and restore.</summary>
Public Class BaşlangıçTestleri

    <Fact>
    Sub AnaFrm_veritabanını_açar_tabloları_kurar_ve_menüden_modülleri_açar()
        ' Any shared connection left open by an earlier test is closed first, so AnaFrm has to
        ' open the database itself.
        If conn IsNot Nothing Then BaglantıKapat()
        ' An empty file stands in for the database, so every table asserted below must have been
        ' created by AnaFrm on startup.
        IO.File.WriteAllBytes(Yol("datacari.mdb"), New Byte() {})
        Dim ana As New AnaFrm
        ana.Show()
        ' SQLite's binary order puts the capitalised names before the lowercase ones and
        ' "ödemeler" last, because "ö" sorts after all ASCII letters.
        Assert.Equal({"CariKartlar", "Teminatlar", "firma", "kurum", "ödemeler"},
                     Satırlar("select name from sqlite_master where type='table' order by name").Select(Function(s) s(0)))
        Assert.Equal(14, Satırlar("pragma table_info(ödemeler)").Count)
        Assert.Contains("DVorani", Satırlar("pragma table_info(kurum)").Select(Function(s) s(1)))
        For Each menü In {ana.MenuFirmalar, ana.MenuCariKartlar, ana.MenuÖdemeKartı, ana.MenuTeminatTakibi, ana.MenuYedekle, ana.MenuGeriYükle}
            menü.PerformClick()
        Next
        ' The open forms are copied to a list first because closing a form changes
        ' Application.OpenForms while it is being looped over.
        Dim açık = Application.OpenForms.Cast(Of Form).ToList()
        Assert.Contains(açık, Function(f) TypeOf f Is Frm01Firmalar)
        Assert.Contains(açık, Function(f) TypeOf f Is Frm02CariKartlar)
        Assert.Contains(açık, Function(f) TypeOf f Is Frm03ÖdemeKarti)
        Assert.Contains(açık, Function(f) TypeOf f Is Frm04TeminatTakibi)
        Assert.Contains(açık, Function(f) TypeOf f Is Frm11Yedekleme)
        Assert.Contains(açık, Function(f) TypeOf f Is Frm11GeriYükleme)
        For Each f In açık
            f.Close()
        Next
        ' Once every window is closed the shared connection is expected to be released.
        Assert.Null(conn)
    End Sub

    <Fact>
    Sub Yedek_veritabanını_kopyalar_geri_yükleme_yerine_koyar()
        TazeVeritabanı()
        FirmaEkle("F1", "Yedekli", "ALICI")
        Dim yedek = Yol("yedek.ctk")
        ' The old backup is deleted so the file read next can only come from this click.
        IO.File.Delete(yedek)
        Dim frm As New Frm11Yedekleme
        frm.Show()
        Cevapla(Sub() frm.BtnYedekle.PerformClick(), dosya:=yedek)
        Assert.Equal("Yedekli", Satırlar("select adi from firma", "yedek.ctk").Single()(0))
        frm.Close()
        ' The firm is deleted from the live database so the name returned below can only come from
        ' the backup.
        Sql("delete from firma")
        Assert.Equal("Yedekli", GeriYükle(yedek))
    End Sub

    ''' <summary>Restores the database from dosya in the restore window and gives the name of its firm, read through the program's connection.</summary>
    Private Function GeriYükle(ByVal dosya As String) As String
        Dim geri As New Frm11GeriYükleme
        geri.Show()
        Cevapla(Sub() geri.BtnYedekle.PerformClick(), dosya:=dosya)
        Assert.Equal("Veritabanı geri yükleme işlemi tamamlandı.", Mesajlar.Last())
        geri.Close()
        Dim rs As New ADODB.Recordset
        ' Reading through conn checks that, after the restore, the program's own connection sees
        ' the restored rows.
        rs.Open("select * from firma", conn)
        Return rs.Fields("adi").Value
    End Function

    <Fact>
    Sub Yedek_ve_geri_yükleme_hatası_veritabanını_açık_ve_yerinde_bırakır()
        TazeVeritabanı()
        FirmaEkle("F1", "Canlı", "ALICI")
        Dim frm As New Frm11Yedekleme
        frm.Show()
        ' The folder "yok" is never created, so writing the backup there fails.
        Cevapla(Sub() frm.BtnYedekle.PerformClick(), dosya:=Yol("yok") & "/yedek.ctk")
        Assert.StartsWith("HATA OLUŞTU", Mesajlar.Last())
        Assert.Equal(ADODB.ObjectStateEnum.adStateOpen, conn.State)
        ' A backup is made onto the live database file itself, and restoring from that same file
        ' must still give back "Canlı".
        Cevapla(Sub() frm.BtnYedekle.PerformClick(), dosya:=Yol("datacari.mdb"))
        Assert.Equal("Veritabanı Yedekleme İşlemi Tamamlandı.", Mesajlar.Last())
        frm.Close()
        Assert.Equal("Canlı", GeriYükle(Yol("datacari.mdb")))
    End Sub
End Class
