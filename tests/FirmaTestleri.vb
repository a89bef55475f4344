''' <summary>The firm module: list, card, delete, import and the list's reports.</summary>
Public Class FirmaTestleri

    <Fact>
    Sub Liste_durumuna_göre_renklenir_ve_arama_eşleşmeyenleri_gizler()
        TazeVeritabanı()
        FirmaEkle("F1", "Akın Ltd", "ALICI")
        FirmaEkle("F2", "Bakır AŞ", "SATICI")
        Dim frm As New Frm01Firmalar
        frm.Show()
        With frm.GridFirmalar
            Assert.Equal(2, .Rows.Count)
            Assert.Equal("Akın Ltd", .Rows(0).Cells(2).Value)
            ' Row colour follows status: ALICI is AliceBlue and SATICI is LightGoldenrodYellow.
            Assert.Equal(Color.AliceBlue, .Rows(0).DefaultCellStyle.BackColor)
            Assert.Equal(Color.LightGoldenrodYellow, .Rows(1).DefaultCellStyle.BackColor)
            ' "Bakır AŞ" contains "ak" inside its name yet is hidden, so a match needs more than
            ' the text appearing anywhere in the name.
            frm.TxtArama.Text = "ak"
            Assert.True(.Rows(0).Visible)
            Assert.False(.Rows(1).Visible)
        End With
        frm.Close()
    End Sub

    <Fact>
    Sub Kart_yeni_firmayı_kaydeder()
        TazeVeritabanı()
        ' The card opens in new mode with ALICI, but the radio button set below overrides that to
        ' SATICI.
        Dim kart As New Frm01FirmaKartı("", "", "YENİ", "ALICI")
        kart.Show()
        ' The spaces around the code are expected to be trimmed, so the stored code is "F9".
        kart.TxtFirmaKodu.Text = " F9 "
        kart.TxtFirmaAdi.Text = "Yeni Firma"
        kart.Txtil.Text = "Ankara"
        kart.RBtnSatici.Checked = True
        Cevapla(Sub() kart.BtnKaydet.PerformClick())
        Assert.Equal({"F9", "Yeni Firma", "Ankara", "SATICI"}, Satırlar("select kodu, adi, il, durumu from firma").Single())
        Assert.Equal({"KAYIT TAMAMLANDI."}, Mesajlar)
    End Sub

    <Fact>
    Sub Kart_beş_karakterden_uzun_kodu_reddeder()
        TazeVeritabanı()
        Dim kart As New Frm01FirmaKartı("", "", "YENİ", "ALICI")
        kart.Show()
        ' A six-character code is refused with a message, and nothing is inserted.
        kart.TxtFirmaKodu.Text = "ABCDEF"
        kart.TxtFirmaAdi.Text = "Uzun Kodlu"
        Cevapla(Sub() kart.BtnKaydet.PerformClick())
        Assert.Equal({"Firma Kodu en fazla 5 karakter olmalı."}, Mesajlar)
        Assert.Empty(Satırlar("select * from firma"))
        kart.Close()
    End Sub

    <Fact>
    Sub Kart_yeni_adı_cari_teminat_ve_ödeme_kayıtlarına_taşır()
        TazeVeritabanı()
        FirmaEkle("F1", "Eski Ad", "ALICI")
        FirmaEkle("F2", "Başka", "ALICI")
        Sql("insert into CariKartlar (carikod, firmakod, firmaadı) values ('CK1', 'F1', 'Eski Ad'), ('CK2', 'F2', 'Başka')")
        Sql("insert into Teminatlar (teminatkod, firmakod, firmaadı) values ('TM1', 'F1', 'Eski Ad')")
        Sql("insert into ödemeler (ödemekodu, firmakod, firmaadı) values ('ÖDM1', 'F1', 'Eski Ad')")
        ' The card is given only the code, and the name is loaded from the database ("Eski Ad").
        Dim kart As New Frm01FirmaKartı("F1", "", "", "ALICI")
        kart.Show()
        Assert.Equal("Eski Ad", kart.TxtFirmaAdi.Text)
        kart.TxtFirmaAdi.Text = "Yeni Ad"
        Cevapla(Sub() kart.BtnKaydet.PerformClick())
        ' The renamed firm must show "Yeni Ad" in firma.adi and in firmaadı of its account,
        ' guarantee and payment rows.
        For Each tablo In {"firma where kodu='F1'", "CariKartlar where firmakod='F1'", "Teminatlar", "ödemeler"}
            Assert.Equal("Yeni Ad", Satırlar("select " & If(tablo.StartsWith("firma"), "adi", "firmaadı") & " from " & tablo).Single()(0))
        Next
        ' Rows of another firm (F2) keep their own name.
        Assert.Equal("Başka", Satırlar("select firmaadı from CariKartlar where firmakod='F2'").Single()(0))
    End Sub

    <Fact>
    Sub Sil_onaylanınca_seçili_firmayı_siler()
        TazeVeritabanı()
        FirmaEkle("F1", "Akın Ltd", "ALICI")
        FirmaEkle("F2", "Bakır AŞ", "SATICI")
        Dim frm As New Frm01Firmalar
        frm.Show()
        frm.GridFirmalar.CurrentCell = frm.GridFirmalar.Rows(1).Cells(1)
        ' "No" keeps both firms, and "Yes" deletes the selected row 1 (F2) from the table and from
        ' the grid.
        Cevapla(Sub() frm.BtnSil.PerformClick(), "No")
        Assert.Equal(2, Satırlar("select * from firma").Count)
        Cevapla(Sub() frm.BtnSil.PerformClick(), "Yes")
        Assert.Equal("F1", Satırlar("select kodu from firma").Single()(0))
        Assert.Equal(1, frm.GridFirmalar.Rows.Count)
        frm.Close()
    End Sub

    <Fact>
    Sub İhale_takip_dosyasından_işaretli_firmaları_aktarır()
        TazeVeritabanı()
        FirmaEkle("A1", "Eski", "SATICI")
        Dim ihale = Yol("ihale.itk")
        IO.File.WriteAllBytes(ihale, New Byte() {})
        ' The file is built as a SQLite database with its own firma table, holding A1, B2 and C3.
        Using b As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & ihale), k = b.CreateCommand()
            b.Open()
            k.CommandText = "create table firma (kodu Text, adi Text, il Text, ilce Text, adres Text, email Text, ibanno Text, vergidairesi Text, vergino Text, yetkili1 Text, tel1 Text, yetkili2 Text, tel2 Text);" &
                "insert into firma (kodu, adi, il, tel1) values ('A1', 'Birinci', 'İzmir', '555'), ('B2', 'İkinci', 'Bursa', ''), ('C3', 'Üçüncü', '', '')"
            k.ExecuteNonQuery()
        End Using
        Dim frm As New Frm01FirmaAl
        frm.Show()
        Dim metin = Yol("metin.itk")
        IO.File.WriteAllText(metin, "veritabanı değil")
        ' A text file that is not a database gives an error and leaves the path box empty.
        Cevapla(Sub() frm.BtnAc.PerformClick(), dosya:=metin)
        Assert.StartsWith("HATA OLUŞTU", Mesajlar.Single())
        Assert.Equal("", frm.TxtDosyaYolu.Text)
        Cevapla(Sub() frm.BtnAc.PerformClick(), dosya:=ihale)
        Assert.Equal(3, frm.GridFirmalar.Rows.Count)
        frm.GridFirmalar.Rows(0).Cells(1).Value = True
        frm.GridFirmalar.Rows(2).Cells(1).Value = True
        ' SeçimKontrol is called after the ticks on A1 and C3 are set in code.
        frm.SeçimKontrol()
        Cevapla(Sub() frm.BtnBilgiAl.PerformClick(), "Yes")
        ' The ticked A1 overwrites the existing "Eski" but keeps its status SATICI; C3 is inserted
        ' with empty il, tel1 and status; the unticked B2 is skipped.
        Assert.Equal({"A1|Birinci|İzmir|555|SATICI", "C3|Üçüncü|||"},
                     Satırlar("select kodu, adi, il, tel1, durumu from firma order by kodu").Select(Function(s) String.Join("|", s)))
        Assert.Equal("FİRMA BİLGİ AKTARIMI TAMAMLANDI.", Mesajlar.Last())
    End Sub

    <Fact>
    Sub Liste_raporu_demo_damgalı_pdf_yazar_excel_durur()
        TazeVeritabanı()
        FirmaEkle("F1", "Akın Ltd", "ALICI")
        FirmaEkle("F2", "Bakır AŞ", "SATICI")
        Dim rapor = Yol("caridemorapor.pdf")
        IO.File.Delete(rapor)
        Dim frm As New Frm01Firmalar
        frm.Show()
        ' Each list menu writes its PDF without a dialog: the buyer report has only Akın Ltd, and
        ' the seller report has Bakır.
        Cevapla(Sub() frm.ALICILARMÜŞTERİLERToolStripMenuItem.PerformClick())
        Dim metin = PdfMetni(rapor)
        Assert.Contains("Akın Ltd", metin)
        Assert.DoesNotContain("Bakır", metin)
        Cevapla(Sub() frm.SATICILARTEDARİKÇİLERToolStripMenuItem.PerformClick())
        Assert.Contains("Bakır", PdfMetni(rapor))
        Cevapla(Sub() frm.TÜMÜToolStripMenuItem1.PerformClick())
        ' The Excel export is refused with this single message.
        Assert.Equal({"Programı DEMO olarak çalıştırdığınız için EXCEL' e aktarma işlemi iptal edildi."}, Mesajlar)
        frm.Close()
    End Sub
End Class
