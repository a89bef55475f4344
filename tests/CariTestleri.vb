''' <summary>The current-account module: overview, approvals, reports, account card, entries and payments.</summary>
Public Class CariTestleri

    ''' <summary>
    ''' No dates are given; balances are S1 100 − 250,5 = −150,5, S2 +50, and buyer A1 with debt 70.
    ''' </summary>
    Private Sub İkiSatıcıBirAlıcı()
        TazeVeritabanı()
        FirmaEkle("S1", "Alfa", "SATICI")
        FirmaEkle("S2", "Beta", "SATICI")
        FirmaEkle("A1", "Gama", "ALICI")
        CariEkle("CK00001", "S1", "Alfa", "100", "")
        CariEkle("CK00002", "S1", "Alfa", "", "250,5")
        CariEkle("CK00003", "S2", "Beta", "50", "")
        CariEkle("CK00004", "A1", "Gama", "70", "")
    End Sub

    Private Function Açık() As Frm02CariKartlar
        Dim frm As New Frm02CariKartlar
        frm.Show()
        Return frm
    End Function

    <Fact>
    Sub Genel_bakış_firma_toplamlarını_grafikleri_ve_aramayı_gösterir()
        İkiSatıcıBirAlıcı()
        Dim frm = Açık()
        With frm.GridSatıcılar
            Assert.Equal(8, .ColumnCount)
            ' Columns are row number, code, name, debt, credit and balance; S1 reads 100,00 −
            ' 250,50 = −150,50.
            Assert.Equal({"1", "S1", "Alfa", "100,00", "250,50", "-150,50"}, Enumerable.Range(0, 6).Select(Function(i) CStr(.Rows(0).Cells(i).Value)))
            ' S1's row, whose balance is negative, is coloured LightPink.
            Assert.Equal(Color.LightPink, .Rows(0).DefaultCellStyle.BackColor)
            Assert.Equal("50,00", .Rows(1).Cells(5).Value)
            ' Chart1 has one point per seller, so two.
            Assert.Equal(2, frm.Chart1.Series(0).Points.Count)
            ' The legend sums the sellers' balances: −150,50 + 50,00 = −100,50.
            Assert.Equal("BAKİYE: -100,50", frm.Chart3.Legends(0).Title)
            ' The lowercase search "be" keeps "Beta" and hides "Alfa", so case does not matter.
            frm.TxtAramaAlış.Text = "be"
            Assert.False(.Rows(0).Visible)
            Assert.True(.Rows(1).Visible)
        End With
        Dim kart As String = Nothing
        frm.GridSatıcılar.CurrentCell = frm.GridSatıcılar.Rows(1).Cells(1)
        Cevapla(Sub() frm.BtnDüzenle.PerformClick(), diyalog:=Sub(f)
                                                                    ' The card for the selected row opens with the firm
                                                                    ' box set to code and name joined by a hyphen.
                                                                    kart = CType(f, Frm02CariKart0).CBoxFirma.Text
                                                                    f.Close()
                                                                End Sub)
        Assert.Equal("S2-Beta", kart)
        ' The second tab shows buyers: only Gama, and a Chart4 legend with its debt of 70,00.
        frm.TabControlDurum.SelectedIndex = 1
        Assert.Equal("Gama", frm.GridAlıcılar.Rows.Cast(Of DataGridViewRow).Single().Cells(2).Value)
        Assert.Equal("BORÇ: 70,00", frm.Chart4.Legends(0).Title)
        frm.Close()
    End Sub

    <Fact>
    Sub Boş_genel_bakışta_başlık_tıklaması_bir_şey_yapmaz()
        TazeVeritabanı()
        Dim frm = Açık()
        ' Clicking a column header on an empty grid must not throw and must leave the chart with
        ' no points.
        BaşlığaTıkla(frm.GridSatıcılar)
        BaşlığaTıkla(frm.GridAlıcılar)
        Assert.Equal(0, frm.Chart1.Series(0).Points.Count)
        frm.Close()
    End Sub

    <Fact>
    Sub Onay_kutuları_firma_başına_ve_toplu_kaydedilir()
        İkiSatıcıBirAlıcı()
        Dim frm = Açık()
        ' Clicking column 7, the last of the eight, on row 1 saves "EVET" in tkysonay for S2 only.
        HücreOlayı(frm.GridSatıcılar, "OnCellClick", 7, 1)
        Assert.Equal({"S1|", "S2|EVET"}, Satırlar("select kodu, tkysonay from firma where durumu='SATICI' order by kodu").Select(Function(s) String.Join("|", s)))
        ' The bulk box writes borcuyoktur for every seller at once; unticking clears it back to
        ' empty for all of them.
        frm.CBoxBorcuYokturAlış.Checked = True
        Assert.Equal({"S1|EVET", "S2|EVET"}, Satırlar("select kodu, borcuyoktur from firma where durumu='SATICI' order by kodu").Select(Function(s) String.Join("|", s)))
        frm.CBoxBorcuYokturAlış.Checked = False
        Assert.Equal({"", ""}, Satırlar("select borcuyoktur from firma where durumu='SATICI'").Select(Function(s) s(0)))
        frm.Close()
    End Sub

    ''' <summary>
    ''' Opens the print dialog, lets ayar pick the options, then confirms with OK.
    ''' </summary>
    Private Sub Raporla(ByVal frm As Frm02CariKartlar, ByVal ayar As Action(Of Frm02CariAlisListeYazdır))
        Cevapla(Sub() frm.BtnYazdır.PerformClick(), diyalog:=Sub(f)
                                                                   Dim d As Frm02CariAlisListeYazdır = f
                                                                   ayar(d)
                                                                   d.BtnOK.PerformClick()
                                                               End Sub)
    End Sub

    <Fact>
    Sub Rapor_seçime_göre_firmaları_pdf_tablosuna_yazar()
        İkiSatıcıBirAlıcı()
        ' With only S2 approved, option TBL3 prints Beta alone, while TBL2 finds no rows.
        Sql("update firma set tkysonay='EVET' where kodu='S2'")
        Dim frm = Açık()
        Dim rapor = Yol("caridemorapor.pdf")
        IO.File.Delete(rapor)
        Raporla(frm, Sub(d)
                         d.RbtnRPRpdf.Checked = True
                         d.RbtnPDFtablo.Checked = True
                         d.RbtnTBL3.Checked = True
                     End Sub)
        Dim metin = PdfMetni(rapor)
        Assert.Contains("Beta", metin)
        Assert.DoesNotContain("Alfa", metin)
        IO.File.Delete(rapor)
        Raporla(frm, Sub(d)
                         d.RbtnRPRpdf.Checked = True
                         d.RbtnPDFtablo.Checked = True
                         d.RbtnTBL2.Checked = True
                     End Sub)
        Assert.Equal("Geçerli seçim için yazdırılacak veri yok.", Mesajlar.Single())
        ' When there is no data, a message is shown and no report file is written.
        Assert.False(IO.File.Exists(rapor))
        frm.Close()
    End Sub

    <Fact>
    Sub Damga_resmi_yoksa_rapor_verilmez_ve_dosyası_açık_kalmaz()
        İkiSatıcıBirAlıcı()
        Dim frm = Açık()
        Dim rapor = Yol("caridemorapor.pdf")
        IO.File.Delete(rapor)
        IO.File.WriteAllText(rapor, "")
        ' The stamp image ctk.jpg is renamed away so that the report runs without it.
        IO.File.Move(Yol("ctk.jpg"), Yol("ctk.yok"))
        Try
            Raporla(frm, Sub(d)
                             d.RbtnRPRpdf.Checked = True
                             d.RbtnPDFtablo.Checked = True
                         End Sub)
        Finally
            ' The image is put back in Finally so later tests have it even if this one fails.
            IO.File.Move(Yol("ctk.yok"), Yol("ctk.jpg"))
        End Try
        Assert.Contains(Mesajlar, Function(m) m.Contains("DEMO"))
        ' Opening with FileShare.None throws if the program still holds the file, so this proves
        ' it was released.
        IO.File.Open(rapor, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None).Close()
        frm.Close()
    End Sub

    <Fact>
    Sub Rapor_grafikleri_pdfe_yazar_excel_durur()
        İkiSatıcıBirAlıcı()
        Dim frm = Açık()
        Dim rapor = Yol("caridemorapor.pdf")
        IO.File.Delete(rapor)
        Raporla(frm, Sub(d)
                         d.RbtnRPRpdf.Checked = True
                         d.RBtnPDFgrafik.Checked = True
                     End Sub)
        Dim okuyucu As New iTextSharp.text.pdf.PdfReader(rapor)
        ' The chart report is expected to have three pages; the reader is closed so the file is
        ' freed for later tests.
        Assert.Equal(3, okuyucu.NumberOfPages)
        okuyucu.Close()
        Raporla(frm, Sub(d) d.RbtnRPRxls.Checked = True)
        Assert.Contains(Mesajlar, Function(m) m.Contains("DEMO"))
        frm.Close()
    End Sub

    <Fact>
    Sub Genel_bakıştan_firma_eklenir()
        İkiSatıcıBirAlıcı()
        Dim frm = Açık()
        Cevapla(Sub() frm.BtnFirmaEkle.PerformClick(), diyalog:=Sub(f)
                                                                      Dim kart As Frm01FirmaKartı = f
                                                                      kart.TxtFirmaKodu.Text = "A2"
                                                                      kart.TxtFirmaAdi.Text = "Delta"
                                                                      ' No status is chosen on the card, so the new firm
                                                                      ' is expected to be saved as a buyer (ALICI).
                                                                      kart.BtnKaydet.PerformClick()
                                                                  End Sub)
        ' After saving, the overview reloads, so Delta appears in the buyers grid without
        ' reopening the form.
        Assert.Contains(frm.GridAlıcılar.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(2).Value = "Delta")
        Assert.Equal("ALICI", Satırlar("select durumu from firma where kodu='A2'").Single()(0))
        frm.Close()
    End Sub
End Class
