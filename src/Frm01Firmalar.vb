Imports System.ComponentModel
Imports iTextSharp.text
Imports iTextSharp.text.pdf
''' <summary>
''' Lists the firm records from the firma table in a grid, lets the user filter them by name prefix,
''' add, edit, delete or import firms through modal dialogs, and export the list as PDF or Excel.
''' FirmaYükle fills and sorts the grid, and every dialog that reports OK reloads it and, where a
''' code comes back, reselects that row through SatırSec. The PDF and Excel exports walk the grid
''' rows in their sorted order and call FirmaSeç for each row they keep, which loads the full record
''' into the shared class-level Firma* fields that the export then reads. A PDF is built in passes:
''' YazdırPDF writes a table-only file, and AddHeaderToPDF copies each page under a title and column
''' header from PDF_üst_baslik and adds the page counter. It then either stamps the logo beneath the
''' content or opens the file as it is. The PDF passes rely on the shared fields pdfKlasörAdi and
''' dsy, which YazdırPDF must set before it calls AddHeaderToPDF.
''' </summary>
Public Class Frm01Firmalar
    Dim Rowindex As Integer
    ''' <summary>
    ''' The Firma* fields hold the record most recently loaded by FirmaSeç or read from a grid row;
    ''' the export loops, Düzenle and BtnSil overwrite them in turn, so their values are valid only
    ''' right after the call that filled them.
    ''' </summary>
    Dim FirmaKodu As String
    Dim FirmaAdı As String
    Dim Firmaili As String
    Dim Firmailçe As String
    Dim FirmaAdres As String
    Dim Firmaemail As String
    Dim Firmaibanno As String
    Dim FirmaVDairesi As String
    Dim FirmaVNo As String
    Dim FirmaYetkili1 As String
    Dim FirmaYetkili2 As String
    Dim FirmaTelNo1 As String
    Dim FirmaTelNo2 As String
    Dim FirmaDurumu As String

    ''' <summary>
    ''' Scratch text for each header cell that PDF_üst_baslik builds.
    ''' </summary>
    Dim Yazi As String

    '--------------------------------- PDF --------------------------

    Private pdfDoc As Document
    ''' <summary>
    ''' The writer of the final document that AddHeaderToPDF creates; PDF_üst_baslik reads its
    ''' PageNumber and DirectContent, so it must be set and pdfDoc opened before that method runs.
    ''' </summary>
    Private pdfyazar As PdfWriter

    Private arial As BaseFont
    Private font0, font1, font2, font3, font4 As iTextSharp.text.Font

    ''' <summary>
    ''' Assigned in PDF_üst_baslik from the writer's direct content; AddHeaderToPDF declares its own
    ''' local cb over the same content.
    ''' </summary>
    Private cb As PdfContentByte
    Private txt As Phrase

    ''' <summary>
    ''' Folder under the application folder that holds the PDF files; YazdırPDF sets it, and
    ''' AddHeaderToPDF later uses it to build its own output path.
    ''' </summary>
    Dim pdfKlasörAdi As String
    ''' <summary>
    ''' File-name counter shared by both PDF passes: YazdırPDF resets it to 0 and raises it until
    ''' the name is free, and AddHeaderToPDF continues counting from that value for its own file.
    ''' </summary>
    Private dsy As Integer

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub Frm01Firmalar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Genişlik As Integer
        Dim Uzunluk As Integer
        Me.Icon = AnaFrm.Icon
        Genişlik = Screen.PrimaryScreen.Bounds.Width
        Uzunluk = Screen.PrimaryScreen.Bounds.Height
        ' The form takes four fifths of the primary screen's width and nine tenths of its height,
        ' offset by one fifteenth and one twentieth; on a 1920x1080 screen that gives a size of
        ' 1536x972 at point (128, 54). The designer's MinimumSize still sets the lower bound.
        Me.Size = New Size(Genişlik - Genişlik / 5, Uzunluk - Uzunluk / 10)
        Me.Location = New Point(Genişlik / 15, Uzunluk / 20)

        ' The grid is filled before the search box is placed, because TxtDüzenle measures the
        ' column header of the filled grid.
        FirmaYükle()
        TxtDüzenle()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lays the search box over the header of the name column (index 2). The header rectangle is
    ''' relative to the grid, so the grid's own location is added to it. Two pixels are added at the
    ''' top and four taken off the height so the box sits inside the header; with the 55-pixel
    ''' header the requested height is 51.
    ''' </summary>
    Sub TxtDüzenle()
        With GridFirmalar
            Dim SutunNo As Integer = 1
            Dim Yer As New Point
            Dim Büyüklük As New Size
            SutunNo = 2
            Yer = .GetColumnDisplayRectangle(SutunNo, False).Location
            Yer.X += .Location.X
            Yer.Y += .Location.Y + 2
            Büyüklük.Height = .Columns(SutunNo).HeaderCell.Size.Height - 4
            Büyüklük.Width = .Columns(SutunNo).HeaderCell.Size.Width
            TxtArama.Location = Yer
            TxtArama.Size = Büyüklük
            TxtArama.Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from every row of the firma table. Sil, Düzenle and the export button stay
    ''' disabled unless at least one row is loaded, which guarantees a current cell for the handlers
    ''' that read it.
    ''' </summary>
    Sub FirmaYükle()
        Dim SrNo As Integer
        Dim sql As String
        BtnSil.Enabled = False
        BtnDüzenle.Enabled = False
        BtnYazdirPDF.Enabled = False
        With GridFirmalar
            .Rows.Clear()
            sql = "select * from firma"
            rs = New ADODB.Recordset
            rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While rs.EOF <> True
                    ' The serial number is recomputed from the row count on every pass, so the new
                    ' row is always the last one at index SrNo - 1.
                    SrNo = .Rows.Count + 1
                    Dim row As String() = New String() {SrNo.ToString}
                    .Rows.Add(row)
                    ' Appending an empty string turns a database Null into "" so that the cells
                    ' never hold DBNull.
                    .Rows(SrNo - 1).Cells(1).Value = rs.Fields("kodu").Value & ""
                    .Rows(SrNo - 1).Cells(2).Value = rs.Fields("adi").Value & ""
                    .Rows(SrNo - 1).Cells(3).Value = rs.Fields("durumu").Value & ""
                    ' Every row starts in the supplier colour and switches to AliceBlue only when
                    ' its status is exactly "ALICI".
                    .Rows(SrNo - 1).DefaultCellStyle.BackColor = Color.LightGoldenrodYellow
                    If .Rows(SrNo - 1).Cells(3).Value = "ALICI" Then
                        .Rows(SrNo - 1).DefaultCellStyle.BackColor = Color.AliceBlue
                    End If
                    SrNo = SrNo + 1
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' The rows are sorted by firm name, so the serial numbers set while loading no longer
            ' match the display order; the loop below renumbers column 0 from 1 in sorted order.
            .Sort(.Columns(2), ListSortDirection.Ascending)
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
            If .Rows.Count > 0 Then
                BtnSil.Enabled = True
                BtnDüzenle.Enabled = True
                BtnYazdirPDF.Enabled = True
                Rowindex = 0
                ' The first row after sorting becomes current; Rowindex keeps that index.
                .CurrentCell = .Rows(Rowindex).Cells(1)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Loads every column of the firm with the given code into the Firma* fields. Single quotes in
    ''' the code are doubled so that codes containing an apostrophe still match inside the quoted
    ''' SQL literal. If several rows share the code, the last one read wins; if none match, the
    ''' fields keep whatever they held before. Errors jump to L0 and show the error number and text.
    ''' </summary>
    Sub FirmaSeç(xFirmaKodu As String)
        On Error GoTo L0
        Dim sql As String
        sql = "select * from firma where kodu='" & Replace(xFirmaKodu, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While rs.EOF <> True
                FirmaDurumu = rs.Fields("durumu").Value & ""
                FirmaKodu = rs.Fields("kodu").Value & ""
                FirmaAdı = rs.Fields("adi").Value & ""
                Firmaili = rs.Fields("il").Value & ""
                Firmailçe = rs.Fields("ilce").Value & ""
                FirmaAdres = rs.Fields("adres").Value & ""
                Firmaemail = rs.Fields("email").Value & ""
                Firmaibanno = rs.Fields("ibanno").Value & ""
                FirmaVDairesi = rs.Fields("vergidairesi").Value & ""
                FirmaVNo = rs.Fields("vergino").Value & ""
                FirmaYetkili1 = rs.Fields("yetkili1").Value & ""
                FirmaTelNo1 = rs.Fields("tel1").Value & ""
                FirmaYetkili2 = rs.Fields("yetkili2").Value & ""
                FirmaTelNo2 = rs.Fields("tel2").Value & ""
                rs.MoveNext()
            Loop
        End If
10:
        rs.Close()
        rs = Nothing
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "HATA UYARISI ...")
    End Sub

    Private Sub BtnYazdirPDF_Click(sender As Object, e As EventArgs) Handles BtnYazdirPDF.Click

    End Sub

    ''' <summary>
    ''' Second PDF pass. It reads the table-only file KayıtDosyaAdi and writes a new A4 landscape
    ''' document in which every source page is drawn under the title and column header made by
    ''' PDF_üst_baslik. Then, depending on DemoBoolean, it either stamps the logo under each page
    ''' into a separate file or opens the new file directly.
    ''' </summary>
    Sub AddHeaderToPDF(KayıtDosyaAdi As String, xDurumu As String)

        Dim reader As PdfReader = Nothing
        Dim sayısı As Integer = 0
        Dim cb As PdfContentByte = Nothing
        Dim page As PdfImportedPage = Nothing
        Dim rotation As Integer = 0


        Dim raporAdı As String = "firma_listesi"
        Dim YeniDosyaAdi As String

        '--------------
        Do
            ' The name counter continues from the value YazdırPDF left in dsy. For example, if dsy
            ' arrives as 1 and firma_listesi1.pdf already exists, the file becomes
            ' firma_listesi2.pdf.
            YeniDosyaAdi = Application.StartupPath & "\" & pdfKlasörAdi & "\" & raporAdı & dsy & ".pdf"
            If System.IO.File.Exists(YeniDosyaAdi) Then
                dsy += 1
            Else
                Exit Do
            End If
        Loop
        KurumBilgileriYükleme()

        reader = New PdfReader(KayıtDosyaAdi)
        sayısı = reader.NumberOfPages

        ' Side margins are 20 here, matching the table-only document, so the header table built
        ' from these margins has the same width as the imported table and their columns line up.
        pdfDoc = New Document(PageSize.A4.Rotate, 20, 20, 20, 20)
        pdfyazar = PdfWriter.GetInstance(pdfDoc, New System.IO.FileStream(YeniDosyaAdi, IO.FileMode.OpenOrCreate))

        ' Arial is loaded from the system fonts folder with Identity-H encoding and embedding,
        ' which lets Turkish letters such as İ, Ş and Ğ appear in the output.
        arial = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\arial.ttf", BaseFont.IDENTITY_H, True)

        font0 = New iTextSharp.text.Font(arial, 18, iTextSharp.text.Font.BOLD)
        font1 = New iTextSharp.text.Font(arial, 8, iTextSharp.text.Font.BOLD)
        font2 = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.BOLD)
        font3 = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.NORMAL)
        font4 = New iTextSharp.text.Font(arial, 6, iTextSharp.text.Font.NORMAL)

        With pdfDoc
            .AddCreationDate()
            .AddProducer()
            .Open()

        End With

        cb = pdfyazar.DirectContent
        ' For each source page, PDF_üst_baslik first adds the header tables to the new page's text
        ' flow, then the imported page is drawn from the page origin. The 105-point top margin of
        ' the source file leaves the blank band where the header appears.
        For i As Integer = 1 To sayısı
            PDF_üst_baslik(sayısı, xDurumu)

            If sayısı >= i Then
                Dim page_no As Integer = i

                page = pdfyazar.GetImportedPage(reader, page_no)
                rotation = reader.GetPageRotation(page_no)

                ' Source pages with a 90 or 270 degree rotation are drawn through a transformation
                ' matrix that turns them upright; any other page is placed unchanged at the
                ' origin.
                If rotation = 90 Then
                    cb.AddTemplate(page, 0, -1.0F, 1.0F, 0, 0, reader.GetPageSizeWithRotation(page_no).Height)
                ElseIf rotation = 270 Then
                    cb.AddTemplate(page, 0, 1.0F, -1.0F, 0, reader.GetPageSizeWithRotation(page_no).Width + 60.0F, -30)
                Else
                    cb.AddTemplate(page, 0, 0)
                End If
            End If
            ' A page break after each copied page keeps the header and the copied content
            ' together, one source page per output page.
            pdfDoc.NewPage()
        Next

        reader.Close()
        ' The document must be closed before the stamping step below, which reads the finished
        ' file from disk.
        pdfDoc.Close()

        ' When DemoBoolean is False, the logo file is placed under every page and the result goes
        ' to caridemorapor.pdf; otherwise the file built above is opened as it is.
        If ihaleModülPssw.DemoBoolean = False Then
            '-- Kurum logo yazısını ekliyor --

            Dim pdfReader As iTextSharp.text.pdf.PdfReader = Nothing
            Dim pdfStamper As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim oimage As iTextSharp.text.Image = Nothing
            Dim cbAlt As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim oRectangle As iTextSharp.text.Rectangle = Nothing
            Dim Left As Single = 0
            Dim Top As Single = 0
            Dim numberOfPages As Integer = 0
            Dim Logo As String = Application.StartupPath & "\ctk.jpg"
            Dim demoKayıt As String = Application.StartupPath & "\caridemorapor.pdf"
            ' Without the logo file, a message is shown and the file from the previous pass is
            ' deleted; it is opened for stamping only when the logo is there.
            If Not System.IO.File.Exists(Logo) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                If System.IO.File.Exists(YeniDosyaAdi) Then System.IO.File.Delete(YeniDosyaAdi)
            Else
                pdfReader = New iTextSharp.text.pdf.PdfReader(YeniDosyaAdi)
                oRectangle = pdfReader.GetPageSizeWithRotation(1)
                Dim damgaAkış As New System.IO.FileStream(demoKayıt, System.IO.FileMode.Create)
                pdfStamper = New iTextSharp.text.pdf.PdfStamper(pdfReader, damgaAkış)
                oimage = iTextSharp.text.Image.GetInstance(Logo)

                ' An image larger than the page in either direction is first shrunk to fit, and
                ' then both branches centre it. For a 842x595 page and a 1000x500 image, the scale
                ' is 0.842, giving 842x421, so Left is 0 and Top is 87; a 400x200 image is not
                ' scaled and sits at (221, 197.5).
                If oimage.Width > oRectangle.Width OrElse oimage.Height > oRectangle.Height Then
                    oimage.ScaleToFit(oRectangle.Width, oRectangle.Height)
                    Left = (oRectangle.Width - oimage.ScaledWidth) / 2
                    Top = (oRectangle.Height - oimage.ScaledHeight) / 2
                Else
                    Left = (oRectangle.Width - oimage.Width) / 2
                    Top = (oRectangle.Height - oimage.Height) / 2
                End If

                oimage.SetAbsolutePosition(Left, Top)

                numberOfPages = pdfReader.NumberOfPages

                For i As Integer = 1 To numberOfPages
                    ' Drawing into the under-content puts the logo beneath the existing text and
                    ' table lines, so the list stays readable over it.
                    cbAlt = pdfStamper.GetUnderContent(i)
                    cbAlt.AddImage(oimage)
                Next

                pdfStamper.Close()
                ' The stamper leaves the file it wrote open, and the next report rewrites that file.
                damgaAkış.Close()
                pdfReader.Close()
                ' Only the stamped copy is kept and opened in the program the system associates
                ' with PDF files.
                If System.IO.File.Exists(YeniDosyaAdi) Then System.IO.File.Delete(YeniDosyaAdi)
                System.Diagnostics.Process.Start(demoKayıt)
            End If
        Else
            System.Diagnostics.Process.Start(YeniDosyaAdi)
        End If
    End Sub

    ''' <summary>
    ''' Adds two tables to the current page of pdfDoc and draws the page counter. The first table
    ''' holds the institution name and the list title with its status. The second holds the nine
    ''' column headings, whose relative widths must stay equal to those of the data table in
    ''' YazdırPDF so the header lines up with the imported rows.
    ''' </summary>
    Private Sub PDF_üst_baslik(xSayfaSayısı As Integer, xDurumu As String)
        Dim xBaseFont As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, True)
        Dim font0 As New iTextSharp.text.Font(xBaseFont, 14, iTextSharp.text.Font.BOLD)
        Dim font1 As New iTextSharp.text.Font(xBaseFont, 9, iTextSharp.text.Font.BOLD)
        Dim font2 As New iTextSharp.text.Font(xBaseFont, 7, iTextSharp.text.Font.BOLD)

        Dim HücreYüksekliği As Integer = 25
        Dim BaslıkArkaPlan As New BaseColor(Color.LightBlue)
        Dim Tablo As New PdfPTable(1)
        Tablo.SpacingAfter = 2
        Dim hucre As PdfPCell

        ' The table spans exactly the width between the side margins; LockedWidth keeps iTextSharp
        ' from recomputing it.
        Tablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        'tabloya enfazla yayılmasını sağlıyor sol sağ üst alt boşlukları dahilinde tüm sayfaya
        Tablo.SpacingBefore = 3
        Tablo.LockedWidth = True

        'hücreye eklecek yazı
        Yazi = KurumAdı
        'tabloya Hücre ekleme
        hucre = New PdfPCell(New Phrase(Yazi, font1))
        hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre.HorizontalAlignment = Element.ALIGN_CENTER
        hucre.BorderWidth = 0
        hucre.MinimumHeight = HücreYüksekliği
        Tablo.AddCell(hucre)

        ' The status passed in (ALICI, SATICI or TÜMÜ) is added to the title, so each list names
        ' its own filter.
        hucre = New PdfPCell(New Phrase("F İ R M A   L İ S T E S İ   -   " & xDurumu, font0))
        hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre.HorizontalAlignment = Element.ALIGN_CENTER
        hucre.BorderWidth = 0
        hucre.MinimumHeight = HücreYüksekliği
        Tablo.AddCell(hucre)
        pdfDoc.Add(Tablo) 'tabloyu sayfaya ekliyor

        '----II. TABLO 

        Dim Tablo2 As New PdfPTable(9)
        Tablo2.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Tablo2.LockedWidth = True
        ' The widths are relative and add up to 31 parts. On A4 landscape, 842 points wide minus
        ' 40 points of margin leaves 802, so the SR column gets about 26 points and the address
        ' column about 155.
        Dim kolonlar() As Single = {1, 2, 5, 6, 5, 3, 3, 3, 3}
        Tablo2.SetWidths(kolonlar)

        Yazi = "SR"
        hucre = New PdfPCell(New Phrase(Yazi, font2))
        hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre.HorizontalAlignment = Element.ALIGN_CENTER
        hucre.MinimumHeight = HücreYüksekliği
        hucre.BorderWidth = 0.3
        hucre.BackgroundColor = BaslıkArkaPlan
        Tablo2.AddCell(hucre)

        Yazi = "FİRMA KODU"
        hucre = New PdfPCell(New Phrase(Yazi, font2))
        hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre.HorizontalAlignment = Element.ALIGN_CENTER
        hucre.MinimumHeight = HücreYüksekliği
        hucre.BorderWidth = 0.3
        hucre.BackgroundColor = BaslıkArkaPlan
        Tablo2.AddCell(hucre)

        Yazi = "FİRMA ADI"
        hucre = New PdfPCell(New Phrase(Yazi, font2))
        hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre.HorizontalAlignment = Element.ALIGN_CENTER
        hucre.MinimumHeight = HücreYüksekliği
        hucre.BorderWidth = 0.3
        hucre.BackgroundColor = BaslıkArkaPlan
        Tablo2.AddCell(hucre)

        Yazi = "ADRESİ"
        hucre = New PdfPCell(New Phrase(Yazi, font2))
        hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre.HorizontalAlignment = Element.ALIGN_CENTER
        hucre.MinimumHeight = HücreYüksekliği
        hucre.BorderWidth = 0.3
        hucre.BackgroundColor = BaslıkArkaPlan
        Tablo2.AddCell(hucre)

        Yazi = "İBAN NO"
        hucre = New PdfPCell(New Phrase(Yazi, font2))
        hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre.HorizontalAlignment = Element.ALIGN_CENTER
        ' The İBAN, e-mail and contact headings use a 33-point minimum height instead of 25, and
        ' the tallest cell sets the height of the whole row.
        hucre.MinimumHeight = 33
        hucre.BorderWidth = 0.3
        hucre.BackgroundColor = BaslıkArkaPlan
        Tablo2.AddCell(hucre)

        Yazi = "E-POSTA"
        hucre = New PdfPCell(New Phrase(Yazi, font2))
        hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre.HorizontalAlignment = Element.ALIGN_CENTER
        hucre.MinimumHeight = 33
        hucre.BorderWidth = 0.3
        hucre.BackgroundColor = BaslıkArkaPlan
        Tablo2.AddCell(hucre)

        Yazi = "VERGİ DAİRESİ / NO"
        hucre = New PdfPCell(New Phrase(Yazi, font2))
        hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre.HorizontalAlignment = Element.ALIGN_CENTER
        hucre.MinimumHeight = HücreYüksekliği
        hucre.BorderWidth = 0.3
        hucre.BackgroundColor = BaslıkArkaPlan
        Tablo2.AddCell(hucre)

        Yazi = "YETKİLİ KİŞİ 1 / TEL"
        hucre = New PdfPCell(New Phrase(Yazi, font2))
        hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre.HorizontalAlignment = Element.ALIGN_CENTER
        hucre.MinimumHeight = 33
        hucre.BorderWidth = 0.3
        hucre.BackgroundColor = BaslıkArkaPlan
        Tablo2.AddCell(hucre)

        Yazi = "YETKİLİ KİŞİ 2 / TEL"
        hucre = New PdfPCell(New Phrase(Yazi, font2))
        hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre.HorizontalAlignment = Element.ALIGN_CENTER
        hucre.MinimumHeight = 33
        hucre.BorderWidth = 0.3
        hucre.BackgroundColor = BaslıkArkaPlan
        Tablo2.AddCell(hucre)

        pdfDoc.Add(Tablo2) 'tabloyu sayfaya ekliyor

        ' Builds "Sayfa current / total" from the writer's current page number and the page count
        ' of the source file, for example "Sayfa 2 / 3".
        Dim str As String = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        Dim metinGenişliği, metinX As Single
        metinGenişliği = xBaseFont.GetWidthPoint(str, 8)
        Dim bf As BaseFont = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
        cb = pdfyazar.DirectContent

        Dim tmp As PdfTemplate = cb.CreateTemplate(100, 100)
        Dim nb As PdfTemplate = cb.CreateTemplate(10, 10)

        ' The counter begins 60 points in from the right edge of the page and sits 10 points above
        ' its bottom edge.
        metinX = pdfDoc.PageSize.GetRight(60)

        Dim yb As Single = pdfDoc.PageSize.GetBottom(10)
        cb.BeginText()
        cb.SetFontAndSize(bf, 8)
        cb.SetTextMatrix(metinX, yb)
        cb.ShowText(str)
        cb.EndText()

        metinGenişliği = bf.GetWidthPoint(str, 8)
        ' The empty template nb is placed right after the counter text, at its measured width in
        ' 8-point Helvetica.
        cb.AddTemplate(nb, metinX + metinGenişliği, yb)
    End Sub


    ''' <summary>
    ''' First PDF pass. It writes the grid rows that match xDurumu into a nine-column table in a
    ''' temporary file, hands that file to AddHeaderToPDF for the header and logo, and then deletes
    ''' it. Any error goes to RealHata and restores the cursor.
    ''' </summary>
    Public Sub YazdırPDF(xDurumu As String)
        On Error GoTo L0

        Dim KayıtDosyaAdi As String
        Dim raporAdı As String = "firmalistesi" & xDurumu
        Me.Cursor = Cursors.WaitCursor
        pdfKlasörAdi = "Firmalar"
        ' KlasörOlustur receives the folder name, and the path below expects that folder to exist
        ' under the application folder.
        KlasörOlustur(pdfKlasörAdi)
        dsy = 0
        '--------------
        Do
10:
            ' The status is part of the name, and the counter rises until a free name is found.
            ' For example, if firmalistesiALICI0.pdf exists and firmalistesiALICI1.pdf does not,
            ' dsy ends at 1 and AddHeaderToPDF continues from 1.
            KayıtDosyaAdi = Application.StartupPath & "\" & pdfKlasörAdi & "\" & raporAdı & dsy & ".pdf"
            If System.IO.File.Exists(KayıtDosyaAdi) Then
                dsy += 1
            Else
                Exit Do
            End If
        Loop

        Dim pdfDosya As Document
        ' The 105-point top margin leaves an empty band on every page; AddHeaderToPDF later draws
        ' the title and column header into that band.
        pdfDosya = New Document(PageSize.A4.Rotate, 20, 20, 105, 20)
        Dim pdfAkış As New System.IO.FileStream(KayıtDosyaAdi, System.IO.FileMode.Create)
        Dim pdfYazici As PdfWriter = PdfWriter.GetInstance(pdfDosya, pdfAkış)
        Dim xBaseFont As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, True)
        Dim font1 As New iTextSharp.text.Font(xBaseFont, 9, iTextSharp.text.Font.BOLD)
        Dim font5 As New iTextSharp.text.Font(xBaseFont, 7, iTextSharp.text.Font.NORMAL)
        If pdfDosya.IsOpen = False Then
            pdfDosya.Open()
        End If
        Dim hucre As String = ""
        Dim SrtPdfhucre As New PdfPCell(New Phrase(hucre, font1))
        Dim tablo As New PdfPTable(9)
        tablo.TotalWidth = pdfDosya.PageSize.Width - pdfDosya.LeftMargin - pdfDosya.RightMargin
        tablo.LockedWidth = True
        ' These widths match those in PDF_üst_baslik, so the data columns sit under the header
        ' cells drawn in the second pass.
        Dim kolonlar() As Single = {1, 2, 5, 6, 5, 3, 3, 3, 3}
        tablo.SetWidths(kolonlar)
        ' SatırNo counts only the rows written to the file, not grid rows; if only the 2nd and 5th
        ' grid rows are ALICI, they get the numbers 1 and 2.
        Dim SatırNo As Integer = 1
        'veri ekleniyor
        With GridFirmalar
            For i As Integer = 0 To .Rows.Count - 1
                FirmaKodu = .Rows(i).Cells(1).Value & ""
                FirmaAdı = .Rows(i).Cells(2).Value & ""
                FirmaDurumu = .Rows(i).Cells(3).Value & ""
                ' A row hidden by the search box cannot be made current, but is still exported.
                If .Rows(i).Visible Then
                    .CurrentCell = .Rows(i).Cells(1)
                    .Rows(i).Cells(1).Selected = True
                End If
                ' TÜMÜ keeps every row; any other value keeps only rows whose status text is
                ' exactly equal to it.
                If xDurumu = "TÜMÜ" Then
                ElseIf xDurumu <> FirmaDurumu Then
                    Continue For
                End If
20:
                ' Code, name and status come from the grid, while the other columns come from the
                ' database through FirmaSeç, which refills the shared fields for this row.
                FirmaSeç(FirmaKodu)

                ' The integer row number is stored as text in the shared cell variable.
                hucre = SatırNo
                SatırNo = SatırNo + 1
                SrtPdfhucre = New PdfPCell(New Phrase(hucre, font5))
                SrtPdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                SrtPdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                SrtPdfhucre.MinimumHeight = 22
                SrtPdfhucre.BorderWidth = 0.3
                tablo.AddCell(SrtPdfhucre)

                hucre = FirmaKodu
                SrtPdfhucre = New PdfPCell(New Phrase(hucre, font5))
                SrtPdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                SrtPdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                SrtPdfhucre.MinimumHeight = 22
                SrtPdfhucre.BorderWidth = 0.3
                tablo.AddCell(SrtPdfhucre)

                hucre = FirmaAdı
                SrtPdfhucre = New PdfPCell(New Phrase(hucre, font5))
                SrtPdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                SrtPdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                SrtPdfhucre.MinimumHeight = 22
                SrtPdfhucre.BorderWidth = 0.3
                tablo.AddCell(SrtPdfhucre)

                ' The address cell holds two lines: the street address, then province / district.
                hucre = FirmaAdres & vbCrLf & Firmaili & " / " & Firmailçe
                SrtPdfhucre = New PdfPCell(New Phrase(hucre, font5))
                SrtPdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                SrtPdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                SrtPdfhucre.MinimumHeight = 22
                SrtPdfhucre.BorderWidth = 0.3
                tablo.AddCell(SrtPdfhucre)

                hucre = Firmaibanno
                SrtPdfhucre = New PdfPCell(New Phrase(hucre, font5))
                SrtPdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                SrtPdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                SrtPdfhucre.MinimumHeight = 22
                SrtPdfhucre.BorderWidth = 0.3
                tablo.AddCell(SrtPdfhucre)

                hucre = Firmaemail
                SrtPdfhucre = New PdfPCell(New Phrase(hucre, font5))
                SrtPdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                SrtPdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                SrtPdfhucre.MinimumHeight = 22
                SrtPdfhucre.BorderWidth = 0.3
                tablo.AddCell(SrtPdfhucre)

                hucre = FirmaVDairesi & " / " & FirmaVNo
                SrtPdfhucre = New PdfPCell(New Phrase(hucre, font5))
                SrtPdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                SrtPdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                SrtPdfhucre.MinimumHeight = 22
                SrtPdfhucre.BorderWidth = 0.3
                tablo.AddCell(SrtPdfhucre)

                hucre = FirmaYetkili1 & vbCrLf & FirmaTelNo1
                SrtPdfhucre = New PdfPCell(New Phrase(hucre, font5))
                SrtPdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                SrtPdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                SrtPdfhucre.MinimumHeight = 22
                SrtPdfhucre.BorderWidth = 0.3
                tablo.AddCell(SrtPdfhucre)

                hucre = FirmaYetkili2 & vbCrLf & FirmaTelNo2
                SrtPdfhucre = New PdfPCell(New Phrase(hucre, font5))
                SrtPdfhucre.VerticalAlignment = Element.ALIGN_MIDDLE
                SrtPdfhucre.HorizontalAlignment = Element.ALIGN_LEFT
                SrtPdfhucre.MinimumHeight = 22
                SrtPdfhucre.BorderWidth = 0.3
                tablo.AddCell(SrtPdfhucre)
            Next
        End With

        ' The table is added once, after the loop; iTextSharp splits it across as many pages as
        ' needed, and AddHeaderToPDF uses that page count for its counter. A status with no rows
        ' still gets one page, for the header.
        pdfDosya.Add(tablo)
        pdfYazici.PageEmpty = False
        pdfDosya.Close()

        AddHeaderToPDF(KayıtDosyaAdi, xDurumu)
        ' The temporary table-only file is deleted after the second pass has copied it.
        If System.IO.File.Exists(KayıtDosyaAdi) Then System.IO.File.Delete(KayıtDosyaAdi)
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        If Not pdfAkış Is Nothing Then pdfAkış.Close()
        RealHata(Err.Number, Err.Description)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes the grid rows that match xDurumu into a new Excel workbook and shows Excel to the
    ''' user without saving the file. When DemoBoolean is False, it shows a message and stops before
    ''' Excel is started. Errors go to RealHata and restore the cursor.
    ''' </summary>
    Public Sub YazdırXLS(xDurumu As String)
        On Error GoTo L0
        If ihaleModülPssw.DemoBoolean = False Then
            MsgBox("Programı DEMO olarak çalıştırdığınız için EXCEL' e aktarma işlemi iptal edildi.", vbCritical, "UYARI")
            Exit Sub
        End If

        Dim ExcelAciklama As String

        Me.Cursor = Cursors.WaitCursor

        KurumBilgileriYükleme()

        ExcelAciklama = Application.StartupPath

        Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlApp As Microsoft.Office.Interop.Excel.Application

        xlApp = New Microsoft.Office.Interop.Excel.Application
        xlWorkbook = xlApp.Workbooks.Add
        Dim xlWorksheet As Microsoft.Office.Interop.Excel.Worksheet
        xlWorksheet = xlWorkbook.Worksheets(1)

        xlWorksheet.Cells.Select()
        xlWorksheet.Cells.Font.Size = 8

        ' The workbook has fourteen columns, one more per field than the PDF: district, province,
        ' tax office, tax number and each contact's name and phone each get their own column.
        Dim SutunSayisi As Integer = 14
        'Sayfa ayarları
        With xlWorksheet.PageSetup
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
            .PrintComments = Microsoft.Office.Interop.Excel.XlPrintLocation.xlPrintNoComments
            .Orientation = Microsoft.Office.Interop.Excel.XlPageOrientation.xlLandscape
            .PaperSize = Microsoft.Office.Interop.Excel.XlPaperSize.xlPaperA4
            .Zoom = 100
            .PrintErrors = Microsoft.Office.Interop.Excel.XlPrintErrors.xlPrintErrorsDisplayed
        End With

        Dim SatirNo As Integer = 1
        Dim hucre As String = ""

        hucre = "F İ R M A   L İ S T E S İ   - " & xDurumu
        ' The title is merged across the first row from column 1 to column 14; row 2 stays empty
        ' and the headings go in row 3.
        With xlWorksheet.Range(xlWorksheet.Cells(SatirNo, 1), xlWorksheet.Cells(SatirNo, SutunSayisi))
            .Merge()
            .Value = hucre
            .WrapText = True
            .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .Font.Bold = True
            .Font.Size = 11
        End With

        SatirNo = SatirNo + 2

        hucre = ""

        For iSutun As Integer = 1 To SutunSayisi
            If iSutun = 1 Then
                hucre = "SIRA"
            End If
            If iSutun = 2 Then
                hucre = "FİRMA KODU"
            End If
            If iSutun = 3 Then
                hucre = "FİRMA ADI"
            End If
            If iSutun = 4 Then
                hucre = "ADRESİ"
            End If
            If iSutun = 5 Then
                hucre = "İLÇE"
            End If
            If iSutun = 6 Then
                hucre = "İL"
            End If
            If iSutun = 7 Then
                hucre = "İBAN NO"
            End If
            If iSutun = 8 Then
                hucre = "E-POSTA"
            End If
            If iSutun = 9 Then
                hucre = "VERGİ DAİRESİ"
            End If
            If iSutun = 10 Then
                hucre = "VERGİ NO"
            End If
            If iSutun = 11 Then
                hucre = "YETKİLİ KİŞİ 1"
            End If
            If iSutun = 12 Then
                hucre = "TEL1"
            End If
            If iSutun = 13 Then
                hucre = "YETKİLİ KİŞİ 2"
            End If
            If iSutun = 14 Then
                hucre = "TEL2 "
            End If

            ' Each heading is written to a single-cell range with borders, centring and wrapping;
            ' setting RowHeight on it sets the height of the whole row.
            With xlWorksheet.Range(xlWorksheet.Cells(SatirNo, iSutun), xlWorksheet.Cells(SatirNo, iSutun))
                .Value = hucre
                .Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
                .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
                .WrapText = True
                .Font.Bold = True
                .RowHeight = 25
            End With
        Next

        SatirNo = SatirNo + 1
        Dim SrNo As Integer = 1

        With GridFirmalar
            For i As Integer = 0 To .Rows.Count - 1
                FirmaKodu = .Rows(i).Cells(1).Value & ""
                FirmaAdı = .Rows(i).Cells(2).Value & ""
                FirmaDurumu = .Rows(i).Cells(3).Value & ""
                If .Rows(i).Visible Then
                    .CurrentCell = .Rows(i).Cells(1)
                    .Rows(i).Cells(1).Selected = True
                End If
                ' Rows are kept by the same rule as in the PDF: TÜMÜ keeps everything, otherwise
                ' the status must match exactly.
                If xDurumu = "TÜMÜ" Then
                ElseIf xDurumu <> FirmaDurumu Then
                    Continue For
                End If
20:
                FirmaSeç(FirmaKodu)
                ' Each pass of the column loop picks the value for column iSutun; the serial
                ' number rises only in column 1, so each exported firm uses one number.
                For iSutun As Integer = 1 To SutunSayisi
                    If iSutun = 1 Then
                        hucre = SrNo
                        SrNo = SrNo + 1
                    End If
                    If iSutun = 2 Then
                        hucre = FirmaKodu
                    End If
                    If iSutun = 3 Then
                        hucre = FirmaAdı
                    End If
                    If iSutun = 4 Then
                        hucre = FirmaAdres
                    End If
                    If iSutun = 5 Then
                        hucre = Firmailçe
                    End If
                    If iSutun = 6 Then
                        hucre = Firmaili
                    End If
                    If iSutun = 7 Then
                        hucre = Firmaibanno
                    End If
                    If iSutun = 8 Then
                        hucre = Firmaemail
                    End If
                    If iSutun = 9 Then
                        hucre = FirmaVDairesi
                    End If
                    If iSutun = 10 Then
                        hucre = FirmaVNo
                    End If
                    If iSutun = 11 Then
                        hucre = FirmaYetkili1
                    End If
                    If iSutun = 12 Then
                        hucre = FirmaTelNo1
                    End If
                    If iSutun = 13 Then
                        hucre = FirmaYetkili2
                    End If
                    If iSutun = 14 Then
                        hucre = FirmaTelNo2
                    End If
                    With xlWorksheet.Range(xlWorksheet.Cells(SatirNo, iSutun), xlWorksheet.Cells(SatirNo, iSutun))
                        .Value = hucre
                        .Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                        .RowHeight = 25
                    End With
                Next

                SatirNo = SatirNo + 1
            Next
            SatirNo = SatirNo + 1
        End With

        ' Columns are auto-fitted after all rows are written, so the widths follow the longest
        ' value in each column.
        xlWorksheet.Columns.AutoFit()
        SatirNo = SatirNo + 3
50:
        xlApp.ActiveWindow.Zoom = 150
        xlApp.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized

        xlWorksheet.Range("A1").Select()
        ' Excel becomes visible only after the sheet is filled and arranged, and the workbook is
        ' left open for the user.
        xlWorkbook.Application.Visible = True
100:
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        If Not xlApp Is Nothing Then xlApp.Quit()
        RealHata(Err.Number, Err.Description)
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub GridFirmalar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridFirmalar.CellContentClick

    End Sub

    Private Sub GridFirmalar_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridFirmalar.CellDoubleClick
        With GridFirmalar
            ' A double-click on the column header (row index -1) does not open the edit dialog.
            If e.RowIndex >= 0 Then
                Düzenle()
            End If
        End With

    End Sub

    ''' <summary>
    ''' Opens the firm card for the current row as a modal dialog. On OK the grid is reloaded and
    ''' the firm is reselected by the code the dialog returns, so a changed code is followed. Without
    ''' a current cell, as when the search box hides every row, it does nothing.
    ''' </summary>
    Sub Düzenle()
        With GridFirmalar
            If .CurrentCell Is Nothing Then Exit Sub
            FirmaKodu = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            FirmaAdı = .Rows(.CurrentCell.RowIndex).Cells(2).Value
            FirmaDurumu = .Rows(.CurrentCell.RowIndex).Cells(3).Value
            Dim Frm As New Frm01FirmaKartı(FirmaKodu, FirmaAdı, "", FirmaDurumu)
            Dim Sonuc As DialogResult = Frm.ShowDialog()
            If Sonuc = DialogResult.OK Then
                FirmaYükle()
                SatırSec(Frm.FirmaKodu)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Makes the row whose code equals xFirmaKodu current. If several rows match, the last one
    ''' wins; if none match, the first row chosen by FirmaYükle stays current.
    ''' </summary>
    Sub SatırSec(xFirmaKodu As String)
        Dim i As Integer
        With GridFirmalar
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = xFirmaKodu Then
                    .CurrentCell = .Rows(i).Cells(1)
                End If
            Next
        End With
    End Sub

    Private Sub BtnYeni_Click(sender As Object, e As EventArgs) Handles BtnYeni.Click
        ' A new firm opens the card with empty code and name, the YENİ mode and ALICI as the
        ' preset status.
        Dim Frm As New Frm01FirmaKartı("", "", "YENİ", "ALICI")
        Dim Sonuc As DialogResult = Frm.ShowDialog()
        If Sonuc = DialogResult.OK Then
            FirmaYükle()
            SatırSec(Frm.FirmaKodu)
        End If
    End Sub
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        Dim sql As String
        With GridFirmalar
            ' CurrentCell is Nothing when the search box hides every row.
            If .CurrentCell Is Nothing OrElse .CurrentCell.RowIndex < 0 Then
                Exit Sub
            End If
            FirmaKodu = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            FirmaAdı = .Rows(.CurrentCell.RowIndex).Cells(2).Value
        End With

        Dim Firma As String = FirmaKodu & " - " & FirmaAdı
        Dim Cevap As MsgBoxResult = MsgBox("Seçili Firma Silinecek. Emin misiniz?" & vbNewLine & vbNewLine & _
                                           "Silinecek Firma: " & Firma, vbQuestion + vbYesNo, "UYARI")
        If Cevap = MsgBoxResult.Yes Then
            ' The delete runs only after a Yes answer, with apostrophes doubled in the code as in
            ' FirmaSeç, and the grid is then reloaded from the table.
            sql = "delete from firma where kodu='" & Replace(FirmaKodu, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            FirmaYükle()
        End If
    End Sub

    Private Sub BtnDüzenle_Click(sender As Object, e As EventArgs) Handles BtnDüzenle.Click
        Düzenle()
    End Sub

    Private Sub BtnFirmaAl_Click(sender As Object, e As EventArgs) Handles BtnFirmaAl.Click
        Dim Frm As New Frm01FirmaAl
        Dim Sonuc As DialogResult = Frm.ShowDialog()
        ' An import through the other dialog only reloads the grid; no row is reselected.
        If Sonuc = DialogResult.OK Then
            FirmaYükle()
        End If
    End Sub

    Private Sub BtnYazdirPDF_MouseClick(sender As Object, e As MouseEventArgs) Handles BtnYazdirPDF.MouseClick
        ' A left or right click opens the export menu at the pointer, where the PDF and XLS
        ' submenus choose the status filter.
        If e.Button = MouseButtons.Left Or e.Button = MouseButtons.Right Then
            MenuYazdir.Show(MousePosition)
        End If
    End Sub

    Private Sub GridFirmalar_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridFirmalar.ColumnStateChanged
        Dim Gridsender As DataGridView = CType(sender, DataGridView)
        If Gridsender.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            ' With full-row selection, a header's selection colour is set to the normal header
            ' colour so that selecting a row does not highlight column headers.
            e.Column.HeaderCell.Style.SelectionBackColor = Gridsender.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    Private Sub GridFirmalar_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridFirmalar.CellPainting
        ' The search box is moved on every cell paint, so it follows the name column header
        ' whenever the grid is redrawn; this handler runs for every painted cell and must stay
        ' cheap.
        TxtDüzenle()
    End Sub

    Private Sub TxtArama_TextChanged(sender As Object, e As EventArgs) Handles TxtArama.TextChanged
        FirmaAdıArama(2)
    End Sub
    ''' <summary>
    ''' Shows only the rows whose value in column xSütunno begins with the search text, ignoring
    ''' case under the invariant culture; "ak" matches "Akın" but not "Bakır". Empty text matches at
    ''' index 0, so clearing the box shows every row again. An exception ends the pass silently, and
    ''' the rows not yet reached keep their previous visibility.
    ''' </summary>
    Sub FirmaAdıArama(xSütunno As Integer)
        Try
            For Each dr As DataGridViewRow In GridFirmalar.Rows
                Dim st As String
                st = dr.Cells(xSütunno).Value
                If st.IndexOf(TxtArama.Text, StringComparison.InvariantCultureIgnoreCase) = 0 Then
                    dr.Visible = True
                Else
                    dr.Visible = False
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ALICILARMÜŞTERİLERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ALICILARMÜŞTERİLERToolStripMenuItem.Click
        ' The PDF menu items pass the status text that YazdırPDF compares with the grid's status
        ' column, or TÜMÜ to keep every row.
        YazdırPDF("ALICI")
    End Sub

    Private Sub SATICILARTEDARİKÇİLERToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SATICILARTEDARİKÇİLERToolStripMenuItem.Click
        YazdırPDF("SATICI")
    End Sub

    Private Sub TÜMÜToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TÜMÜToolStripMenuItem.Click
        YazdırPDF("TÜMÜ")
    End Sub
    Private Sub ALICILARMÜŞTERİLERToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ALICILARMÜŞTERİLERToolStripMenuItem1.Click
        ' The XLS items pass the same three filter values to YazdırXLS.
        YazdırXLS("ALICI")
    End Sub

    Private Sub SATICILARTEDARİKÇİLERToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SATICILARTEDARİKÇİLERToolStripMenuItem1.Click
        YazdırXLS("SATICI")
    End Sub

    Private Sub TÜMÜToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TÜMÜToolStripMenuItem1.Click
        YazdırXLS("TÜMÜ")
    End Sub
End Class
