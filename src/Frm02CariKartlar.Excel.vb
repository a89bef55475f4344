Imports Microsoft.Office.Interop

Partial Public Class Frm02CariKartlar
    ''' <summary>
    ''' Builds a new Excel workbook row by row: two merged title blocks, one header row, the data
    ''' rows allowed by RaporTabloSecimi and BakiyeSıfır, then a totals row. The workbook is shown
    ''' to the user at the end and is never saved here. The loops run over GridAdi but read cells
    ''' from GridSatıcılar by the same row index, so both must hold the same rows in the same order.
    ''' </summary>
    Public Sub YazdırXLS(ByVal GridAdi As DataGridView)


        ' Export continues only when DemoBoolean is True; otherwise the message is shown and the
        ' method returns before the cursor changes or Excel is started.
        If Not DemoBoolean Then
            MsgBox("Programı DEMO olarak çalıştırdığınız için EXCEL' e aktarma işlemi iptal edildi.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If

        ' From here on, any runtime error jumps to Hata, including failed number conversions
        ' inside the row loops and Excel automation errors.
        On Error GoTo Hata

        Dim XlsPath, XlsAdı, XlsKurum As String

        XlsAdı = "cari_kartlar_listesi-"
        XlsKurum = ""

        ' The wait cursor is put back to Default on both the success path and the Hata path.
        Cursor = Cursors.WaitCursor
        ' Runs before KurumAdı is read for the first title block.
        KurumBilgileriYükleme() '---Kurum bilgileri yükleniyor  

        Dim ObjExcel As Excel.Application
        Dim objWorkBook As Excel.Workbook
        Dim objWorkSheet As Excel.Worksheet

        ' Running sums of grid columns 3, 4 and 5 over the exported rows only; they end up in
        ' sheet columns D, E and F of the totals row.
        Dim BorçTop, AlacakTop, BakiyeTop As Double
        BorçTop = 0

        AlacakTop = 0
        BakiyeTop = 0

        '------------------------------------OFFİCE MODÜLÜ Kİ EXCEL'DİR--------------------------------
        XlsPath = Application.StartupPath
        '------------------------------------OFFİCE MODÜLÜ Kİ EXCEL'DİR--------------------------------

        ObjExcel = New Excel.Application
        objWorkBook = ObjExcel.Workbooks.Add()
        objWorkSheet = objWorkBook.Worksheets(1)
        ' Setting the font on all cells makes 8 the default size; the title blocks and the TOPLAM
        ' cell later override it with 10 and 11.
        objWorkSheet.Cells.Select()
        objWorkSheet.Cells.Font.Size = 8

        Dim ToplamSütun, SatırSayısı As Integer
        ' The title blocks are merged across this many columns, so they span exactly the width of
        ' the table below them.
        ToplamSütun = GridSatıcılar.ColumnCount

        With objWorkSheet.PageSetup
            .LeftHeader = ""
            .CenterHeader = ""
            .RightHeader = ""
            .LeftFooter = ""
            .CenterFooter = ""
            .RightFooter = ""
            .LeftMargin = 0.25
            .RightMargin = 0.25
            .TopMargin = 0.75
            .BottomMargin = 0.75
            .HeaderMargin = 0.3
            .FooterMargin = 0.3
            .PrintComments = Excel.XlPrintLocation.xlPrintNoComments
            .Orientation = Excel.XlPageOrientation.xlLandscape
            .PaperSize = Excel.XlPaperSize.xlPaperA4
            .Zoom = 100
            .PrintErrors = Excel.XlPrintErrors.xlPrintErrorsDisplayed
        End With

        ' Layout trace: the company name fills rows 1–2, the report heading fills rows 3–4, the
        ' headers go on row 5, and data starts on row 6.
        SatırSayısı = 1
        Dim Satırİçeriği As String
        Satırİçeriği = ""

        '---------------------------------------------------------------------------------
        Satırİçeriği = KurumAdı
        ' The range covers two rows by ToplamSütun columns; with 8 grid columns it is A1:H2. If
        ' the grid has zero columns, Cells(row, 0) raises an error and control goes to Hata.
        Dim MyRange As Excel.Range = CType(objWorkSheet, Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, 1), objWorkSheet.Cells(SatırSayısı + 1, ToplamSütun))
        MyRange.Merge()
        MyRange.Value = Satırİçeriği
        MyRange.WrapText = True
        MyRange.HorizontalAlignment = Excel.Constants.xlCenter
        MyRange.VerticalAlignment = Excel.Constants.xlCenter
        MyRange.Font.Bold = True
        MyRange.Font.Size = 10
        ' Clearing the variable only drops this reference; the formatting stays on the sheet.
        MyRange = Nothing
        '---------------------------------------------------------------------------------

        '----------------------------------------------------------------
        SatırSayısı = SatırSayısı + 2
        '----------------------------------------------------------------

        '---------------------------------------------------------------------------------
        Satırİçeriği = "C A R İ    K A R T L A R    F İ R M A    L İ S T E S İ"
        ' Same two-row merged block as the company title, placed at rows 3–4, with a slightly
        ' larger font.
        Dim MyRange1 As Excel.Range = CType(objWorkSheet, Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, 1), objWorkSheet.Cells(SatırSayısı + 1, ToplamSütun))
        MyRange1.Merge()
        MyRange1.Value = Satırİçeriği
        MyRange1.WrapText = True
        MyRange1.HorizontalAlignment = Excel.Constants.xlCenter
        MyRange1.VerticalAlignment = Excel.Constants.xlCenter
        MyRange1.Font.Bold = True
        MyRange1.Font.Size = 11
        MyRange1 = Nothing
        '---------------------------------------------------------------------------------

        SatırSayısı = SatırSayısı + 2
        '----------------------------------------------------------------
        '----------------------------------------------------------------

        Dim HeaderBilgisi As String
        Dim SütunSayısı As Integer


        '-------------------------------------------ÜST BAŞLIKLARI EXCEL'E AKTARIYORUM---------------
        'Burada sadece sütun sırasını bilmem gerekiyor

        HeaderBilgisi = ""
        ' Holds the next sequence number to write in column 1. It starts at 1 and rises once per
        ' exported row, so skipped grid rows leave no gap; if grid rows 0 and 2 pass the filter
        ' and row 1 does not, they get 1 and 2.
        SütunSayısı = 1

        With GridAdi
            Dim i As Integer
            For i = 0 To .ColumnCount - 1
                HeaderBilgisi = .Columns(i).HeaderText

                ' Grid column i goes to sheet column i + 1. The rows below and the totals rely on
                ' this same offset.
                Dim MyRange2 As Excel.Range = CType(objWorkSheet, Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, i + 1), objWorkSheet.Cells(SatırSayısı, i + 1))
                MyRange2.Value = HeaderBilgisi
                MyRange2.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                ' RowHeight applies to the whole header row, so setting it on each cell gives the
                ' same height every time.
                MyRange2.RowHeight = 15
                MyRange2 = Nothing

            Next

            ' Moves one row below the headers, so the first data row lands on row 6.
            SatırSayısı = SatırSayısı + 1

            Dim SatırBilgisi As String
            SatırBilgisi = ""

            ' Each case applies a different row filter: "1" keeps all rows, "5" keeps rows where
            ' column 3 is positive, "6" keeps rows where column 4 is positive, "2" keeps rows
            ' where column 6 is True, "3" keeps rows where column 7 is True, and "4" keeps rows
            ' where either is True. Any other value writes no data rows, and the totals row then
            ' shows zeros.
            Select Case RaporTabloSecimi
                Case "1"
                    For i = 0 To .Rows.Count - 1

                        '-----Eğer "Bakiyesi Sıfır Olanları yazdırma " işaretli ise ve bakiyesi sıfır ise "CONTİNUE" yap
                        If BakiyeSıfır = True AndAlso Convert.ToDouble(GridSatıcılar.Rows(i).Cells(5).Value.ToString) = 0 Then
                            ' A row is skipped only when BakiyeSıfır is set and column 5 converts
                            ' to 0. Because of AndAlso, column 5 is not converted at all when
                            ' BakiyeSıfır is False; when it is True, a blank or non-numeric value
                            ' raises an error and goes to Hata.
                            Continue For
                        End If

                        '----------SIRA NO
                        Dim MyRange3 As Excel.Range = CType(objWorkSheet, _
                         Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, 1), objWorkSheet.Cells(SatırSayısı, 1))
                        ' Column 1 gets the sequence number, not the grid's own column 0 value;
                        ' the j = 0 pass below writes the same number there again.
                        MyRange3.Value = SütunSayısı
                        MyRange3.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                        MyRange3 = Nothing

                        Dim j As Integer
                        For j = 0 To .ColumnCount - 1
                            Dim MyRange4 As Excel.Range = CType(objWorkSheet, _
                            Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, j + 1), objWorkSheet.Cells(SatırSayısı, j + 1))

                            If j = 0 Then
                                ' The sequence counter advances only here at j = 0, so it rises
                                ' exactly once per row that is actually written.
                                SatırBilgisi = SütunSayısı
                                SütunSayısı = SütunSayısı + 1
                            Else
                                ' The cell Value is converted to a string implicitly, so a Boolean
                                ' cell becomes "True" or "False" and is caught by the two checks
                                ' below.
                                SatırBilgisi = GridSatıcılar.Rows(i).Cells(j).Value
                            End If
                            ' Checkbox-style values are written as text: "True" becomes "EVET" and
                            ' "False" becomes an empty cell. Any text cell that literally holds
                            ' these words is changed the same way.
                            If SatırBilgisi = "False" Then SatırBilgisi = ""
                            If SatırBilgisi = "True" Then SatırBilgisi = "EVET"
                            MyRange4.Value = SatırBilgisi
                            MyRange4.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                            MyRange4 = Nothing

                            ' Columns 3–5 are summed from the same string just written, so each
                            ' exported row needs a numeric value in them. With values 10 and 2.5
                            ' in column 3 across two rows, BorçTop ends as 12.5; a non-numeric
                            ' value raises an error and goes to Hata.
                            If j = 3 Then BorçTop = BorçTop + Convert.ToDouble(SatırBilgisi)
                            If j = 4 Then AlacakTop = AlacakTop + Convert.ToDouble(SatırBilgisi)
                            If j = 5 Then BakiyeTop = BakiyeTop + Convert.ToDouble(SatırBilgisi)
                        Next

                        ' The sheet row moves on only after a row has been written, so filtered
                        ' rows leave no blank lines.
                        SatırSayısı = SatırSayısı + 1
10:
                    Next

                Case "5"
                    For i = 0 To .Rows.Count - 1

                        '-----Eğer "Bakiyesi Sıfır Olanları yazdırma " işaretli ise ve bakiyesi sıfır ise "CONTİNUE" yap
                        If BakiyeSıfır = True AndAlso Convert.ToDouble(GridSatıcılar.Rows(i).Cells(5).Value.ToString) = 0 Then
                            Continue For
                        End If

                        ' Appending an empty string turns the cell value into a string before
                        ' conversion. Only strictly positive column 3 values pass, so zero and
                        ' negative rows are left out.
                        If Convert.ToDouble(.Rows(i).Cells(3).Value & "") > 0 Then
                            '----------SIRA NO
                            Dim MyRange3 As Excel.Range = CType(objWorkSheet, _
                             Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, 1), objWorkSheet.Cells(SatırSayısı, 1))
                            MyRange3.Value = SütunSayısı
                            MyRange3.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                            MyRange3 = Nothing

                            Dim j As Integer
                            For j = 0 To .ColumnCount - 1
                                Dim MyRange4 As Excel.Range = CType(objWorkSheet, _
                                Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, j + 1), objWorkSheet.Cells(SatırSayısı, j + 1))

                                If j = 0 Then
                                    SatırBilgisi = SütunSayısı
                                    SütunSayısı = SütunSayısı + 1
                                Else
                                    SatırBilgisi = GridSatıcılar.Rows(i).Cells(j).Value
                                End If
                                If SatırBilgisi = "False" Then SatırBilgisi = ""
                                If SatırBilgisi = "True" Then SatırBilgisi = "EVET"
                                MyRange4.Value = SatırBilgisi
                                MyRange4.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                                MyRange4 = Nothing

                                If j = 3 Then BorçTop = BorçTop + Convert.ToDouble(SatırBilgisi)
                                If j = 4 Then AlacakTop = AlacakTop + Convert.ToDouble(SatırBilgisi)
                                If j = 5 Then BakiyeTop = BakiyeTop + Convert.ToDouble(SatırBilgisi)
                            Next

                            SatırSayısı = SatırSayısı + 1
                        End If
20:
                    Next

                Case "6"
                    For i = 0 To .Rows.Count - 1

                        '-----Eğer "Bakiyesi Sıfır Olanları yazdırma " işaretli ise ve bakiyesi sıfır ise "CONTİNUE" yap
                        If BakiyeSıfır = True AndAlso Convert.ToDouble(GridSatıcılar.Rows(i).Cells(5).Value.ToString) = 0 Then
                            Continue For
                        End If

                        ' Same pattern as report type "5" but tests column 4: a row with column 4
                        ' equal to 0 or −3 is left out, while 0.01 is kept.
                        If Convert.ToDouble(.Rows(i).Cells(4).Value & "") > 0 Then
                            '----------SIRA NO
                            Dim MyRange3 As Excel.Range = CType(objWorkSheet, _
                             Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, 1), objWorkSheet.Cells(SatırSayısı, 1))
                            MyRange3.Value = SütunSayısı
                            MyRange3.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                            MyRange3 = Nothing

                            Dim j As Integer
                            For j = 0 To .ColumnCount - 1
                                Dim MyRange4 As Excel.Range = CType(objWorkSheet, _
                                Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, j + 1), objWorkSheet.Cells(SatırSayısı, j + 1))

                                If j = 0 Then
                                    SatırBilgisi = SütunSayısı
                                    SütunSayısı = SütunSayısı + 1
                                Else
                                    SatırBilgisi = GridSatıcılar.Rows(i).Cells(j).Value
                                End If
                                If SatırBilgisi = "False" Then SatırBilgisi = ""
                                If SatırBilgisi = "True" Then SatırBilgisi = "EVET"
                                MyRange4.Value = SatırBilgisi
                                MyRange4.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                                MyRange4 = Nothing

                                If j = 3 Then BorçTop = BorçTop + Convert.ToDouble(SatırBilgisi)
                                If j = 4 Then AlacakTop = AlacakTop + Convert.ToDouble(SatırBilgisi)
                                If j = 5 Then BakiyeTop = BakiyeTop + Convert.ToDouble(SatırBilgisi)
                            Next

                            SatırSayısı = SatırSayısı + 1
                        End If
30:
                    Next

                Case "2"
                    For i = 0 To .Rows.Count - 1

                        '-----Eğer "Bakiyesi Sıfır Olanları yazdırma " işaretli ise ve bakiyesi sıfır ise "CONTİNUE" yap
                        If BakiyeSıfır = True AndAlso Convert.ToDouble(GridSatıcılar.Rows(i).Cells(5).Value.ToString) = 0 Then
                            Continue For
                        End If

                        ' The object is compared with True, so only rows whose column 6 holds True
                        ' pass. The zero-balance skip above is checked first.
                        If .Rows(i).Cells(6).Value = True Then
                            '----------SIRA NO
                            Dim MyRange3 As Excel.Range = CType(objWorkSheet, _
                             Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, 1), objWorkSheet.Cells(SatırSayısı, 1))
                            MyRange3.Value = SütunSayısı
                            MyRange3.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                            MyRange3 = Nothing

                            Dim j As Integer
                            For j = 0 To .ColumnCount - 1
                                Dim MyRange4 As Excel.Range = CType(objWorkSheet, _
                                Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, j + 1), objWorkSheet.Cells(SatırSayısı, j + 1))

                                If j = 0 Then
                                    SatırBilgisi = SütunSayısı
                                    SütunSayısı = SütunSayısı + 1
                                Else
                                    SatırBilgisi = GridSatıcılar.Rows(i).Cells(j).Value
                                End If
                                If SatırBilgisi = "False" Then SatırBilgisi = ""
                                If SatırBilgisi = "True" Then SatırBilgisi = "EVET"
                                MyRange4.Value = SatırBilgisi
                                MyRange4.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                                MyRange4 = Nothing

                                If j = 3 Then BorçTop = BorçTop + Convert.ToDouble(SatırBilgisi)
                                If j = 4 Then AlacakTop = AlacakTop + Convert.ToDouble(SatırBilgisi)
                                If j = 5 Then BakiyeTop = BakiyeTop + Convert.ToDouble(SatırBilgisi)
                            Next

                            SatırSayısı = SatırSayısı + 1
                        End If
40:
                    Next

                Case "3"
                    For i = 0 To .Rows.Count - 1

                        '-----Eğer "Bakiyesi Sıfır Olanları yazdırma " işaretli ise ve bakiyesi sıfır ise "CONTİNUE" yap
                        If BakiyeSıfır = True AndAlso Convert.ToDouble(GridSatıcılar.Rows(i).Cells(5).Value.ToString) = 0 Then
                            Continue For
                        End If

                        ' Filters on column 7 instead of column 6; the rest of the row writing
                        ' matches the other cases.
                        If .Rows(i).Cells(7).Value = True Then
                            '----------SIRA NO
                            Dim MyRange3 As Excel.Range = CType(objWorkSheet, _
                             Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, 1), objWorkSheet.Cells(SatırSayısı, 1))
                            MyRange3.Value = SütunSayısı
                            MyRange3.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                            MyRange3 = Nothing

                            Dim j As Integer
                            For j = 0 To .ColumnCount - 1
                                Dim MyRange4 As Excel.Range = CType(objWorkSheet, _
                                Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, j + 1), objWorkSheet.Cells(SatırSayısı, j + 1))

                                If j = 0 Then
                                    SatırBilgisi = SütunSayısı
                                    SütunSayısı = SütunSayısı + 1
                                Else
                                    SatırBilgisi = GridSatıcılar.Rows(i).Cells(j).Value
                                End If
                                If SatırBilgisi = "False" Then SatırBilgisi = ""
                                If SatırBilgisi = "True" Then SatırBilgisi = "EVET"
                                MyRange4.Value = SatırBilgisi
                                MyRange4.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                                MyRange4 = Nothing

                                If j = 3 Then BorçTop = BorçTop + Convert.ToDouble(SatırBilgisi)
                                If j = 4 Then AlacakTop = AlacakTop + Convert.ToDouble(SatırBilgisi)
                                If j = 5 Then BakiyeTop = BakiyeTop + Convert.ToDouble(SatırBilgisi)
                            Next

                            SatırSayısı = SatırSayısı + 1
                        End If
50:
                    Next

                Case "4"
                    For i = 0 To .Rows.Count - 1

                        '-----Eğer "Bakiyesi Sıfır Olanları yazdırma " işaretli ise ve bakiyesi sıfır ise "CONTİNUE" yap
                        If BakiyeSıfır = True AndAlso Convert.ToDouble(GridSatıcılar.Rows(i).Cells(5).Value.ToString) = 0 Then
                            Continue For
                        End If

                        ' Or evaluates both columns, so both must hold values that compare with
                        ' True. A row passes if at least one of them is True.
                        If .Rows(i).Cells(6).Value = True Or .Rows(i).Cells(7).Value = True Then
                            '----------SIRA NO
                            Dim MyRange3 As Excel.Range = CType(objWorkSheet, _
                             Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, 1), objWorkSheet.Cells(SatırSayısı, 1))
                            MyRange3.Value = SütunSayısı
                            MyRange3.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                            MyRange3 = Nothing

                            Dim j As Integer
                            For j = 0 To .ColumnCount - 1
                                Dim MyRange4 As Excel.Range = CType(objWorkSheet, _
                                Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, j + 1), objWorkSheet.Cells(SatırSayısı, j + 1))

                                If j = 0 Then
                                    SatırBilgisi = SütunSayısı
                                    SütunSayısı = SütunSayısı + 1
                                Else
                                    SatırBilgisi = GridSatıcılar.Rows(i).Cells(j).Value
                                End If
                                If SatırBilgisi = "False" Then SatırBilgisi = ""
                                If SatırBilgisi = "True" Then SatırBilgisi = "EVET"
                                MyRange4.Value = SatırBilgisi
                                MyRange4.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                                MyRange4 = Nothing

                                If j = 3 Then BorçTop = BorçTop + Convert.ToDouble(SatırBilgisi)
                                If j = 4 Then AlacakTop = AlacakTop + Convert.ToDouble(SatırBilgisi)
                                If j = 5 Then BakiyeTop = BakiyeTop + Convert.ToDouble(SatırBilgisi)
                            Next

                            SatırSayısı = SatırSayısı + 1
                        End If
60:
                    Next
            End Select

            '----------TOPLAM SATIRI 
            Dim MyRange10 As Excel.Range = CType(objWorkSheet, _
             Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, 1), objWorkSheet.Cells(SatırSayısı, 3))
            ' After the last data row, sheet columns A–C are merged for the TOPLAM label; with
            ' three exported rows this is row 9.
            MyRange10.Merge()
            MyRange10.Value = "TOPLAM"
            MyRange10.WrapText = True
            MyRange10.HorizontalAlignment = Excel.Constants.xlCenter
            MyRange10.VerticalAlignment = Excel.Constants.xlCenter
            MyRange10.Font.Bold = True
            MyRange10.Font.Size = 11
            MyRange10.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
            MyRange10 = Nothing

            '----------BORÇ TOPLAMI SATIRI 
            Dim MyRange11 As Excel.Range = CType(objWorkSheet, _
             Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, 4), objWorkSheet.Cells(SatırSayısı, 4))
            ' The "N" format uses the current culture with two decimals, and the result is stored
            ' as text. For example, 1234.5 becomes "1,234.50" under en-US and "1.234,50" under
            ' tr-TR.
            MyRange11.Value = BorçTop.ToString("N")
            MyRange11.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
            MyRange11 = Nothing
            '----------ALACAK TOPLAMI SATIRI 
            Dim MyRange12 As Excel.Range = CType(objWorkSheet, _
             Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, 5), objWorkSheet.Cells(SatırSayısı, 5))
            ' Lands in column E, under grid column 4, following the j + 1 mapping.
            MyRange12.Value = AlacakTop.ToString("N")
            MyRange12.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
            MyRange12 = Nothing
            '----------BAKİYE TOPLAMI SATIRI 
            Dim MyRange13 As Excel.Range = CType(objWorkSheet, _
             Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, 6), objWorkSheet.Cells(SatırSayısı, 6))
            ' Lands in column F, under grid column 5.
            MyRange13.Value = BakiyeTop.ToString("N")
            MyRange13.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
            MyRange13 = Nothing

            '----------BOŞ SATIRLAR SATIRI 
            Dim MyRange14 As Excel.Range = CType(objWorkSheet, _
             Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, 7), objWorkSheet.Cells(SatırSayısı, 7))
            ' Columns G and H get empty bordered cells, so the totals row is framed through column
            ' H whatever ToplamSütun is.
            MyRange14.Value = ""
            MyRange14.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
            MyRange14 = Nothing
            '------------
            Dim MyRange15 As Excel.Range = CType(objWorkSheet, _
             Excel._Worksheet).Range(objWorkSheet.Cells(SatırSayısı, 8), objWorkSheet.Cells(SatırSayısı, 8))
            MyRange15.Value = ""
            MyRange15.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
            MyRange15 = Nothing

        End With


        '---------SÜTUN AYARI
        objWorkSheet.Columns.AutoFit()


        SatırSayısı = SatırSayısı + 3
        '---------------------------------------------------------------------------------
        ObjExcel.ActiveWindow.Zoom = 150
        ' Maximizing and the zoom set just above only affect the window shown to the user, not the
        ' sheet contents.
        ObjExcel.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
        ' Selecting A1 undoes the whole-sheet selection made at the start, so the user opens onto
        ' the top of the sheet.
        objWorkSheet.Range("A1").Select()
        ' Visibility is switched on only after all content is written, so the user sees the
        ' finished sheet. On the error path this line is never reached.
        objWorkBook.Application.Visible = True

100:    Cursor = Cursors.Default

        ' Keeps the success path from running into the Hata block below.
        Exit Sub

Hata:
        ' Quits the hidden Excel, then passes the VB error number and description on to RealHata
        ' for reporting.
        If Not ObjExcel Is Nothing Then ObjExcel.Quit()
        RealHata(Err.Number, Err.Description)
        ' Restores the cursor that was set to wait before the error occurred.
        Cursor = Cursors.Default
        Exit Sub

    End Sub

End Class
