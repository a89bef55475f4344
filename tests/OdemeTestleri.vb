''' <summary>The payment card: payments by date with their stamp duty, saving, removing and its reports.</summary>
Public Class ÖdemeTestleri

    ''' <summary>
    ''' Seeds three payments and shows the card so its grids load from them. Two payments share
    ''' 15.03.2026 and are inserted out of code order. The third falls on a later date with a base
    ''' of zero. Each call starts from a fresh database copy.
    ''' </summary>
    Private Function KartAç() As Frm03ÖdemeKarti
        TazeVeritabanı()
        Dim ödeme = Sub(kod As String, tarih As String, matrah As String, kdvdahil As String)
                        ' Stamp duty is stored empty and the payable amount as '0'. So the figures
                        ' the card shows are worked out by the card itself, not read back from the
                        ' table.
                        Sql("insert into ödemeler (ödemekodu, ödemetürü, ödemetarihi, firmakod, firmaadı, firmaiban, firmavergino, firmafaturano, firmafaturatarihi, matrah, damgavergisi, kdvdahiltutar, ödenecektutar) values (?, 'FATURA', ?, 'S1', 'Alfa', 'TR01', '123', 'F-1', '01.03.2026', ?, '', ?, '0')",
                            kod, tarih, matrah, kdvdahil)
                    End Sub
        ödeme("ÖDM00002", "15.03.2026", "500", "590")
        ödeme("ÖDM00001", "15.03.2026", "1000", "1180")
        ödeme("ÖDM00003", New Date(2026, 4, 1).ToShortDateString(), "0", "70")
        Dim kart As New Frm03ÖdemeKarti
        kart.Show()
        Return kart
    End Function

    <Fact>
    Sub Kart_seçili_tarihin_ödemelerini_damga_vergisiyle_hesaplar_düzenleme_ve_kayıt()
        Dim kart = KartAç()
        ' One row per distinct payment date, earliest first, with the date text in column 1.
        Assert.Equal({"15.03.2026", New Date(2026, 4, 1).ToShortDateString()}, kart.GridTarihler.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
        With kart.GridÖdemeler
            ' Rows come in code order, so ÖDM00001 is first though inserted second. A base of 1000
            ' gives 9,48 duty, and the payable is 1180 − 9,48 = 1.170,52.
            Assert.Equal({"ÖDM00001", "1.000,00", "9,48", "1180", "1.170,52"}, {1, 9, 10, 11, 12}.Select(Function(i) CStr(.Rows(0).Cells(i).Value)))
            ' Only the selected date is totalled. That is 1.170,52 plus 585,26 for ÖDM00002 (590 −
            ' 4,74 on base 500), giving 1.755,78. The April payment is left out.
            Assert.Equal("1.755,78", kart.LBLtoplamÖdenecek.Text)
            .Rows(0).Cells(9).Value = "2000"
            HücreOlayı(kart.GridÖdemeler, "OnCellEndEdit", 9, 0)
            ' Doubling the base doubles the duty to 18,96, so the payable becomes 1180 − 18,96 =
            ' 1.161,04.
            Assert.Equal({"2.000,00", "18,96", "1.161,04"}, {9, 10, 12}.Select(Function(i) CStr(.Rows(0).Cells(i).Value)))
            .Rows(1).Cells(9).Value = "yok"
            HücreOlayı(kart.GridÖdemeler, "OnCellEndEdit", 9, 1)
            ' A base that is not a number counts as zero, so there is no duty and the whole 590 is
            ' payable.
            Assert.Equal({"0,00", "0,00", "590,00"}, {9, 10, 12}.Select(Function(i) CStr(.Rows(1).Cells(i).Value)))
        End With
        Cevapla(Sub() kart.BtnKaydet.PerformClick())
        ' Saving writes the recomputed amounts back in the same display format the grid shows.
        Assert.Equal({"15.03.2026", "2.000,00", "18,96", "1.161,04"}, Satırlar("select ödemetarihi, matrah, damgavergisi, ödenecektutar from ödemeler where ödemekodu='ÖDM00001'").Single())
        ' Saving updates rows in place, so the count stays at three.
        Assert.Equal(3, Satırlar("select * from ödemeler").Count)
        HücreOlayı(kart.GridTarihler, "OnCellClick", 1, 1)
        Assert.Equal("ÖDM00003", kart.GridÖdemeler.Rows.Cast(Of DataGridViewRow).Single().Cells(1).Value)
        kart.Close()
    End Sub

    <Fact>
    Sub Karttan_çıkarılan_ödeme_silinir_ve_kaynağının_işareti_kalkar()
        Dim kart = KartAç()
        Sql("insert into CariKartlar (carikod, ödenmedurumu, ödemekodu) values ('CK00001', 'ÖDENDİ-15.03.2026', 'ÖDM00001'), ('CK00002', 'ÖDENDİ-15.03.2026', 'ÖDM00002')")
        Sql("insert into Teminatlar (teminatkod, ödenmedurumu, ödemekodu) values ('TM00001', 'ÖDENDİ-15.03.2026', 'ÖDM00001')")
        ' Answering Yes to the confirmation removes the current row, ÖDM00001.
        Cevapla(Sub() kart.BtnSil.PerformClick(), "Yes")
        Assert.Equal({"ÖDM00002", "ÖDM00003"}, Satırlar("select ödemekodu from ödemeler order by ödemekodu").Select(Function(s) s(0)))
        ' Only the source rows that pointed at the removed code lose both their paid status and
        ' their payment code.
        Assert.Equal({"CK00001||", "CK00002|ÖDENDİ-15.03.2026|ÖDM00002"}, Satırlar("select carikod, ödenmedurumu, ödemekodu from CariKartlar order by carikod").Select(Function(s) String.Join("|", s)))
        Assert.Equal({"", ""}, Satırlar("select ödenmedurumu, ödemekodu from Teminatlar").Single())
        Assert.Equal("ÖDM00002", kart.GridÖdemeler.Rows.Cast(Of DataGridViewRow).Single().Cells(1).Value)
        kart.Close()
    End Sub

    <Fact>
    Sub Kart_pdf_raporu_demo_damgalı_excel_durur()
        Dim kart = KartAç()
        Dim rapor = Yol("caridemorapor.pdf")
        IO.File.Delete(rapor)
        Cevapla(Sub() PdfYaz(Sub() kart.MenuPDF.PerformClick()))
        Dim metin = PdfMetni(rapor)
        Assert.Contains("1.170,52", metin)
        Assert.Contains("585,26", metin)
        ' The report covers only the selected date, so April's 70,00 does not appear.
        Assert.DoesNotContain("70,00", metin)
        Cevapla(Sub() kart.MenuXLS.PerformClick())
        ' In demo mode the Excel export stops at this single message.
        Assert.Equal({"Programı DEMO olarak çalıştırdığınız için EXCEL' e aktarma işlemi iptal edildi."}, Mesajlar)
        kart.Close()
    End Sub
End Class
