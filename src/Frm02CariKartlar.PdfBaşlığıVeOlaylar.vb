Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Frm02CariKartlar

    ''' <summary>
    ''' Rebuilds the PDF at KayıtDosyaAdi page by page into a new numbered A4 file. Each page gets
    ''' PDF_üst_baslik's header and page number, then the original page content. The result is
    ''' either opened directly or, when DemoBoolean is False, first stamped with an image into a
    ''' second file.
    ''' </summary>
    Sub AddHeaderToPDF(ByVal KayıtDosyaAdi As String, ByVal Xdurum As String)
        Dim DEMO As Boolean = False
        Dim reader As iTextSharp.text.pdf.PdfReader = Nothing
        Dim n As Integer = 0
        Dim cb As iTextSharp.text.pdf.PdfContentByte = Nothing
        Dim page As iTextSharp.text.pdf.PdfImportedPage = Nothing
        Dim rotation As Integer = 0


        Dim pdfDosyaAdı As String = "Cari_liste_"
        Dim PdfDosyaİsmi As String

        ' Probes upward for the first unused name. For example, if Cari_liste_0.pdf and
        ' Cari_liste_1.pdf exist, Dsy ends at 2 and Cari_liste_2.pdf is written.
        Do
            PdfDosyaİsmi = Application.StartupPath & "\" & pdfKlasörAdi & "\" & pdfDosyaAdı & Dsy & ".pdf"
            If Not IO.File.Exists(PdfDosyaİsmi) Then Exit Do
            Dsy += 1
        Loop

        ' Runs before any header is built; every header's first row prints KurumAdı.
        KurumBilgileriYükleme()

        reader = New iTextSharp.text.pdf.PdfReader(KayıtDosyaAdi)
        n = reader.NumberOfPages
        ' A4 is 595 by 842 points. With 20-point margins on each side, the header tables get a
        ' locked width of 595 - 40 = 555 points.
        pdfDoc = New iTextSharp.text.Document(iTextSharp.text.PageSize.A4, 20, 20, 20, 20) '--- Yazıcı için 20,20,20,20
        pdfyazar = PdfWriter.GetInstance(pdfDoc, New FileStream(PdfDosyaİsmi, FileMode.OpenOrCreate))
        ' These font fields are set on each export from the Arial file in the system fonts folder.
        ' IDENTITY_H with embedding lets Turkish characters render.
        arial = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\arial.ttf", BaseFont.IDENTITY_H, True)
        font0 = New iTextSharp.text.Font(arial, 18, iTextSharp.text.Font.BOLD)
        font1 = New iTextSharp.text.Font(arial, 8, iTextSharp.text.Font.BOLD)
        font2 = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.BOLD)
        font3 = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.NORMAL)
        font4 = New iTextSharp.text.Font(arial, 6, iTextSharp.text.Font.NORMAL)
        With pdfDoc
            .AddCreationDate()
            .AddProducer()

            ' The document must be open before PDF_üst_baslik can Add tables or draw on the direct
            ' content.
            .Open() '----------------------------------Dokuman Açılıyor

        End With
        cb = pdfyazar.DirectContent
        Dim i As Integer
        ' One output page per source page. n is passed on as the total for the "Sayfa x / n"
        ' footer.
        For i = 1 To n
            ' The header is drawn first, so it belongs to the current output page before the
            ' imported page is placed on it.
            PDF_üst_baslik(n, Xdurum)

            If n >= i Then
                page = pdfyazar.GetImportedPage(reader, i)
                rotation = reader.GetPageRotation(i)

                ' The matrix turns a page rotated 90 degrees back upright by shifting it up by its
                ' rotated height. The 270 case uses the opposite rotation with its own fixed
                ' offsets. Unrotated pages are placed at the origin as they are.
                If rotation = 90 Then
                    cb.AddTemplate(page, 0, -1.0F, 1.0F, 0, 0, reader.GetPageSizeWithRotation(i).Height)
                ElseIf rotation = 270 Then
                    cb.AddTemplate(page, 0, 1.0F, -1.0F, 0, reader.GetPageSizeWithRotation(i).Width + 60, -30)
                Else
                    cb.AddTemplate(page, 0, 0)
                End If

            End If

            ' Starting a new page after each import makes the next header land on the next page.
            pdfDoc.NewPage()
        Next

        reader.Close()
        ' Closing the document finishes the file so it can be reopened by the stamping reader
        ' below.
        pdfDoc.Close()

        ' The stamping branch reads the finished file and writes the stamped copy to
        ' caridemorapor.pdf. Every page uses the size of page 1 to position the image.
        If DemoBoolean = False Then
            Dim CtkOkuyucu As iTextSharp.text.pdf.PdfReader = Nothing
            Dim stamper As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim watermark As iTextSharp.text.Image = Nothing
            Dim over As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim mediabox As iTextSharp.text.Rectangle = Nothing
            Dim x As Single, y As Single
            Dim w As Integer = 0
            Dim ctkResimYolu As String = Application.StartupPath + "\" + "ctk.jpg"
            Dim demoKayıt As String = Application.StartupPath + "\" + "caridemorapor.pdf"

            ' Without ctk.jpg the user is warned, the generated report is deleted and nothing is
            ' opened. The check comes before the report is opened for stamping.
            If Not IO.File.Exists(ctkResimYolu) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If IO.File.Exists(PdfDosyaİsmi) Then
                    IO.File.Delete(PdfDosyaİsmi)
                End If
                Exit Sub
            End If

            CtkOkuyucu = New iTextSharp.text.pdf.PdfReader(PdfDosyaİsmi)
            mediabox = CtkOkuyucu.GetPageSizeWithRotation(1)
            Dim damgaAkış As New FileStream(demoKayıt, FileMode.Create)
            stamper = New iTextSharp.text.pdf.PdfStamper(CtkOkuyucu, damgaAkış)

            watermark = iTextSharp.text.Image.GetInstance(ctkResimYolu)

            ' Only images larger than the page are shrunk, then centred either way. For example, a
            ' 400 by 300 image on A4 sits at x = (595 - 400) / 2 = 97.5 and y = (842 - 300) / 2 =
            ' 271.
            If watermark.Width > mediabox.Width OrElse watermark.Height > mediabox.Height Then
                watermark.ScaleToFit(mediabox.Width, mediabox.Height)
                x = (mediabox.Width - watermark.ScaledWidth) / 2
                y = (mediabox.Height - watermark.ScaledHeight) / 2
            Else
                x = (mediabox.Width - watermark.Width) / 2
                y = (mediabox.Height - watermark.Height) / 2
            End If

            watermark.SetAbsolutePosition(x, y)

            w = CtkOkuyucu.NumberOfPages
            Dim m As Integer
            For m = 1 To w
                ' The under-content layer places the image beneath each page's existing text and
                ' graphics.
                over = stamper.GetUnderContent(m)

                over.AddImage(watermark)

            Next

            stamper.Close()
            ' The stamper leaves the file it wrote open, and the next report rewrites that file.
            damgaAkış.Close()
            CtkOkuyucu.Close()

            ' The unstamped intermediate is removed, leaving only the stamped copy, which is then
            ' opened with the shell's associated viewer.
            If IO.File.Exists(PdfDosyaİsmi) Then
                IO.File.Delete(PdfDosyaİsmi)
            End If
            Process.Start(demoKayıt)
        Else
            ' Otherwise the unstamped numbered file itself is opened.
            Process.Start(PdfDosyaİsmi)
        End If

        '-----------------------------------------------------------------------------------------------------------------DAMGA VURMA İŞLEMİ


    End Sub

    ''' <summary>
    ''' Adds the header for the current output page and draws its page number. The header is the
    ''' company name, a title ending in xdurum, and in "TABLO" mode a shaded row of the supplier
    ''' grid's column titles. It relies on pdfDoc and pdfyazar being open, and AddHeaderToPDF calls
    ''' it once per page.
    ''' </summary>
    Private Sub PDF_üst_baslik(ByVal xSayfaSayısı As Integer, ByVal xdurum As String)

        Dim Font As iTextSharp.text.pdf.BaseFont
        Dim font1 As iTextSharp.text.Font
        Dim font2 As iTextSharp.text.Font
        Dim font3 As iTextSharp.text.Font

        ' The Tahoma base font is loaded again on each call, i.e. once per page.
        Font = iTextSharp.text.pdf.BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, True)
        font1 = New iTextSharp.text.Font(Font, 14, iTextSharp.text.Font.BOLD)
        font2 = New iTextSharp.text.Font(Font, 9, iTextSharp.text.Font.BOLD)
        font3 = New iTextSharp.text.Font(Font, 7, iTextSharp.text.Font.BOLD)
        Dim SatirYuksekligi As Integer = 25
        Dim renk As New iTextSharp.text.BaseColor(System.Drawing.Color.LightBlue)

        ' A single-column, borderless table stacks the company line and the title line centred
        ' across the full text width.
        Dim table As New PdfPTable(1)
        table.SpacingAfter = 2
        table.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin() - pdfDoc.RightMargin()
        table.SpacingBefore = 3
        table.LockedWidth = True

        Yazi = KurumAdı
        Dim Cell As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi, font2))

        Cell.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE : Cell.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER : Cell.BorderWidth = 0
        Cell.MinimumHeight = SatirYuksekligi : table.AddCell(Cell)

        ' The column-title row always comes from GridSatıcılar's headers, whatever tab is active.
        If RaporGrafikSecimi = "TABLO" Then

            Cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("C A R İ    K A R T L A R    F İ R M A    L İ S T E S İ  -  " & xdurum, font1))
            Cell.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE : Cell.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER : Cell.BorderWidth = 0
            Cell.MinimumHeight = SatirYuksekligi : table.AddCell(Cell)

            pdfDoc.Add(table)

            Dim tableA As New PdfPTable(8)
            tableA.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin() - pdfDoc.RightMargin()
            tableA.LockedWidth = True
            ' Relative widths for the eight columns add up to 36 parts. On the 555-point width,
            ' the third column gets 15/36, about 231 points, and the first gets 2/36, about 31
            ' points.
            Dim widths As Single() = New Single() {2.0F, 3.0F, 15.0F, 4.0F, 4.0F, 4.0F, 2.0F, 2.0F}
            tableA.SetWidths(widths)
            With GridSatıcılar



                ' Cells fill the 8-column table left to right. The widths assume the grid has
                ' exactly eight columns, and any extra titles wrap into another row of 8.
                For Stn = 0 To .ColumnCount - 1
                    Yazi = .Columns(Stn).HeaderText
                    Cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi, font3))
                    Cell.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE : Cell.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER : Cell.MinimumHeight = SatirYuksekligi
                    Cell.BorderWidth = 0.3 : Cell.BackgroundColor = renk
                    tableA.AddCell(Cell)

                Next
            End With


            pdfDoc.Add(tableA)

        Else
            Cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("C A R İ    K A R T L A R    G R A F İ K  -  " + xdurum, font1))
            Cell.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE : Cell.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER : Cell.BorderWidth = 0
            Cell.MinimumHeight = SatirYuksekligi : table.AddCell(Cell)

            pdfDoc.Add(table)

        End If


        'SAYFA NUMARALARI İÇİN
        Dim sayfaText As String = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        ' The footer text uses the writer's current page number against the total passed in; for
        ' example, the second of five pages reads "Sayfa 2 / 5". It is drawn in 8-point Helvetica,
        ' 60 points left of the right page edge and 10 points above the bottom.
        Dim sayfaTextWidth As Single = Font.GetWidthPoint(sayfaText, 8)
        Dim bf As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(iTextSharp.text.pdf.BaseFont.HELVETICA, iTextSharp.text.pdf.BaseFont.CP1252, iTextSharp.text.pdf.BaseFont.NOT_EMBEDDED)
        cb = pdfyazar.DirectContent
        Dim ContentAndSpaceTemplate As iTextSharp.text.pdf.PdfTemplate = cb.CreateTemplate(100, 100)
        Dim SpaceTemplate As iTextSharp.text.pdf.PdfTemplate = cb.CreateTemplate(10, 10)
        Dim sayfaX As Single = pdfDoc.PageSize.GetRight(60)
        Dim sayfaY As Single = pdfDoc.PageSize.GetBottom(10)
        cb.BeginText()
        cb.SetFontAndSize(bf, 8)
        cb.SetTextMatrix(sayfaX, sayfaY)
        cb.ShowText(sayfaText)
        cb.EndText()
        sayfaTextWidth = bf.GetWidthPoint(sayfaText, 8)
        ' The width is recomputed with the Helvetica font actually used, so the small empty
        ' template is placed right after the end of the drawn text.
        cb.AddTemplate(SpaceTemplate, sayfaX + sayfaTextWidth, sayfaY)

        'SAYFA NUMARALARI SONU

    End Sub

    ''' <summary>
    ''' Setting OK here means a caller using ShowDialog receives OK however the form is closed.
    ''' </summary>
    Private Sub Frm02CariKartlar_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' In full-row select mode, a selected column's header keeps the normal header colour instead
    ''' of showing the selection colour.
    ''' </summary>
    Private Sub GridSatıcılar_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridSatıcılar.ColumnStateChanged
        Dim GrdVw As DataGridView = sender
        If GrdVw.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = GrdVw.ColumnHeadersDefaultCellStyle.BackColor
        End If

    End Sub

    ''' <summary>
    ''' Clicking a header re-sorts the grid, so the charts are reloaded and recoloured for the
    ''' current row, when there is one.
    ''' </summary>
    Private Sub GridSatıcılar_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridSatıcılar.ColumnHeaderMouseClick

        GrafikYükleSatıcılar()
        If GridSatıcılar.CurrentCell Is Nothing Then Exit Sub
        GrafikRenklendir(GridSatıcılar.CurrentCell.RowIndex, Chart1, Color.Yellow, Color.LightPink)
        GrafikRenklendir(GridSatıcılar.CurrentCell.RowIndex, Chart2, Color.YellowGreen, Color.LightPink)
        GrafikRenklendir(GridSatıcılar.CurrentCell.RowIndex, Chart3, Color.GreenYellow, Color.LightPink)


    End Sub

    Private Sub BtnGrafikGizleAlış_Click(sender As Object, e As EventArgs) Handles BtnGrafikGizleAlış.Click
        ' The button caption doubles as the state flag: ">" means the charts are shown, and
        ' clicking swaps both visibility and caption.
        If BtnGrafikGizleAlış.Text = ">" Then
            TabControl1.Visible = False
            BtnGrafikGizleAlış.Text = "<"
        Else
            TabControl1.Visible = True
            BtnGrafikGizleAlış.Text = ">"
        End If

    End Sub

    ''' <summary>
    ''' Runs for every cell painted, so both helpers are called many times on each redraw of the
    ''' grid.
    ''' </summary>
    Private Sub GridSatıcılar_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridSatıcılar.CellPainting
        TxtDüzenleAlış()
        CBoxGösterAlış()
    End Sub

    ''' <summary>
    ''' Filters on column 2 of the supplier grid.
    ''' </summary>
    Private Sub TxtAramaAlış_TextChanged(sender As Object, e As EventArgs) Handles TxtAramaAlış.TextChanged
        FirmaAdıArama(GridSatıcılar, 2, TxtAramaAlış)
    End Sub

    ''' <summary>
    ''' Shows only rows whose value in column xSütunno starts with the box text, ignoring case.
    ''' Empty text matches at index 0, so every row shows. A value that fails CStr or is Nothing
    ''' raises an exception, which is swallowed and ends the loop, leaving later rows as they were.
    ''' </summary>
    Sub FirmaAdıArama(ByVal GridAdi As DataGridView, ByVal xSütunno As Integer, ByVal Txtbox As TextBox)
        Dim row As DataGridViewRow
        Try
            For Each row In GridAdi.Rows

                Dim strr As String = CStr(row.Cells(xSütunno).Value)

                If strr.IndexOf(Txtbox.Text, StringComparison.InvariantCultureIgnoreCase) = 0 Then
                    row.Visible = True
                Else
                    row.Visible = False
                End If

            Next
        Catch ex As Exception


        End Try

    End Sub

    Private Sub BtnFirmaEkle_Click(sender As Object, e As EventArgs) Handles BtnFirmaEkle.Click

        ' Opens the card form for a new firm. Both grids are reloaded only when it returns OK.
        Dim Firma As New Frm01FirmaKartı("", "", "YENİ", "ALICI")
        Dim DG As DialogResult = Firma.ShowDialog

        If DG = Windows.Forms.DialogResult.OK Then

            FirmaYükleSatıcılar()
            FirmaYükleAlıcılar()
        End If


    End Sub

    Private Sub TabControlDurum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlDurum.SelectedIndexChanged
        Dim index As Integer = TabControlDurum.SelectedIndex

        If index = 0 Then
            ' The chart panel is sized to two fifths of the form. For a form 1001 pixels wide,
            ' 2002 / 5 = 400.4, which is stored as 400.
            TabControl1.Width = ((Me.Width * 2) / 5)

            CBoxGösterAlış()
            TxtDüzenleAlış()
            Durum = "ALIŞ"
            FirmaYükleSatıcılar()


        ElseIf index = 1 Then
            TabControl2.Width = ((Me.Width * 2) / 5)
            CBoxGösterSatış()
            TxtDüzenleSatış()
            Durum = "SATIŞ"

            FirmaYükleAlıcılar()
        End If


    End Sub


    Private Sub GridAlıcılar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridAlıcılar.CellContentClick

    End Sub

    ''' <summary>
    ''' Customer-side counterpart of the supplier painting handler, with the same per-cell
    ''' repetition.
    ''' </summary>
    Private Sub GridAlıcılar_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridAlıcılar.CellPainting
        TxtDüzenleSatış()
        CBoxGösterSatış()
    End Sub
    ''' <summary>
    ''' Same header-click flow as the supplier grid, using Chart4 to Chart6 and pink tones.
    ''' </summary>
    Private Sub GridAlıcılar_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridAlıcılar.ColumnHeaderMouseClick

        GrafikYükleAlıcılar()
        If GridAlıcılar.CurrentCell Is Nothing Then Exit Sub
        GrafikRenklendir(GridAlıcılar.CurrentCell.RowIndex, Chart4, Color.DeepPink, Color.LightBlue)
        GrafikRenklendir(GridAlıcılar.CurrentCell.RowIndex, Chart5, Color.HotPink, Color.LightBlue)
        GrafikRenklendir(GridAlıcılar.CurrentCell.RowIndex, Chart6, Color.Pink, Color.LightBlue)
    End Sub

    Private Sub GridAlıcılar_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridAlıcılar.ColumnStateChanged
        Dim GrdVw As DataGridView = sender
        If GrdVw.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = GrdVw.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' A double-click on any cell, headers included, hands the customer grid to Düzenle.
    ''' </summary>
    Private Sub GridAlıcılar_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridAlıcılar.CellDoubleClick
        Düzenle(GridAlıcılar)
    End Sub

    ''' <summary>
    ''' Same caption-as-state toggle as the supplier button, for the customer chart panel.
    ''' </summary>
    Private Sub BtnGrafikGizleSatış_Click(sender As Object, e As EventArgs) Handles BtnGrafikGizleSatış.Click
        If BtnGrafikGizleSatış.Text = ">" Then
            TabControl2.Visible = False
            BtnGrafikGizleSatış.Text = "<"
        Else
            TabControl2.Visible = True
            BtnGrafikGizleSatış.Text = ">"
        End If

    End Sub

    Private Sub GridAlıcılar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridAlıcılar.CellClick
        Dim Grid As DataGridView = GridAlıcılar
        ' Header clicks report a row index of -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub

        ' Columns 6 and 7 hold the flags that the two "all rows" checkboxes also set. The value is
        ' flipped in code and the cell's colour is copied from column 1 of the same row.
        If e.ColumnIndex = 6 Or e.ColumnIndex = 7 Then
            Grid.Item(e.ColumnIndex, e.RowIndex).Style.BackColor = Grid.Item(1, e.RowIndex).Style.BackColor
            ' An empty cell converts to False, so the first click on it stores True.
            Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = CObj(Not Convert.ToBoolean(Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
            If Convert.ToBoolean(Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then

            End If
        End If
        Grid = Nothing

        ' Charts are recoloured for the clicked row and the grid is saved on every cell click, not
        ' only on flag columns.
        GrafikRenklendir(e.RowIndex, Chart4, Color.DeepPink, Color.LightBlue)
        GrafikRenklendir(e.RowIndex, Chart5, Color.HotPink, Color.LightBlue)
        GrafikRenklendir(e.RowIndex, Chart6, Color.Pink, Color.LightBlue)
        OnayKaydet(GridAlıcılar)

    End Sub

    ''' <summary>
    ''' Filters the customer grid on column 2.
    ''' </summary>
    Private Sub TxtAramaSatış_TextChanged(sender As Object, e As EventArgs) Handles TxtAramaSatış.TextChanged
        FirmaAdıArama(GridAlıcılar, 2, TxtAramaSatış)
    End Sub

    ''' <summary>
    ''' Sets column 6 on every row, including rows hidden by the search filter, then saves once
    ''' after the loop.
    ''' </summary>
    Private Sub CBoxBorcuYokturSatış_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxBorcuYokturSatış.CheckedChanged
        Dim Grid As DataGridView = GridAlıcılar
        If CBoxBorcuYokturSatış.Checked Then
            For i = 0 To Grid.Rows.Count - 1
                Grid.Rows(i).Cells(6).Value = True
            Next
        Else
            For i = 0 To Grid.Rows.Count - 1
                Grid.Rows(i).Cells(6).Value = False
            Next
        End If
        Grid = Nothing

        OnayKaydet(GridAlıcılar)

    End Sub

    ''' <summary>
    ''' Same bulk update as the "no debt" box, applied to column 7 and followed by a single save.
    ''' </summary>
    Private Sub CBoxTKYSOnaySatış_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxTKYSOnaySatış.CheckedChanged
        Dim Grid As DataGridView = GridAlıcılar
        If CBoxTKYSOnaySatış.Checked Then
            For i = 0 To Grid.Rows.Count - 1
                Grid.Rows(i).Cells(7).Value = True
            Next
        Else
            For i = 0 To Grid.Rows.Count - 1
                Grid.Rows(i).Cells(7).Value = False
            Next
        End If
        Grid = Nothing

        OnayKaydet(GridAlıcılar)

    End Sub

End Class
