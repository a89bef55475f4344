Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.Globalization.CultureInfo
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Frm02CariKartlar


    ''' <summary>
    ''' Builds the account list PDF from the given grid. It picks a free file name and writes an
    ''' eight-column table of the rows that pass the filter, with a running number in the first
    ''' column. It then adds a separate totals row for columns 3 to 5, closes the document, and
    ''' hands the path to AddHeaderToPDF before deleting the file.
    ''' </summary>
    Sub YazdırPDF(GridAdi As DataGridView)

        On Error GoTo hata
        Cursor = Cursors.WaitCursor


        pdfKlasörAdi = "Cari Kartlar"


        ' The path built below places the file in this folder under Application.StartupPath, so
        ' the folder has to exist before the FileStream is opened.
        KlasörOlustur(pdfKlasörAdi)


        Dsy = 0
        Dim xAdet As Integer = 0
        Dim raporAdı As String = "cari_kartlar_listesi"

        Dim dosyaAdı As String
        ' Probes suffixes from zero upward. If cari_kartlar_listesi0.pdf and
        ' cari_kartlar_listesi1.pdf already exist, the loop stops with Dsy = 2 and writes
        ' cari_kartlar_listesi2.pdf, so an earlier export is not overwritten.
        Do
            dosyaAdı = Application.StartupPath & "\" & pdfKlasörAdi & "\" & raporAdı & Dsy & ".pdf"
            If File.Exists(dosyaAdı) = False Then
                Exit Do
            End If
            Dsy += 1
        Loop

        xAdet = 6
        ' A4 page with 20 pt left, right and bottom margins and a 98 pt top margin, so every page
        ' keeps its upper band free and the table starts below it.
        Dim doc As iTextSharp.text.Document = New iTextSharp.text.Document(PageSize.A4, 20, 20, 98, 20)
        ' The writer is bound to the document before doc.Open, which is what routes the content
        ' into this file stream.
        Dim pdfAkış As New FileStream(dosyaAdı.ToString(), FileMode.Create)
        Dim writer As iTextSharp.text.pdf.PdfWriter = PdfWriter.GetInstance(doc, pdfAkış)
        ' IDENTITY_H encoding with the font embedded lets Turkish letters such as İ, Ş and Ğ
        ' render from the Tahoma file in the system fonts folder. CreateFont raises and the export
        ' ends at hata if that file is absent.
        Dim bf As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim font6 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim font2 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)

        If doc.IsOpen() = False Then doc.Open()

        ' Running number printed in the first column. It counts only rows that pass the filter: if
        ' the second of three rows is skipped, the printed rows show 1 and 2.
        Dim sayac As Integer = 1
        Dim altbilgi As String = ""
        Dim pdfhucre As New PdfPCell(New Phrase(altbilgi, font6))


        ' Eight columns to match the grid cell for cell. Cells are added in order and the table
        ' wraps after every eighth, so the grid is expected to have exactly eight columns in this
        ' order.
        Dim table As New PdfPTable(8)
        ' The table spans the page width less both margins, 595 - 20 - 20 = 555 pt on A4.
        ' LockedWidth makes the table use this absolute width.
        table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        table.LockedWidth = True
        ' Relative widths total 36. The third column gets 15/36 of 555 pt, about 231 pt, and each
        ' amount column gets 4/36, about 62 pt.
        Dim width As Single() = New Single(7) {2, 3, 15, 4, 4, 4, 2, 2}
        table.SetWidths(width)


        Dim toplamAlis As Double = 0
        Dim ToplamSatis As Double = 0
        Dim ToplamBakiye As Double = 0

        ''''''''''''''''''''''''''''''''''''  TOPLAMLAR '''''''''''''''''''''''''''''''''''''''''

        With GridAdi
            ' All cases share the same cell-writing loop and differ only in which rows they let
            ' through. A row that fails a test adds no cells, no number and nothing to the totals.
            Select Case RaporTabloSecimi
                Case "1"
                    For i As Integer = 0 To (.Rows.Count - 1)
                        ' A zero balance jumps past the whole row with GoTo. Otherwise devam1 is
                        ' reached, either by the explicit jump or by falling through when the
                        ' option is off.
                        If BakiyeSıfır = True Then

                            If Convert.ToDouble(.Rows(i).Cells(5).Value.ToString()) = 0 Then
                                GoTo baz1
                            Else
                                GoTo devam1
                            End If

                        End If

devam1:

                        ' Column 0 always shows the running number instead of the grid value.
                        ' Other columns are turned into text by concatenating with an empty
                        ' string, which also turns Nothing into "".
                        For k As Integer = 0 To (.ColumnCount - 1)
                            If k = 0 Then
                                altbilgi = sayac
                                sayac = sayac + 1
                            Else

                                altbilgi = .Rows(i).Cells(k).Value & ""
                            End If

                            ' Checkbox columns arrive as the strings "True" and "False"; false
                            ' prints as a blank cell and true prints as EVET.
                            If altbilgi = "False" Then altbilgi = ""
                            If altbilgi = "True" Then altbilgi = "EVET"

                            pdfhucre = New PdfPCell(New Phrase(altbilgi, font2))

                            pdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                            pdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                            ' Columns 3 to 5 hold amounts and are right aligned, the flag columns
                            ' 6 and 7 are centred, and all others stay left aligned.
                            If k = 3 Or k = 4 Or k = 5 Then pdfhucre.HorizontalAlignment = Element.ALIGN_RIGHT
                            If k = 6 Or k = 7 Then pdfhucre.HorizontalAlignment = Element.ALIGN_CENTER

                            pdfhucre.MinimumHeight = 18
                            pdfhucre.BorderWidth = 0.3

                            table.AddCell(pdfhucre)

                            If k = 3 Then
                                toplamAlis = toplamAlis + Convert.ToDouble(altbilgi)

                            End If

                            If k = 4 Then
                                ToplamSatis = ToplamSatis + Convert.ToDouble(altbilgi)
                            End If

                            If k = 5 Then
                                ToplamBakiye = ToplamBakiye + Convert.ToDouble(altbilgi)
                            End If


                        Next


' Jump target for rows skipped by the zero-balance check; control falls through to Next for the
' following row.
baz1:
                    Next

                ' Purchase filter: a row is printed only when its column 3 amount is above zero,
                ' so a row with zero purchases but non-zero sales is left out.
                Case "5"

                    For i As Integer = 0 To (.Rows.Count - 1)
                        If BakiyeSıfır = True Then

                            If Convert.ToDouble(.Rows(i).Cells(5).Value.ToString()) = 0 Then
                                GoTo baz5
                            Else
                                GoTo devam5
                            End If

                        End If
devam5:
                        ' Zero and negative amounts both fail this test; a purchase of -5 is
                        ' neither printed, numbered nor added to any total.
                        If Convert.ToDouble(.Rows(i).Cells(3).Value & "") > 0 Then

                            For k As Integer = 0 To (.ColumnCount - 1)
                                If k = 0 Then
                                    altbilgi = sayac
                                    sayac = sayac + 1
                                Else
                                    altbilgi = .Rows(i).Cells(k).Value & ""
                                End If

                                If altbilgi = "False" Then altbilgi = ""
                                If altbilgi = "True" Then altbilgi = "EVET"
                                pdfhucre = New PdfPCell(New Phrase(altbilgi, font2))

                                pdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                                pdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                                If k = 3 Or k = 4 Or k = 5 Then pdfhucre.HorizontalAlignment = Element.ALIGN_RIGHT
                                If k = 6 Or k = 7 Then pdfhucre.HorizontalAlignment = Element.ALIGN_CENTER

                                pdfhucre.MinimumHeight = 18
                                pdfhucre.BorderWidth = 0.3

                                table.AddCell(pdfhucre)

                                If k = 3 Then
                                    toplamAlis = toplamAlis + Convert.ToDouble(altbilgi)

                                End If

                                If k = 4 Then
                                    ToplamSatis = ToplamSatis + Convert.ToDouble(altbilgi)
                                End If


                                If k = 5 Then
                                    ToplamBakiye = ToplamBakiye + Convert.ToDouble(altbilgi)
                                End If


                            Next
                        End If
baz5:
                    Next

                ' Sales filter, the mirror of case 5: a row is printed only when its column 4
                ' amount is above zero.
                Case "6"

                    For i As Integer = 0 To (.Rows.Count - 1)
                        If BakiyeSıfır = True Then

                            If Convert.ToDouble(.Rows(i).Cells(5).Value.ToString()) = 0 Then
                                GoTo baz6
                            Else
                                GoTo devam6
                            End If

                        End If

devam6:
                        ' For example, a row with sales 0 and purchases 300 fails here even though
                        ' its balance may be non-zero.
                        If Convert.ToDouble(.Rows(i).Cells(4).Value & "") > 0 Then

                            For k As Integer = 0 To (.ColumnCount - 1)
                                If k = 0 Then
                                    altbilgi = sayac
                                    sayac = sayac + 1
                                Else
                                    altbilgi = .Rows(i).Cells(k).Value & ""
                                End If

                                If altbilgi = "False" Then altbilgi = ""
                                If altbilgi = "True" Then altbilgi = "EVET"

                                pdfhucre = New PdfPCell(New Phrase(altbilgi, font2))

                                pdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                                pdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                                If k = 3 Or k = 4 Or k = 5 Then pdfhucre.HorizontalAlignment = Element.ALIGN_RIGHT
                                If k = 6 Or k = 7 Then pdfhucre.HorizontalAlignment = Element.ALIGN_CENTER

                                pdfhucre.MinimumHeight = 18
                                pdfhucre.BorderWidth = 0.3

                                table.AddCell(pdfhucre)

                                If k = 3 Then
                                    toplamAlis = toplamAlis + Convert.ToDouble(altbilgi)

                                End If

                                If k = 4 Then
                                    ToplamSatis = ToplamSatis + Convert.ToDouble(altbilgi)
                                End If


                                If k = 5 Then
                                    ToplamBakiye = ToplamBakiye + Convert.ToDouble(altbilgi)
                                End If


                            Next
                        End If
baz6:
                    Next

                ' Flag filter on column 6 alone; the running number and the totals then cover only
                ' the flagged rows.
                Case "2"

                    For i As Integer = 0 To (.Rows.Count - 1)
                        If BakiyeSıfır = True Then

                            If Convert.ToDouble(.Rows(i).Cells(5).Value.ToString()) = 0 Then
                                GoTo baz2
                            Else
                                GoTo devam2
                            End If

                        End If

devam2:
                        ' The cell text is compared with True, so VB converts the string to a
                        ' Boolean: "True" lets the row through and "False" skips it.
                        If .Rows(i).Cells(6).Value & "" = True Then


                            For k As Integer = 0 To (.ColumnCount - 1)
                                If k = 0 Then
                                    altbilgi = sayac
                                    sayac = sayac + 1
                                Else
                                    altbilgi = .Rows(i).Cells(k).Value & ""
                                End If

                                If altbilgi = "False" Then altbilgi = ""
                                If altbilgi = "True" Then altbilgi = "EVET"
                                pdfhucre = New PdfPCell(New Phrase(altbilgi, font2))

                                pdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                                pdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                                If k = 3 Or k = 4 Or k = 5 Then pdfhucre.HorizontalAlignment = Element.ALIGN_RIGHT
                                If k = 6 Or k = 7 Then pdfhucre.HorizontalAlignment = Element.ALIGN_CENTER

                                pdfhucre.MinimumHeight = 18
                                pdfhucre.BorderWidth = 0.3

                                table.AddCell(pdfhucre)

                                If k = 3 Then

                                    toplamAlis = toplamAlis + Convert.ToDouble(altbilgi)
                                End If

                                If k = 4 Then
                                    ToplamSatis = ToplamSatis + Convert.ToDouble(altbilgi)
                                End If


                                If k = 5 Then
                                    ToplamBakiye = ToplamBakiye + Convert.ToDouble(altbilgi)
                                End If


                            Next
                        End If
baz2:
                    Next

                ' Flag filter on column 7 alone, with the same shape as case 2.
                Case "3"

                    For i As Integer = 0 To (.Rows.Count - 1)

                        If BakiyeSıfır = True Then

                            If Convert.ToDouble(.Rows(i).Cells(5).Value.ToString()) = 0 Then
                                GoTo baz3
                            Else
                                GoTo devam3
                            End If

                        End If
devam3:
                        If .Rows(i).Cells(7).Value & "" = True Then

                            For k As Integer = 0 To (.ColumnCount - 1)
                                If k = 0 Then
                                    altbilgi = sayac
                                    sayac = sayac + 1
                                Else
                                    altbilgi = .Rows(i).Cells(k).Value & ""
                                End If

                                If altbilgi = "False" Then altbilgi = ""
                                If altbilgi = "True" Then altbilgi = "EVET"
                                pdfhucre = New PdfPCell(New Phrase(altbilgi, font2))

                                pdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                                pdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                                If k = 3 Or k = 4 Or k = 5 Then pdfhucre.HorizontalAlignment = Element.ALIGN_RIGHT
                                If k = 6 Or k = 7 Then pdfhucre.HorizontalAlignment = Element.ALIGN_CENTER

                                pdfhucre.MinimumHeight = 18
                                pdfhucre.BorderWidth = 0.3

                                table.AddCell(pdfhucre)

                                If k = 3 Then
                                    toplamAlis = toplamAlis + Convert.ToDouble(altbilgi)
                                End If

                                If k = 4 Then
                                    ToplamSatis = ToplamSatis + Convert.ToDouble(altbilgi)
                                End If


                                If k = 5 Then
                                    ToplamBakiye = ToplamBakiye + Convert.ToDouble(altbilgi)
                                End If


                            Next
                        End If
baz3:
                    Next

                ' Both flags must be true. A row with column 6 true and column 7 false is skipped.
                Case "4"

                    For i As Integer = 0 To (.Rows.Count - 1)
                        If BakiyeSıfır = True Then

                            If Convert.ToDouble(.Rows(i).Cells(5).Value.ToString()) = 0 Then
                                GoTo baz4
                            Else
                                GoTo devam4
                            End If

                        End If
devam4:
                        If .Rows(i).Cells(6).Value & "" = True And .Rows(i).Cells(7).Value & "" = True Then

                            For k As Integer = 0 To (.ColumnCount - 1)
                                If k = 0 Then
                                    altbilgi = sayac
                                    sayac = sayac + 1
                                Else
                                    altbilgi = .Rows(i).Cells(k).Value & ""
                                End If

                                If altbilgi = "False" Then altbilgi = ""
                                If altbilgi = "True" Then altbilgi = "EVET"

                                pdfhucre = New PdfPCell(New Phrase(altbilgi, font2))

                                pdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                                pdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                                If k = 3 Or k = 4 Or k = 5 Then pdfhucre.HorizontalAlignment = Element.ALIGN_RIGHT
                                If k = 6 Or k = 7 Then pdfhucre.HorizontalAlignment = Element.ALIGN_CENTER

                                pdfhucre.MinimumHeight = 18
                                pdfhucre.BorderWidth = 0.3

                                table.AddCell(pdfhucre)

                                If k = 3 Then
                                    toplamAlis = toplamAlis + Convert.ToDouble(altbilgi)

                                End If

                                If k = 4 Then
                                    ToplamSatis = ToplamSatis + Convert.ToDouble(altbilgi)
                                End If


                                If k = 5 Then
                                    ToplamBakiye = ToplamBakiye + Convert.ToDouble(altbilgi)
                                End If


                            Next
                        End If
baz4:
                    Next


            End Select

        End With
        ' The row table is added only after every row is collected; iText splits it across as many
        ' pages as it needs.
        doc.Add(table)

        ''''''''''''''''''''''''''''''''''''  ALT TOPLAM SATIRI '''''''''''''''''''''''''''''''

        Dim table1 As New PdfPTable(6)
        table1.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        ' The 1 pt SpacingBefore leaves a hairline gap between the last data row and the totals
        ' row.
        table1.SpacingBefore = 1.0F
        table1.LockedWidth = True
        ' Widths again total 36, and the first cell's 20 equals 2 + 3 + 15 of the row table. This
        ' puts the three totals exactly under columns 3, 4 and 5, and the two blank cells under
        ' the flag columns.
        Dim width1 As Single() = New Single(5) {20, 4, 4, 4, 2, 2}

        table1.SetWidths(width1)
        ' The totals row has exactly six cells, which fill table1 once: the label, purchases,
        ' sales, balance and two empty cells.
        altbilgi = "TOPLAM"
        pdfhucre = New PdfPCell(New Phrase(altbilgi, font2))
        pdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfhucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfhucre.MinimumHeight = 18
        pdfhucre.BorderWidth = 0.3
        table1.AddCell(pdfhucre)

        ' "N" formats with group separators and two decimals in the current culture. For example,
        ' 1234.5 prints as 1,234.50 under en-US or as 1.234,50 under tr-TR.
        altbilgi = toplamAlis.ToString("N")
        pdfhucre = New PdfPCell(New Phrase(altbilgi, font2))
        pdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfhucre.HorizontalAlignment = Element.ALIGN_RIGHT
        pdfhucre.MinimumHeight = 18
        pdfhucre.BorderWidth = 0.3
        table1.AddCell(pdfhucre)

        altbilgi = ToplamSatis.ToString("N")
        pdfhucre = New PdfPCell(New Phrase(altbilgi, font2))
        pdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfhucre.HorizontalAlignment = Element.ALIGN_RIGHT
        pdfhucre.MinimumHeight = 18
        pdfhucre.BorderWidth = 0.3
        table1.AddCell(pdfhucre)

        altbilgi = ToplamBakiye.ToString("N")
        pdfhucre = New PdfPCell(New Phrase(altbilgi, font2))
        pdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfhucre.HorizontalAlignment = Element.ALIGN_RIGHT
        pdfhucre.MinimumHeight = 18
        pdfhucre.BorderWidth = 0.3
        table1.AddCell(pdfhucre)

        altbilgi = ""
        pdfhucre = New PdfPCell(New Phrase(altbilgi, font2))
        pdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfhucre.HorizontalAlignment = Element.ALIGN_RIGHT
        pdfhucre.MinimumHeight = 18
        pdfhucre.BorderWidth = 0.3
        table1.AddCell(pdfhucre)

        altbilgi = ""
        pdfhucre = New PdfPCell(New Phrase(altbilgi, font2))
        pdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfhucre.HorizontalAlignment = Element.ALIGN_RIGHT
        pdfhucre.MinimumHeight = 18
        pdfhucre.BorderWidth = 0.3
        table1.AddCell(pdfhucre)

        doc.Add(table1)

        ' Closing finishes the PDF file before its path is passed to AddHeaderToPDF.
        doc.Close()

        AddHeaderToPDF(dosyaAdı, Durum)


        ' The list file written above is removed as soon as AddHeaderToPDF returns, so that call
        ' has to be done with it by then.
        If File.Exists(dosyaAdı) Then
            File.Delete(dosyaAdı)
        End If


        ' Reached only on success; Exit Sub keeps the normal path from running into the error
        ' handler.
        Cursor = Cursors.Default
        Exit Sub
hata:
        If Not pdfAkış Is Nothing Then pdfAkış.Close()
        RealHata(Err.Number, Err.Description)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes the three purchase charts when xDurum is exactly "ALIŞ", and the three sales charts
    ''' for any other value. Each chart image goes on its own page of a new numbered
    ''' cari_kartlar_grafik file. The path and xDurum are then passed to AddHeaderToPDF, and the
    ''' file is deleted.
    ''' </summary>
    Sub YazdırPDFgrafik(ByVal xDurum As String)


        On Error GoTo hata
        ' Each page of the relevant tab control is selected once in turn, ending on the first,
        ' before any chart is saved to an image below.
        If xDurum = "ALIŞ" Then
            TabControl1.SelectedIndex = 1
            TabControl1.SelectedIndex = 2
            TabControl1.SelectedIndex = 0
        Else
            TabControl2.SelectedIndex = 1
            TabControl2.SelectedIndex = 2
            TabControl2.SelectedIndex = 0
        End If


        Cursor = Cursors.WaitCursor


        pdfKlasörAdi = "Cari Kartlar"


        KlasörOlustur(pdfKlasörAdi)


        ' Same free-name search as the list export but with its own prefix, so list files and
        ' chart files are numbered independently.
        Dsy = 0
        Dim xAdet As Integer = 0
        Dim raporAdı As String = "cari_kartlar_grafik"

        Dim dosyaAdı As String
        Do
            dosyaAdı = Application.StartupPath & "\" & pdfKlasörAdi & "\" & raporAdı & Dsy & ".pdf"
            If File.Exists(dosyaAdı) = False Then
                Exit Do
            End If
            Dsy += 1
        Loop

        xAdet = 6
        Dim doc As iTextSharp.text.Document = New iTextSharp.text.Document(PageSize.A4, 20, 20, 98, 20)
        Dim writer As iTextSharp.text.pdf.PdfWriter = PdfWriter.GetInstance(doc, New FileStream(dosyaAdı.ToString(), FileMode.Create))

        If doc.IsOpen() = False Then doc.Open()

        ' The page counter, from 1 to 3, picks which chart goes on the current page; the loop body
        ' runs exactly three times.
        Dim sayfaNo As Integer = 1

        Do



            Dim pdfTabloAna As New PdfPTable(1)

            pdfTabloAna.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
            pdfTabloAna.LockedWidth = True


            ' Image box size: 555 pt wide, and 842 - 98 - 20 - 100 = 624 pt high on A4, which
            ' leaves 100 pt of the content area unused.
            Dim Genişlik = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
            Dim Yükseklik = doc.PageSize.Height - doc.TopMargin - doc.BottomMargin - 100

            ' A fresh stream for each page; since sayfaNo is only ever 1 to 3, exactly one
            ' SaveImage call fills it.
            Dim ms As New MemoryStream
            If xDurum = "ALIŞ" Then
                If sayfaNo = 1 Then Chart1.SaveImage(ms, ChartImageFormat.Png)
                If sayfaNo = 2 Then Chart2.SaveImage(ms, ChartImageFormat.Png)
                If sayfaNo = 3 Then Chart3.SaveImage(ms, ChartImageFormat.Png)
            Else
                If sayfaNo = 1 Then Chart4.SaveImage(ms, ChartImageFormat.Png)
                If sayfaNo = 2 Then Chart5.SaveImage(ms, ChartImageFormat.Png)
                If sayfaNo = 3 Then Chart6.SaveImage(ms, ChartImageFormat.Png)
            End If




            Dim pdfImage As iTextSharp.text.Image
            pdfImage = iTextSharp.text.Image.GetInstance(ms.GetBuffer())
            ' ScaleToFit keeps the aspect ratio. An 800 x 600 chart is scaled by min(555/800,
            ' 624/600) = 0.694, to about 555 x 416 pt.
            pdfImage.ScaleToFit(Genişlik, Yükseklik)

            ' The image is wrapped in a borderless one-cell table that spans the full content
            ' width, so the cell's alignment settings place it on the page.
            Dim hucre = New PdfPCell(pdfImage)
            hucre.HorizontalAlignment = Element.ALIGN_CENTER
            hucre.VerticalAlignment = Element.ALIGN_MIDDLE
            hucre.BorderWidth = 0

            pdfTabloAna.AddCell(hucre)
            doc.Add(pdfTabloAna)
            ' A new page is started after every chart, so each chart stands alone on its page.
            doc.NewPage()



            sayfaNo = sayfaNo + 1

        Loop Until sayfaNo > 3


        doc.Close()
        ' Unlike the list export, the value passed here is xDurum, not the Durum field.
        AddHeaderToPDF(dosyaAdı, xDurum)


        If File.Exists(dosyaAdı) Then
            File.Delete(dosyaAdı)
        End If

        Cursor = Cursors.Default
        Exit Sub
hata:
        RealHata(Err.Number, Err.Description)
        ' Unlike the list export, this error path also restores the default cursor before leaving.
        Cursor = Cursors.Default
    End Sub

End Class
