''' <summary>Guarantees: the overview of firms, its report, a firm's guarantees, their editor, statement and payment.</summary>
Public Class TeminatTestleri

    ''' <summary>
    ''' Every guarantee is cash. Its transaction type is BORÇ when a debit amount is given and
    ''' ALACAK otherwise, and the date is stored as short-date text.
    ''' </summary>
    Private Sub Teminat(ByVal kod As String, ByVal firmakod As String, ByVal firmaadı As String, ByVal borç As String, ByVal alacak As String, ByVal tarih As Date)
        Sql("insert into Teminatlar (teminatkod, firmakod, firmaadı, teminattürü, islemtarihi, ödemetürü, ihaleno, borçtutarı, alacaktutarı, açıklama, ödenmedurumu, islemtürü, ödemekodu) values (?, ?, ?, 'NAKİT', ?, 'NAKİT', 'İ-1', ?, ?, '', '', ?, '')",
            kod, firmakod, firmaadı, tarih.ToShortDateString(), borç, alacak, If(borç <> "", "BORÇ", "ALACAK"))
    End Sub

    ''' <summary>
    ''' S1 has debit 1000 and credit 400, a balance of 600. S2's debit and credit of 50 cancel to
    ''' zero, and S3 has no guarantees. S1 alone gets the IBAN and tax number that the payment-card
    ''' test reads back.
    ''' </summary>
    Private Sub Veriler()
        TazeVeritabanı()
        FirmaEkle("S1", "Alfa", "SATICI")
        FirmaEkle("S2", "Beta", "ALICI")
        FirmaEkle("S3", "Gama", "SATICI")
        Sql("update firma set ibanno='TR01', vergino='123' where kodu='S1'")
        Teminat("TM00001", "S1", "Alfa", "1000", "", New Date(2026, 1, 10))
        Teminat("TM00002", "S1", "Alfa", "", "400", New Date(2026, 2, 10))
        Teminat("TM00003", "S2", "Beta", "50", "", New Date(2026, 1, 5))
        Teminat("TM00004", "S2", "Beta", "", "50", New Date(2026, 1, 6))
    End Sub

    <Fact>
    Sub Genel_bakış_firma_bakiyeleri_grafik_arama_ve_firma_teminatlarını_açar()
        Veriler()
        Dim frm As New Frm04TeminatTakibi
        frm.Show()
        With frm.GridFirmalar
            ' Columns are row number, code, name, debit total, credit total and balance, here 1000
            ' − 400 = 600.
            Assert.Equal({"1", "S1", "Alfa", "1.000,00", "400,00", "600,00"}, Enumerable.Range(0, 6).Select(Function(i) CStr(.Rows(0).Cells(i).Value)))
            Assert.Equal("0,00", .Rows(1).Cells(5).Value)
            ' Each of the three firms gets a chart point, including S3 with nothing recorded. The
            ' legend carries the overall balance, 600 + 0 + 0.
            Assert.Equal(3, frm.Chart1.Series(0).Points.Count)
            Assert.Equal("TEMİNAT BAKİYE: 600,00", frm.Chart1.Legends(0).Title)
            ' Search hides rows rather than removing them. "g" matches only Gama, whose capital G
            ' shows the match ignores case.
            frm.TxtArama.Text = "g"
            Assert.Equal({"Gama"}, .Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).Select(Function(r) CStr(r.Cells(2).Value)))
            frm.TxtArama.Text = ""
            ' S1 is made current so the firm form opened by the edit button is built for it.
            .CurrentCell = .Rows(0).Cells(1)
        End With
        Dim açılan As String = Nothing
        ' The handler closes the modal form after reading its firm box; otherwise PerformClick
        ' would not return.
        Cevapla(Sub() frm.BtnDüzenle.PerformClick(), diyalog:=Sub(f)
                                                                    açılan = CType(f, Frm04TeminatFirma).CBoxFirma.Text
                                                                    f.Close()
                                                                End Sub)
        Assert.Equal("S1-Alfa", açılan)
        frm.Close()
    End Sub

    <Fact>
    Sub Boş_genel_bakışta_başlık_tıklaması_bir_şey_yapmaz()
        TazeVeritabanı()
        Dim frm As New Frm04TeminatTakibi
        frm.Show()
        ' This runs without Cevapla, so any message box raised on an empty grid would stay open.
        BaşlığaTıkla(frm.GridFirmalar)
        Assert.Equal(0, frm.Chart1.Series(0).Points.Count)
        frm.Close()
    End Sub

    <Fact>
    Sub Rapor_seçime_ve_sıfır_bakiyeye_göre_pdf_grafik_ve_excel()
        Veriler()
        ' Gama gets a credit of 30, giving it a non-zero balance, unlike Beta.
        Teminat("TM00005", "S3", "Gama", "", "30", New Date(2026, 3, 1))
        Dim frm As New Frm04TeminatTakibi
        frm.Show()
        Dim rapor = Yol("caridemorapor.pdf")
        ' Each run deletes the old PDF, clicks print, sets the dialog's options through ayar and
        ' confirms with OK. PdfYaz absorbs the failure to open the written file.
        Dim raporla = Sub(ayar As Action(Of Frm02CariAlisListeYazdır))
                          IO.File.Delete(rapor)
                          Cevapla(Sub() PdfYaz(Sub() frm.BtnYazdır.PerformClick()), diyalog:=Sub(f)
                                                                                                  ayar(f)
                                                                                                  CType(f, Frm02CariAlisListeYazdır).BtnOK.PerformClick()
                                                                                              End Sub)
                      End Sub
        raporla(Sub(d)
                    d.RbtnRPRpdf.Checked = True
                    d.RbtnPDFtablo.Checked = True
                    d.RbtnTBL1.Checked = True
                    ' Excluding zero balances drops Beta, while Alfa and Gama remain.
                    d.CboxBakiyeSıfır.Checked = True
                End Sub)
        Dim metin = PdfMetni(rapor)
        Assert.Contains("Alfa", metin)
        Assert.Contains("Gama", metin)
        Assert.DoesNotContain("Beta", metin)
        raporla(Sub(d)
                    d.RbtnRPRpdf.Checked = True
                    d.RbtnPDFtablo.Checked = True
                    ' This table choice lists Alfa and the zero-balance Beta but leaves Gama out.
                    d.RbtnTBL5.Checked = True
                End Sub)
        metin = PdfMetni(rapor)
        Assert.Contains("Alfa", metin)
        Assert.Contains("Beta", metin)
        Assert.DoesNotContain("Gama", metin)
        raporla(Sub(d)
                    d.RbtnRPRpdf.Checked = True
                    d.RBtnPDFgrafik.Checked = True
                End Sub)
        ' For the chart variant only the file's existence is checked.
        Assert.True(IO.File.Exists(rapor))
        raporla(Sub(d) d.RbtnRPRxls.Checked = True)
        Assert.Contains(Mesajlar, Function(m) m.Contains("DEMO"))
        frm.Close()
    End Sub

    Private Function FirmaAç() As Frm04TeminatFirma
        Veriler()
        ' The firm form is opened straight for S1, bypassing the overview.
        Dim frm As New Frm04TeminatFirma("S1", "Alfa")
        frm.Show()
        Return frm
    End Function

    <Fact>
    Sub Firma_teminatları_yürüyen_bakiye_toplamlar_ve_grafik()
        Dim frm = FirmaAç()
        With frm.GridTeminatlar
            ' Only S1's two guarantees are listed. Column 7 holds the running balance: 1000, then
            ' 1000 − 400 = 600.
            Assert.Equal({"TM00001", "TM00002"}, .Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
            Assert.Equal({"1.000,00", "600,00"}, .Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(7).Value)))
        End With
        Assert.Equal({"1.000,00", "400,00", "600,00"}, {frm.LBLborçBakiye.Text, frm.LBLalacakBakiye.Text, frm.LBLtoplamBakiye.Text})
        ' The chart plots each row's own amount, not the running balance.
        Assert.Equal({1000.0, 400.0}, frm.ChartTeminat.Series(0).Points.Select(Function(p) p.YValues(0)))
        frm.Close()
    End Sub

    <Fact>
    Sub Tarihsiz_teminat_listelenir_sayı_olmayan_tutar_kalır_kayıt_hatası_geri_alınır()
        Veriler()
        ' An undated debit of 5 for S1 checks that a blank date neither breaks loading nor drops
        ' the row.
        Sql("insert into Teminatlar (teminatkod, firmakod, firmaadı, islemtarihi, borçtutarı, islemtürü) values ('TM00009', 'S1', 'Alfa', '', '5', 'BORÇ')")
        Dim frm As New Frm04TeminatFirma("S1", "Alfa")
        ' Show is wrapped in Cevapla so any message would be answered and recorded. An empty
        ' Mesajlar then proves none appeared.
        Cevapla(Sub() frm.Show())
        Assert.Empty(Mesajlar)
        Assert.Equal(3, frm.GridTeminatlar.Rows.Count)
        ' The undated row still counts toward the total: 600 + 5 = 605.
        Assert.Equal("605,00", frm.LBLtoplamBakiye.Text)
        Seç(frm.GridTeminatlar, "TM00001")
        Dim tutar As String = Nothing
        Cevapla(Sub() frm.BtnSec.PerformClick(), diyalog:=Sub(f)
                                                               Dim d As Frm04TeminatDüzenle = f
                                                               d.TxtBorçTutarı.Text = "yok"
                                                               ' Losing focus with non-numeric text leaves the text
                                                               ' unchanged instead of formatting it.
                                                               OlayıTetikle(d.TxtBorçTutarı, "OnLostFocus", EventArgs.Empty)
                                                               tutar = d.TxtBorçTutarı.Text
                                                               d.BtnKaydet.PerformClick()
                                                               d.Close()
                                                           End Sub)
        Assert.Equal("yok", tutar)
        ' The failed save reports one message starting with "HATA OLUŞTU", and the stored debit
        ' stays at 1000.
        Assert.StartsWith("HATA OLUŞTU", Mesajlar.Single())
        Assert.Equal("1000", Satırlar("select borçtutarı from Teminatlar where teminatkod='TM00001'").Single()(0))
        frm.Close()
    End Sub

    <Fact>
    Sub Teminat_eklenir_düzenlenir_ve_silinir()
        Dim frm = FirmaAç()
        Cevapla(Sub() frm.BtnYeni.PerformClick(), diyalog:=Sub(f)
                                                                Dim d As Frm04TeminatDüzenle = f
                                                                ' The display-formatted amount 2.500,75 is stored as
                                                                ' 2500,75. The new code follows the four existing
                                                                ' ones as TM00005.
                                                                d.TxtBorçTutarı.Text = "2.500,75"
                                                                d.TxtİhaleNoBorc.Text = "İ-9"
                                                                d.BtnKaydet.PerformClick()
                                                            End Sub)
        Assert.Equal({"TM00005", "S1", "Alfa", "BORÇ", "2500,75"}, Satırlar("select teminatkod, firmakod, firmaadı, islemtürü, borçtutarı from Teminatlar where ihaleno='İ-9'").Single())
        ' The grid reloads with S1's two earlier guarantees plus the new one.
        Assert.Equal(3, frm.GridTeminatlar.Rows.Count)
        Seç(frm.GridTeminatlar, "TM00002")
        Dim okunan As String = Nothing
        Cevapla(Sub() frm.BtnSec.PerformClick(), diyalog:=Sub(f)
                                                               Dim d As Frm04TeminatDüzenle = f
                                                               ' The editor shows the stored 400 formatted as
                                                               ' 400,00. Saving 450 keeps the type ALACAK.
                                                               okunan = d.TxtAlacakTutarı.Text
                                                               d.TxtAlacakTutarı.Text = "450"
                                                               d.BtnKaydet.PerformClick()
                                                           End Sub)
        Assert.Equal("400,00", okunan)
        Assert.Equal({"ALACAK", "450"}, Satırlar("select islemtürü, alacaktutarı from Teminatlar where teminatkod='TM00002'").Single())
        Seç(frm.GridTeminatlar, "TM00001")
        ' The watcher records the chart's values at each redraw. After the delete it should hold
        ' only the two remaining amounts.
        Dim ekrandaki = Grafikİzle(frm.ChartTeminat)
        Cevapla(Sub() frm.BtnSil.PerformClick(), "Yes")
        Assert.Empty(Satırlar("select * from Teminatlar where teminatkod='TM00001'"))
        Assert.Equal(2, frm.GridTeminatlar.Rows.Count)
        Assert.Equal({2500.75, 450.0}, ekrandaki())
        frm.Close()
    End Sub

    <Fact>
    Sub Extre_pdfe_yazılır_excel_durur()
        Dim frm = FirmaAç()
        Dim rapor = Yol("caridemorapor.pdf")
        IO.File.Delete(rapor)
        Cevapla(Sub() PdfYaz(Sub() frm.MenuPDF.PerformClick()))
        Dim metin = PdfMetni(rapor)
        Assert.Contains("TM00001", metin)
        ' The statement covers S1 only; TM00003 belongs to S2.
        Assert.DoesNotContain("TM00003", metin)
        Cevapla(Sub() frm.MenuXLS.PerformClick())
        Assert.Contains(Mesajlar, Function(m) m.Contains("DEMO"))
        frm.Close()
    End Sub

    <Fact>
    Sub Ödeme_kartına_gönderilen_teminat_işaretlenir_ve_ikinci_kez_reddedilir()
        Dim frm = FirmaAç()
        ' An existing ÖDM00001 makes the newly created payment take ÖDM00002.
        Sql("insert into ödemeler (ödemekodu) values ('ÖDM00001')")
        Seç(frm.GridTeminatlar, "TM00002")
        ' Sending the credit guarantee creates a payment on the dialog's date of 15.03.2026. It
        ' copies the firm's IBAN and tax number, with 400,00 as the amount including VAT.
        Cevapla(Sub() frm.ALACAKToolStripMenuItem.PerformClick(), diyalog:=AddressOf ÖdemeTarihiGir)
        Assert.Equal({"15.03.2026", "S1", "Alfa", "TR01", "123", "400,00"}, Satırlar("select ödemetarihi, firmakod, firmaadı, firmaiban, firmavergino, kdvdahiltutar from ödemeler where ödemekodu='ÖDM00002'").Single())
        ' The guarantee is marked paid on that date and linked to the new payment code.
        Assert.Equal({"ÖDENDİ-15.03.2026", "ÖDM00002"}, Satırlar("select ödenmedurumu, ödemekodu from Teminatlar where teminatkod='TM00002'").Single())
        Seç(frm.GridTeminatlar, "TM00002")
        ' A second send, even through the debit item, is refused with a message containing
        ' "aktarılmış", and no payment row is added.
        Cevapla(Sub() frm.BORÇToolStripMenuItem.PerformClick(), diyalog:=AddressOf ÖdemeTarihiGir)
        Assert.Contains("aktarılmış", Mesajlar.Single())
        Assert.Equal(2, Satırlar("select * from ödemeler").Count)
        frm.Close()
    End Sub
End Class
