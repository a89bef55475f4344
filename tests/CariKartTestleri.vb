''' <summary>A firm's account card: its entries, their editor, the statement and sending to the payment card.</summary>
Public Class CariKartTestleri

    ''' <summary>
    ''' The tests build on this card: seller S1 with IBAN TR01 and tax number 123, debt 100 on
    ''' 05.01.2026 in CK00001, and credit 250,5 on 20.02.2026 in CK00002.
    ''' </summary>
    Private Function KartAç() As Frm02CariKart0
        TazeVeritabanı()
        FirmaEkle("S1", "Alfa", "SATICI")
        Sql("update firma set ibanno='TR01', vergino='123' where kodu='S1'")
        CariEkle("CK00001", "S1", "Alfa", "100", "", "05.01.2026")
        CariEkle("CK00002", "S1", "Alfa", "", "250,5", "20.02.2026")
        Dim kart As New Frm02CariKart0("S1", "Alfa", "ALIŞ")
        kart.Show()
        Return kart
    End Function

    <Fact>
    Sub Kart_kayıtları_yürüyen_bakiye_toplamlar_ve_grafik()
        Dim kart = KartAç()
        With kart.GridCariKartlar
            Assert.Equal(2, .Rows.Count)
            ' Column 8 holds the running balance, debt minus credit: 100 after CK00001, then 100 −
            ' 250,50 = −150,50 after CK00002.
            Assert.Equal("100,00", .Rows(0).Cells(8).Value)
            Assert.Equal("-150,50", .Rows(1).Cells(8).Value)
        End With
        ' The totals use a comma and two decimals: debt 100,00, credit 250,50, and balance 100 −
        ' 250,50 = −150,50.
        Assert.Equal({"100,00", "250,50", "-150,50"}, {kart.LBLborçBakiye.Text, kart.LBLalacakBakiye.Text, kart.LBLtoplamBakiye.Text})
        ' The chart has two points, the debt total and then the credit total.
        Assert.Equal({100.0, 250.5}, kart.ChartCari.Series(0).Points.Select(Function(p) p.YValues(0)))
        kart.Close()
    End Sub

    <Fact>
    Sub Kart_tireli_firma_adını_tarihsiz_kaydı_ve_açıklamayı_gösterir()
        TazeVeritabanı()
        ' The firm name contains a hyphen, the same character that joins code and name in the firm
        ' box, for example "S2-Beta".
        FirmaEkle("S1", "Alfa-Beta", "SATICI")
        CariEkle("CK00001", "S1", "Alfa-Beta", "100", "", "05.01.2026")
        ' CK00002 has no date; opening the card must raise no message and must still list it.
        CariEkle("CK00002", "S1", "Alfa-Beta", "", "40", "")
        Sql("update CariKartlar set açıklama='Fatura' where carikod='CK00002'")
        Dim kart As New Frm02CariKart0("S1", "Alfa-Beta", "ALIŞ")
        Cevapla(Sub() kart.Show())
        Assert.Empty(Mesajlar)
        With kart.GridCariKartlar
            Assert.Equal({"CK00001", "CK00002"}, .Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
            Assert.Equal("Fatura", .Rows(1).Cells(9).Value)
        End With
        ' Total balance is 100 − 40 = 60,00.
        Assert.Equal("60,00", kart.LBLtoplamBakiye.Text)
        Dim ilk As Date
        Cevapla(Sub() kart.BtnCariExtre.PerformClick(), diyalog:=Sub(f)
                                                                       ilk = CType(f, Frm02CariKartYazdir).DTPtarih1.Value
                                                                       f.Close()
                                                                   End Sub)
        ' The statement dialog's first date starts at the earliest dated entry, 05.01.2026, and
        ' the undated entry does not move it; only the day is compared.
        Assert.Equal(New Date(2026, 1, 5), ilk.Date)
        kart.Close()
    End Sub

    <Fact>
    Sub Yeni_kayıt_sıradaki_kodu_alır_ve_tutarı_sayı_olarak_saklar_düzenleme_yerine_yazar()
        Dim kart = KartAç()
        Dim ekrandaki = Grafikİzle(kart.ChartCari)
        Cevapla(Sub() kart.BtnYeni.PerformClick(), diyalog:=Sub(f)
                                                                 Dim d As Frm02CariKartAlisDüzenle = f
                                                                 ' The amount is typed with a dot for thousands and a
                                                                 ' " TL" suffix; it is expected to be stored as the
                                                                 ' plain number 1234,56.
                                                                 d.TxtBorçTutarı.Text = "1.234,56 TL"
                                                                 d.BtnKaydet.PerformClick()
                                                             End Sub)
        ' The new entry takes the next code after the highest one, CK00002 → CK00003.
        Assert.Equal({"BORÇ", "1234,56"}, Satırlar("select islemtürü, borçtutarı from CariKartlar where carikod='CK00003'").Single())
        Assert.Equal(3, kart.GridCariKartlar.Rows.Count)
        ' Debt total is now 100 + 1234,56 = 1334,56, and the credit total is still 250,5.
        Assert.Equal({1334.56, 250.5}, ekrandaki())
        Seç(kart.GridCariKartlar, "CK00001")
        Dim okunan As String = Nothing
        Cevapla(Sub() kart.BtnSec.PerformClick(), diyalog:=Sub(f)
                                                                 Dim d As Frm02CariKartAlisDüzenle = f
                                                                 okunan = d.TxtBorçTutarı.Text
                                                                 d.RBtnAlacak.Checked = True
                                                                 d.TxtAlacakTutarı.Text = "80"
                                                                 d.BtnKaydet.PerformClick()
                                                             End Sub)
        ' The editor shows the stored amount 100 formatted as "100,00".
        Assert.Equal("100,00", okunan)
        ' Saving an edit rewrites the same carikod as a credit of 80 rather than adding a row.
        Assert.Equal({"ALACAK", "80"}, Satırlar("select islemtürü, alacaktutarı from CariKartlar where carikod='CK00001'").Single())
        Seç(kart.GridCariKartlar, "CK00002")
        Cevapla(Sub() kart.BtnSec.PerformClick(), diyalog:=Sub(f)
                                                                 Dim d As Frm02CariKartAlisDüzenle = f
                                                                 d.TxtAlacakTutarı.Text = "yok"
                                                                 d.BtnKaydet.PerformClick()
                                                                 ' After the failed save the editor is closed by
                                                                 ' hand.
                                                                 d.Close()
                                                             End Sub)
        Assert.StartsWith("HATA OLUŞTU", Mesajlar.Single())
        ' A non-numeric amount gives an error message and leaves the stored entry exactly as it
        ' was.
        Assert.Equal({"ALACAK", "250,5"}, Satırlar("select islemtürü, alacaktutarı from CariKartlar where carikod='CK00002'").Single())
        kart.Close()
    End Sub

    <Fact>
    Sub Kayıt_onaylanınca_silinir()
        Dim kart = KartAç()
        Seç(kart.GridCariKartlar, "CK00002")
        ' "Yes" answers the delete confirmation; afterwards both the table and the grid lose the
        ' row.
        Cevapla(Sub() kart.BtnSil.PerformClick(), "Yes")
        Assert.Equal("CK00001", Satırlar("select carikod from CariKartlar").Single()(0))
        Assert.Equal(1, kart.GridCariKartlar.Rows.Count)
        kart.Close()
    End Sub

    <Fact>
    Sub Extre_tarih_aralığındaki_kayıtları_pdfe_yazar_excel_durur()
        Dim kart = KartAç()
        Dim rapor = Yol("caridemorapor.pdf")
        IO.File.Delete(rapor)
        Dim aralık = Sub(d As Frm02CariKartYazdir, pdf As Boolean)
                         d.DTPtarih1.Value = New Date(2026, 1, 1)
                         d.DTPtarih2.Value = New Date(2026, 1, 31)
                         d.RbtnRPRpdf.Checked = pdf
                         d.RbtnRPRxls.Checked = Not pdf
                         d.BtnOK.PerformClick()
                     End Sub
        ' The January 2026 range includes CK00001 (05.01) but not CK00002 (20.02), which the PDF
        ' text checks confirm.
        Cevapla(Sub() PdfYaz(Sub() kart.BtnCariExtre.PerformClick()), diyalog:=Sub(f) aralık(f, True))
        Dim metin = PdfMetni(rapor)
        Assert.Contains("CK00001", metin)
        Assert.DoesNotContain("CK00002", metin)
        ' The Excel choice is expected to end in a message containing "DEMO" rather than a file.
        Cevapla(Sub() kart.BtnCariExtre.PerformClick(), diyalog:=Sub(f) aralık(f, False))
        Assert.Contains(Mesajlar, Function(m) m.Contains("DEMO"))
        kart.Close()
    End Sub

    <Fact>
    Sub Ödeme_kartına_gönderilen_kayıt_işaretlenir_ve_ikinci_kez_reddedilir()
        Dim kart = KartAç()
        Seç(kart.GridCariKartlar, "CK00001")
        ' ÖdemeTarihiGir answers the payment-date dialog; both payments below carry 15.03.2026.
        Cevapla(Sub() kart.BORÇToolStripMenuItem.PerformClick(), diyalog:=AddressOf ÖdemeTarihiGir)
        Seç(kart.GridCariKartlar, "CK00002")
        Cevapla(Sub() kart.ALACAKToolStripMenuItem.PerformClick(), diyalog:=AddressOf ÖdemeTarihiGir)
        ' Each sent entry becomes one payment row numbered in send order (ÖDM00001, ÖDM00002) and
        ' copies the firm's code, name, IBAN and tax number, with its amount in two-decimal form.
        Assert.Equal({"ÖDM00001|15.03.2026|S1|Alfa|TR01|123|100,00", "ÖDM00002|15.03.2026|S1|Alfa|TR01|123|250,50"},
                     Satırlar("select ödemekodu, ödemetarihi, firmakod, firmaadı, firmaiban, firmavergino, kdvdahiltutar from ödemeler order by ödemekodu").Select(Function(s) String.Join("|", s)))
        ' The sent entry is stamped "ÖDENDİ-" plus the payment date and keeps the payment code,
        ' which links it to its payment row.
        Assert.Equal({"ÖDENDİ-15.03.2026", "ÖDM00001"}, Satırlar("select ödenmedurumu, ödemekodu from CariKartlar where carikod='CK00001'").Single())
        Seç(kart.GridCariKartlar, "CK00001")
        ' A second send of CK00001, through a different menu, is refused with one message and adds
        ' no payment row.
        Cevapla(Sub() kart.BAKİYEToolStripMenuItem.PerformClick(), diyalog:=AddressOf ÖdemeTarihiGir)
        Assert.Equal({"Seçili kart daha önce ÖDEME KARTINA aktarılmış."}, Mesajlar)
        Assert.Equal(2, Satırlar("select * from ödemeler").Count)
        kart.Close()
    End Sub
End Class
