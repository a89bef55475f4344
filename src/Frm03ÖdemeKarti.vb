Imports iTextSharp.text.pdf
Imports iTextSharp.text
Public Class Frm03ÖdemeKarti
    ''' <summary>
    ''' Scratch text that PDF_üst_baslik reuses for each header cell it builds.
    ''' </summary>
    Dim Yazi As String
    ''' <summary>
    ''' The PDF document currently being written. YazdırPDF first points it at the body file, and
    ''' AddHeaderToPDF then points it at the final file. PDF_üst_baslik adds its tables to whichever
    ''' document this holds, so it must only be called while AddHeaderToPDF's document is open.
    ''' </summary>
    Dim pdfDoc As Document
    ''' <summary>
    ''' Writer bound to pdfDoc. PDF_üst_baslik reads its PageNumber and DirectContent for the page
    ''' footer, so it has to belong to the same document as pdfDoc.
    ''' </summary>
    Dim pdfyazar As PdfWriter
    ' FontFactory için Font nesneleri
    Dim arial As BaseFont
    ''' <summary>
    ''' These fonts are set by AddHeaderToPDF from the arial base font. PDF_üst_baslik and YazdırPDF
    ''' declare local fonts with the same names, which hide these fields inside those methods.
    ''' </summary>
    Dim font0 As Font
    Dim font1 As Font
    Dim font2 As Font
    Dim font3 As Font
    Dim font4 As Font
    ''' <summary>
    ''' Direct content of the current writer, assigned in PDF_üst_baslik before the page number text
    ''' is drawn.
    ''' </summary>
    Dim cb As PdfContentByte
    ''' <summary>
    ''' Subfolder under the startup path where PDFs are written. YazdırPDF sets it and
    ''' AddHeaderToPDF reads it, so YazdırPDF must run first.
    ''' </summary>
    Dim pdfKlasörAdi As String
    ''' <summary>
    ''' File-number counter shared by both PDF steps. YazdırPDF resets it to 0 and raises it until
    ''' its body file name is free, and AddHeaderToPDF continues counting from that value for the
    ''' final file name.
    ''' </summary>
    Dim Dsy As Integer
    ''' <summary>
    ''' Sizes and places the form, loads institution data, then fills the date list. Loading the
    ''' dates also selects the first date and fills the payment grid through TarihSec.
    ''' </summary>
    Private Sub Frm03ÖdemeKarti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim X, Y As Integer

        Icon = AnaFrm.Icon
        X = Screen.PrimaryScreen.Bounds.Width
        Y = Screen.PrimaryScreen.Bounds.Height
        ' The form takes five sixths of the screen width and four fifths of its height. On a
        ' 1920x1080 screen this gives 1600x864.
        Me.Size = New Size(X - X / 6, Y - Y / 5)
        ' X/12 and Y/10 are half of the space left over on each axis, so the form is centred. For
        ' 1920x1080 it is placed at 160,108, which leaves a 160-pixel margin left and right.
        Me.Location = New Point(X / 12, Y / 10)

        Call ModülCari.KurumBilgileriYükleme()

        Call ÖdemeTarihiYükle()
        ' Column 10 is the stamp duty column, and its header shows the rate used by TabloHesapla.
        ' The rate is read here, after the institution data has been loaded.
        GridÖdemeler.Columns(10).HeaderText = "DAMGA VERGİSİ" & vbNewLine & "(% " & DVOrani & ")"

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the list of distinct payment dates from every row of ödemeler. It keeps the hidden
    ''' column 2 as a sort key, renumbers the rows, and then opens the first date.
    ''' </summary>
    Sub ÖdemeTarihiYükle()
        Dim pTarih As Date
        Dim pOTarih As String = ""
        Dim pYıl As String = 0
        Dim pAy As String = 0
        Dim pGn As String = 0
        Dim pFormat As String = "00"
        Dim i As Integer = 0
        Dim query As String
        With GridTarihler
            LBLtarih.Text = ""
            .Rows.Clear()
            Me.BtnKaydet.Enabled = False
            Me.BtnSil.Enabled = False
            Me.BtnYazdir.Enabled = False
            query = "select * from ödemeler"
            rs = New ADODB.Recordset
            ' Any existing selection is gone at this point, so the three action buttons stay
            ' disabled until TarihSec finds payments for a date.
            rs.Open(query, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    Dim tekrar As Integer
                    For tekrar = 0 To .Rows.Count - 1
                        ' Duplicate check. A date already in the list is skipped by jumping
                        ' straight to MoveNext. The comparison is between the raw field text and
                        ' column 1, which holds the short-date text, so a date is skipped only
                        ' when those two strings are equal.
                        If .Rows(tekrar).Cells(1).Value = rs.Fields("ödemetarihi").Value & "" Then
                            GoTo Tekraraldi
                        End If
                    Next

                    ' DateValue parses the stored text as a date. A value that cannot be parsed
                    ' raises an error here, and this method has no handler for it.
                    pTarih = DateValue(rs.Fields("ödemetarihi").Value & "")
                    pYıl = pTarih.Year()
                    pAy = pTarih.Month.ToString(pFormat)
                    pGn = pTarih.Day.ToString(pFormat)
                    ' Builds a yyyyMMdd key with zero-padded month and day. For example, 5 March
                    ' 2025 becomes "20250305", so a plain string sort of column 2 orders the dates
                    ' by time, which the culture-formatted display text would not do.
                    pOTarih = pYıl & pAy & pGn

                    ' Rows.Count + 1 is the one-based number of the row about to be added, so
                    ' index i - 1 below refers to that new row. The later i = i + 1 is replaced on
                    ' the next pass.
                    i = .Rows.Count + 1
                    Dim row = New String() {i.ToString}

                    .Rows.Add(row)
                    .Rows.Item(i - 1).Cells(1).Value = pTarih.ToShortDateString
                    .Rows.Item(i - 1).Cells(2).Value = pOTarih

                    i = i + 1
Tekraraldi:
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' Sorting by the hidden key reorders rows after they were added, which is why the SR
            ' numbers are rewritten afterwards.
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
            'GridTarihler' sayımız
            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next

            With GridTarihler
                If .Rows.Count > 0 Then
                    ' Selecting the first (earliest) date makes the payment grid show that date
                    ' straight away. If there are no dates, the payment grid keeps whatever it
                    ' held before.
                    .CurrentCell = .Rows(0).Cells(1)
                    Call TarihSec(.Rows(.CurrentCell.RowIndex).Cells(1).Value.ToString)
                End If
            End With
        End With
    End Sub
    Private Sub GridTarihler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridTarihler.CellContentClick

    End Sub
    ''' <summary>
    ''' Clicking any cell of a date row loads that row's payments. The row is taken from
    ''' CurrentCell, because GridTarihler uses full-row selection.
    ''' </summary>
    Private Sub GridTarihler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridTarihler.CellClick
        With GridTarihler
            If .Rows.Count > 0 Then
                Call TarihSec(.Rows(.CurrentCell.RowIndex).Cells(1).Value.ToString)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Fills the payment grid with every ödemeler row whose ödemetarihi text equals xTarih exactly.
    ''' Each row is recalculated as it is added, the grid is sorted by payment code, and the total
    ''' is refreshed. The buttons are enabled only when at least one payment exists.
    ''' </summary>
    Sub TarihSec(xTarih As String)
        Dim i As Integer
        Dim query As String
        LBLtarih.Text = xTarih
        With GridÖdemeler
            .Rows.Clear()
            Me.BtnKaydet.Enabled = False
            Me.BtnSil.Enabled = False
            Me.BtnYazdir.Enabled = False
            ' Single quotes are doubled so that a quote inside the date text stays part of the SQL
            ' string literal.
            query = "select * from ödemeler where ödemetarihi='" & Replace(xTarih, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(query, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()

                Do While Not rs.EOF
                    ' Same row-numbering scheme as in ÖdemeTarihiYükle: i is the one-based number,
                    ' and i - 1 is the new row's index.
                    i = .Rows.Count + 1
                    Dim row = New String() {i.ToString}

                    .Rows.Add(row)
                    .Rows.Item(i - 1).Cells(1).Value = rs.Fields("ödemekodu").Value & ""
                    .Rows.Item(i - 1).Cells(2).Value = rs.Fields("ödemetürü").Value & ""
                    .Rows.Item(i - 1).Cells(3).Value = rs.Fields("firmakod").Value & ""
                    .Rows.Item(i - 1).Cells(4).Value = rs.Fields("firmaadı").Value & ""
                    ' Cells 5 to 12 take the raw field values without appending an empty string,
                    ' so a null field stays null in the grid. TabloHesapla then turns blank amount
                    ' cells (9 to 12) into 0.
                    .Rows.Item(i - 1).Cells(5).Value = rs.Fields("firmaiban").Value
                    .Rows.Item(i - 1).Cells(6).Value = rs.Fields("firmavergino").Value
                    .Rows.Item(i - 1).Cells(7).Value = rs.Fields("firmafaturano").Value
                    .Rows.Item(i - 1).Cells(8).Value = rs.Fields("firmafaturatarihi").Value
                    .Rows.Item(i - 1).Cells(9).Value = rs.Fields("matrah").Value
                    .Rows.Item(i - 1).Cells(10).Value = rs.Fields("damgavergisi").Value
                    .Rows.Item(i - 1).Cells(11).Value = rs.Fields("kdvdahiltutar").Value
                    .Rows.Item(i - 1).Cells(12).Value = rs.Fields("ödenecektutar").Value

                    ' Recalculates stamp duty and net amount from the stored base and
                    ' VAT-inclusive amounts, so cells 10 and 12 show computed values rather than
                    ' the stored ones.
                    Call TabloHesapla(i - 1)

                    i = i + 1
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' Sorts by payment code as text, so "10" comes before "9". The SR column is renumbered
            ' after sorting.
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            'GridÖdemeler' sayımız
            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
            If .Rows.Count > 0 Then
                Me.BtnKaydet.Enabled = True
                Me.BtnSil.Enabled = True
                Me.BtnYazdir.Enabled = True
                .CurrentCell = .Rows(0).Cells(1)
            End If
        End With
        ' Called outside the loop as well, so that an empty date still resets the total label to
        ' 0.00.
        Call ToplamÖdenecek()
    End Sub

    Sub ToplamÖdenecek()
        Dim TpTutar = 0.0
        With GridÖdemeler
            Dim i As Integer
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(12).Value & "" = "" Then
                    .Rows(i).Cells(12).Value = "0"
                End If
                TpTutar = TpTutar + Convert.ToDouble(.Rows(i).Cells(12).Value)
            Next
        End With
        LBLtoplamÖdenecek.Text = TpTutar.ToString("N")
    End Sub

    Private Sub GridÖdemeler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖdemeler.CellContentClick
    End Sub

    ''' <summary>
    ''' After a cell edit, the edited row is recalculated. In practice this reacts to the base
    ''' amount in column 9, which is the only editable amount column in the designer.
    ''' </summary>
    Private Sub GridÖdemeler_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖdemeler.CellEndEdit
        With GridÖdemeler
            Call TabloHesapla(.CurrentCell.RowIndex)
        End With
    End Sub
    ''' <summary>
    ''' Derives stamp duty and the net payable amount for one row, then refreshes the grand total.
    ''' Cells from column 9 to the end that are blank or not a number are set to 0 first, so every
    ''' conversion below has a number to work with.
    ''' </summary>
    Sub TabloHesapla(xRowİnd As Integer)
        With GridÖdemeler
            Dim i As Integer
            For i = 9 To .ColumnCount - 1
                If Not IsNumeric(.Rows(xRowİnd).Cells(i).Value) Then
                    .Rows(xRowİnd).Cells(i).Value = 0
                End If
            Next
            Dim MTutar As Double = Convert.ToDouble(.Rows(xRowİnd).Cells(9).Value)
            ' Stamp duty is the base amount times the rate percentage. For example, a base of 1000
            ' at a rate of 1 gives 10.00.
            Dim DVTutar As Double = MTutar * CDbl(DVOrani) / 100
            Dim KDVHTutar As Double = Convert.ToDouble(.Rows(xRowİnd).Cells(11).Value)
            ' Net payable is the VAT-inclusive amount minus stamp duty. Continuing the example,
            ' 1180 - 10 = 1170.00.
            Dim ÖdenTutar As Double = KDVHTutar - DVTutar
            ' The amounts are written back as formatted strings, and those strings are what
            ' BtnKaydet saves and what the exports print.
            .Rows(xRowİnd).Cells(9).Value = Format(MTutar, "N")
            .Rows(xRowİnd).Cells(10).Value = DVTutar.ToString("N")
            .Rows(xRowİnd).Cells(12).Value = ÖdenTutar.ToString("N")

        End With
        Call ToplamÖdenecek()
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves every row on the grid under the date in LBLtarih. Each payment code's existing records
    ''' are deleted first and then a new record is added, so saving twice does not create
    ''' duplicates. All values are stored as the text shown in the cells.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        Dim query As String
        query = "select * from ödemeler"
        rs = New ADODB.Recordset
        ' This recordset stays open for the whole loop. VeriSil therefore works through the
        ' separate rs0 object, so the delete does not replace this open recordset.
        rs.Open(query, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        With GridÖdemeler
            Dim i As Integer
            For i = 0 To .Rows.Count - 1
                ' The delete is keyed on the payment code currently in cell 1 of the row.
                Call VeriSil(.Rows(i).Cells(1).Value.ToString)
                rs.AddNew()

                ' The date is taken from the label, not from the row, so every saved row gets the
                ' date that is currently selected.
                rs.Fields("ödemetarihi").Value = LBLtarih.Text
                rs.Fields("ödemekodu").Value = .Rows(i).Cells(1).Value.ToString
                rs.Fields("ödemetürü").Value = .Rows(i).Cells(2).Value.ToString
                rs.Fields("firmakod").Value = .Rows(i).Cells(3).Value.ToString
                rs.Fields("firmaadı").Value = .Rows(i).Cells(4).Value.ToString
                rs.Fields("firmaiban").Value = .Rows(i).Cells(5).Value.ToString
                rs.Fields("firmavergino").Value = .Rows(i).Cells(6).Value.ToString
                rs.Fields("firmafaturano").Value = .Rows(i).Cells(7).Value.ToString
                rs.Fields("firmafaturatarihi").Value = .Rows(i).Cells(8).Value.ToString
                rs.Fields("matrah").Value = .Rows(i).Cells(9).Value.ToString
                rs.Fields("damgavergisi").Value = .Rows(i).Cells(10).Value.ToString
                rs.Fields("kdvdahiltutar").Value = .Rows(i).Cells(11).Value.ToString
                rs.Fields("ödenecektutar").Value = .Rows(i).Cells(12).Value.ToString

                rs.Update()
            Next
        End With
        rs.Close()
        rs = Nothing


        MsgBox("KAYIT TAMAMLANDI.", MsgBoxStyle.Information, "BİLGİ")
    End Sub
    ''' <summary>
    ''' Deletes every ödemeler record with the given payment code by opening a DELETE statement as a
    ''' recordset query. Quotes are doubled as in the other queries.
    ''' </summary>
    Sub VeriSil(xÖdemeKodu As String)
        Dim query As String
        query = "delete from ödemeler where ödemekodu='" & Replace(xÖdemeKodu, "'", "''") & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(query, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs0 = Nothing
    End Sub
    ''' <summary>
    ''' Removes the payment in the current cell's row from the card, after asking the user to
    ''' confirm.
    ''' </summary>
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        Dim ÖdemeKodu As String
        With GridÖdemeler
            ÖdemeKodu = .Rows(.CurrentCell.RowIndex).Cells(1).Value.ToString
            ' The code in cell 1 of the current row identifies the payment both in the
            ' confirmation text and in the deletes that follow.
            Dim yanıt As Integer
            yanıt = MsgBox(ÖdemeKodu & " kodlu Ödeme karttan çıkartılacak." & vbNewLine _
                           & "EMİN MİSİNİZ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SİLME ONAYI")
            If yanıt = MsgBoxResult.Yes Then
                Call VeriSil(ÖdemeKodu)
                ' Also clears the payment link in teminatlar and carikartlar, so those records no
                ' longer refer to the removed payment.
                Call ÖdenmeDurumuSil(ÖdemeKodu)
                Call TarihSec(LBLtarih.Text)
                ' When the last payment of a date is removed, the date list is rebuilt; that date
                ' no longer appears in ödemeler, so it drops out of the list.
                If GridÖdemeler.Rows.Count <= 0 Then
                    Call ÖdemeTarihiYükle()
                End If
                MsgBox("SİLME İŞLEMİ TAMAMLANDI.", MsgBoxStyle.Information, "BİLGİ")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Frees every teminatlar and carikartlar record linked to the payment code by blanking both
    ''' its ödenmedurumu and ödemekodu fields. Each table is handled with the same open-edit-update
    ''' loop.
    ''' </summary>
    Sub ÖdenmeDurumuSil(xÖdemeKodu As String)
        Dim Sorgu As String = ""
        Sorgu = "select * from teminatlar where ödemekodu='" & Replace(xÖdemeKodu, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                ' The code field is blanked along with the status. After Update, a record no
                ' longer matches this code.
                rs.Fields("ödenmedurumu").Value = ""
                rs.Fields("ödemekodu").Value = ""
                rs.Update()
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing

        Sorgu = "select * from carikartlar where ödemekodu='" & Replace(xÖdemeKodu, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                rs.Fields("ödenmedurumu").Value = ""
                rs.Fields("ödemekodu").Value = ""
                rs.Update()
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
    End Sub
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click

    End Sub
    ''' <summary>
    ''' Produces the final PDF. It copies each page of the body file KayıtDosyaAdi onto a new A4
    ''' landscape document with the header table and page footer drawn by PDF_üst_baslik. Depending
    ''' on DemoBoolean, it then either stamps an image under every page into a fixed file or opens
    ''' the result directly.
    ''' </summary>
    Sub AddHeaderToPDF(KayıtDosyaAdi As String)
        Dim SayfaSırası As Integer = 0
        Dim pdfReader As PdfReader = Nothing
        Dim sayfaSayısı As Integer = 0
        Dim üst As PdfContentByte = Nothing
        Dim sayfa As PdfImportedPage = Nothing
        Dim rotate As Integer = 0

        Dim dosyaismi = "ödeme_kartı-"

        Dim pdfDosyaYeri As String
        ' Looks for a free name of the form ödeme_kartı-N.pdf, starting from the Dsy value that
        ' YazdırPDF left behind.
        Do
            pdfDosyaYeri = Application.StartupPath & "\" & pdfKlasörAdi & "\" & dosyaismi & Dsy & ".pdf"
            If System.IO.File.Exists(pdfDosyaYeri) Then
                Dsy = Dsy + 1
            Else
                Exit Do
            End If
        Loop

        Call ModülCari.KurumBilgileriYükleme()

        ' The body file must already be closed, which YazdırPDF does before calling this method.
        pdfReader = New PdfReader(KayıtDosyaAdi)
        sayfaSayısı = pdfReader.NumberOfPages
        ' Margins are 20 points on every side, so the header starts near the top of the page. The
        ' body pages were laid out with a 95-point top margin, so when they are placed at the
        ' origin their table lands below the header.
        pdfDoc = New Document(PageSize.A4.Rotate, 20, 20, 20, 20)
        pdfyazar = PdfWriter.GetInstance(pdfDoc, New System.IO.FileStream(pdfDosyaYeri, IO.FileMode.OpenOrCreate))
        ' FontFactory için Font nesneleri
        arial = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\arial.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        font0 = New Font(arial, 18, iTextSharp.text.Font.BOLD)
        font1 = New Font(arial, 8, iTextSharp.text.Font.BOLD)
        font2 = New Font(arial, 7, iTextSharp.text.Font.BOLD)
        font3 = New Font(arial, 7, iTextSharp.text.Font.NORMAL)
        font4 = New Font(arial, 6, iTextSharp.text.Font.NORMAL)
        With pdfDoc
            .AddCreationDate()
            .AddProducer()
            .Open()
        End With

        üst = pdfyazar.DirectContent
        ' The header is drawn first, then the body page is placed, then a new page is started, for
        ' every page of the body file. PDF_üst_baslik receives the total page count for its "Sayfa
        ' n / total" footer.
        For i = 1 To sayfaSayısı  'üstbilgi ekleme
            PDF_üst_baslik(sayfaSayısı)
            ' SayfaSırası is i, which runs from 1 to NumberOfPages, the valid page range for
            ' GetImportedPage.
            If sayfaSayısı >= i Then
                SayfaSırası = i
                sayfa = pdfyazar.GetImportedPage(pdfReader, SayfaSırası)
                rotate = pdfReader.GetPageRotation(SayfaSırası)
                ' Pages rotated by 90 or 270 degrees are placed with a matrix that turns them back
                ' upright. Any other rotation is placed unchanged at the origin.
                If rotate = 90 Then
                    üst.AddTemplate(sayfa, 0, -1.0F, 1.0F, 0, 0, pdfReader.GetPageSizeWithRotation(SayfaSırası).Height)
                ElseIf rotate = 270 Then
                    üst.AddTemplate(sayfa, 0, 1.0F, -1.0F, 0, pdfReader.GetPageSizeWithRotation(SayfaSırası).Width + 60, -30)
                Else
                    üst.AddTemplate(sayfa, 0, 0)
                End If
            End If
            ' Starting a new page after each imported page also makes pdfyazar.PageNumber advance,
            ' and PDF_üst_baslik prints that number.
            pdfDoc.NewPage()
        Next
        pdfReader.Close()
        pdfDoc.Close()


        ' When DemoBoolean is False, the file is re-stamped with ctk.jpg into caridemorapor.pdf,
        ' and only that file is kept and opened. Otherwise the numbered file is opened as it is.
        If ihaleModülPssw.DemoBoolean = False Then
            Dim pdfOkuyucu As PdfReader = Nothing
            Dim pagestamp As PdfStamper = Nothing
            Dim damgaResmi As Image = Nothing
            Dim Icerik As PdfContentByte = Nothing
            Dim OnSayfaBoyutları As Rectangle = Nothing
            Dim deltaX As Single
            Dim deltaY As Single

            Dim sayfasayaçi As Integer = 0

            Dim ctkResimYolu As String = Application.StartupPath & "\ctk.jpg"
            Dim demoKayıt As String = Application.StartupPath & "\caridemorapor.pdf"

            ' If the image is missing, the user is warned and the numbered file is deleted,
            ' leaving no report; it is opened for stamping only after this check.
            If Not System.IO.File.Exists(ctkResimYolu) Then

                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If System.IO.File.Exists(pdfDosyaYeri) Then
                    System.IO.File.Delete(pdfDosyaYeri)
                End If

                Exit Sub
            End If
            pdfOkuyucu = New PdfReader(pdfDosyaYeri)
            ' The size of page 1 is used for every page. This suits the output because all its
            ' pages share the same A4 landscape size.
            OnSayfaBoyutları = pdfOkuyucu.GetPageSizeWithRotation(1) 'sayfa 1de exact bounds için objeleri
            Dim damgaAkış As New System.IO.FileStream(demoKayıt, System.IO.FileMode.Create)
            pagestamp = New PdfStamper(pdfOkuyucu, damgaAkış)


            damgaResmi = Image.GetInstance(ctkResimYolu)
            ' The image is scaled down only if it is larger than the page. In either case it is
            ' centred by splitting the spare width and height evenly.
            If damgaResmi.Width > OnSayfaBoyutları.Width OrElse damgaResmi.Height > OnSayfaBoyutları.Height Then
                damgaResmi.ScaleToFit(OnSayfaBoyutları.Width, OnSayfaBoyutları.Height)
                ' On an 842x595 A4 landscape page, a 400x300 image gets deltaX = (842 - 400) / 2 =
                ' 221 and deltaY = (595 - 300) / 2 = 147.5.
                deltaX = (OnSayfaBoyutları.Width - damgaResmi.ScaledWidth) / 2
                deltaY = (OnSayfaBoyutları.Height - damgaResmi.ScaledHeight) / 2
            Else
                deltaX = (OnSayfaBoyutları.Width - damgaResmi.Width) / 2
                deltaY = (OnSayfaBoyutları.Height - damgaResmi.Height) / 2
            End If

            damgaResmi.SetAbsolutePosition(deltaX, deltaY)
            sayfasayaçi = pdfOkuyucu.NumberOfPages
            For i = 1 To sayfasayaçi
                ' Using the under-content layer puts the image beneath the page's own text and
                ' tables.
                Icerik = pagestamp.GetUnderContent(i)

                Icerik.AddImage(damgaResmi)
            Next
            pagestamp.Close()
            ' The stamper leaves the file it wrote open, and the next report rewrites that file.
            damgaAkış.Close()
            pdfOkuyucu.Close()
            If System.IO.File.Exists(pdfDosyaYeri) Then
                System.IO.File.Delete(pdfDosyaYeri)
            End If

            ' Opens the stamped file with the program the system associates with PDF.
            Process.Start(demoKayıt)
        Else
            Process.Start(pdfDosyaYeri)
        End If

    End Sub
    ''' <summary>
    ''' Draws one page's header into pdfDoc through the shared writer. It adds a two-row summary
    ''' table (title, date, institution, total), then a row of the payment grid's column titles,
    ''' then a "Sayfa n / total" line in the bottom-right corner.
    ''' </summary>
    Private Sub PDF_üst_baslik(ByVal xSayfaSayısı As Integer)
        Dim arialp As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim font0 As Font = New Font(arialp, 14, iTextSharp.text.Font.BOLD)
        Dim font1 As Font = New Font(arialp, 9, iTextSharp.text.Font.BOLD)
        Dim font2 As Font = New Font(arialp, 7, iTextSharp.text.Font.BOLD)
        Dim sabityükseklik As Integer = 21

        Dim Arkaplan As BaseColor = New BaseColor(Color.Yellow)

        ' Four columns with width ratio 1:12:2:2. The title spans the first two, the next two hold
        ' the date label and value, and the second row holds institution label, name, total label
        ' and total.
        Dim tablo0 As New PdfPTable(4)
        tablo0.SpacingAfter = 2
        tablo0.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        tablo0.SpacingBefore = 3
        tablo0.LockedWidth = True
        Dim sütun0 As Single() = New Single(tablo0.NumberOfColumns - 1) {}
        sütun0(0) = 1
        sütun0(1) = 12
        sütun0(2) = 2
        sütun0(3) = 2
        tablo0.SetWidths(sütun0)
        Dim hücre0 As PdfPCell
        hücre0 = New PdfPCell(New Phrase("Ö D E M E   K A R T I", font0))
        hücre0.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre0.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        hücre0.BorderWidth = 0.0F
        hücre0.Colspan = 2
        hücre0.MinimumHeight = sabityükseklik
        tablo0.AddCell(hücre0)


        hücre0 = New PdfPCell(New Phrase("ÖDEME TARİHİ: ", font1))
        hücre0.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre0.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre0.BorderWidth = 0.0F
        hücre0.MinimumHeight = sabityükseklik
        tablo0.AddCell(hücre0)

        hücre0 = New PdfPCell(New Phrase(LBLtarih.Text, font1))
        hücre0.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre0.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        hücre0.BorderWidth = 0.0F
        hücre0.MinimumHeight = sabityükseklik
        tablo0.AddCell(hücre0)

        Yazi = "KURUM :"
        hücre0 = New PdfPCell(New Phrase(Yazi, font1))
        hücre0.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre0.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre0.BorderWidth = 0.0F
        hücre0.MinimumHeight = sabityükseklik
        tablo0.AddCell(hücre0)

        Yazi = KurumAdı
        hücre0 = New PdfPCell(New Phrase(Yazi, font1))
        hücre0.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre0.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre0.BorderWidth = 0.0F
        hücre0.MinimumHeight = sabityükseklik
        tablo0.AddCell(hücre0)

        hücre0 = New PdfPCell(New Phrase(LBL3.Text, font1))
        hücre0.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre0.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre0.BorderWidth = 0.0F
        hücre0.MinimumHeight = sabityükseklik
        tablo0.AddCell(hücre0)

        hücre0 = New PdfPCell(New Phrase(LBLtoplamÖdenecek.Text, font1))
        hücre0.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre0.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        hücre0.BorderWidth = 0.0F
        hücre0.MinimumHeight = sabityükseklik
        tablo0.AddCell(hücre0)

        ' The column header row uses the same width pattern as YazdırPDF's body table, so the
        ' titles line up with the body columns on the imported page.
        pdfDoc.Add(tablo0)


        Dim koloNo As Integer = GridÖdemeler.ColumnCount
        Dim tablo As New PdfPTable(koloNo)
        tablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        tablo.LockedWidth = True

        Dim sayac As Integer
        ' Widths are relative. With 13 columns the pattern is 2,2,2,2,6,6,3,3,3,3,3,3,4 (total
        ' 42), so the two wide columns (firm name and IBAN) each take 6/42 of the table.
        Dim sütunGenişlikleri As Integer() = New Integer(koloNo - 1) {}
        For sayac = 0 To koloNo - 1
            If sayac = 0 Then
                sütunGenişlikleri(sayac) = 2
            ElseIf sayac = 1 Or sayac = 2 Or sayac = 3 Then

                sütunGenişlikleri(sayac) = 2
            ElseIf sayac = 4 Or sayac = 5 Then
                sütunGenişlikleri(sayac) = 6
            ElseIf sayac = koloNo - 1 Then
                sütunGenişlikleri(sayac) = 4
            Else

                sütunGenişlikleri(sayac) = 3
            End If
        Next
        tablo.SetWidths(sütunGenişlikleri)

        With GridÖdemeler
            For i = 0 To .ColumnCount - 1

                Yazi = .Columns(i).HeaderText
                hücre0 = New PdfPCell(New Phrase(Yazi, font2))
                hücre0.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                hücre0.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                hücre0.MinimumHeight = sabityükseklik * 1.4
                hücre0.BorderWidth = 0.3F
                hücre0.BackgroundColor = Arkaplan
                tablo.AddCell(hücre0)

            Next
        End With
        pdfDoc.Add(tablo)

        ' PageNumber is the output page currently being written, and xSayfaSayısı is the body
        ' file's page count.
        Dim sayfayazısı = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        Dim textwidth = arialp.GetWidthPoint(sayfayazısı, 8)

        Dim basetemp = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
        cb = pdfyazar.DirectContent
        Dim temp = cb.CreateTemplate(100, 100)
        Dim tempfooter = cb.CreateTemplate(10, 10)
        ' The text starts 60 points in from the right edge and 10 points above the bottom edge,
        ' outside the document margins.
        Dim xsol = pdfDoc.PageSize.GetRight(60)
        Dim yalt = pdfDoc.PageSize.GetBottom(10)

        cb.BeginText()
        cb.SetFontAndSize(basetemp, 8)
        cb.SetTextMatrix(xsol, yalt)
        cb.ShowText(sayfayazısı)
        cb.EndText()
        textwidth = basetemp.GetWidthPoint(sayfayazısı, 8)
        ' Attaches an empty 10x10 template just after the footer text. Nothing is drawn into it
        ' here.
        cb.AddTemplate(tempfooter, xsol + textwidth, yalt)

    End Sub
    ''' <summary>
    ''' First PDF step. It writes the payment rows, without any header, into a numbered ödemelistesi
    ''' file in the Ödemeler folder. AddHeaderToPDF then builds the final PDF from it, and the body
    ''' file is deleted afterwards. Any error goes to the Hata label, which reports it and restores
    ''' the cursor.
    ''' </summary>
    Sub YazdırPDF()
        On Error GoTo Hata
        Me.Cursor = Cursors.WaitCursor
        Dim hücre0 As PdfPCell
        pdfKlasörAdi = "Ödemeler"
        Call ModülCari.KlasörOlustur(pdfKlasörAdi)

        ' Resetting the counter here means the name search always starts at 0, and AddHeaderToPDF
        ' continues from the number this step used.
        Dsy = 0
        Dim dosyaismi = "ödemelistesi"
        Dim pdfDosyaYeri As String
        Dim i As Integer
Tekrar:
        pdfDosyaYeri = Application.StartupPath & "\" & pdfKlasörAdi & "\" & dosyaismi & Dsy & ".pdf"
        If System.IO.File.Exists(pdfDosyaYeri) Then
            Dsy = Dsy + 1
            GoTo Tekrar
        End If

        ' The 95-point top margin leaves room for the header that AddHeaderToPDF draws on each
        ' page.
        pdfDoc = New Document(PageSize.A4.Rotate, 20, 20, 95, 20)

        pdfyazar = PdfWriter.GetInstance(pdfDoc, New System.IO.FileStream(pdfDosyaYeri, IO.FileMode.Create))
        Dim arialp As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim font1 As Font = New Font(arialp, 9, iTextSharp.text.Font.BOLD)
        Dim font5 As Font = New Font(arialp, 8, iTextSharp.text.Font.NORMAL)

        If Not pdfDoc.IsOpen Then
            pdfDoc.Open()
        End If
        Dim SutunAdi As String = ""

        ' Creating a cell up front means hücre0 is never Nothing when the numeric branch sets its
        ' alignment before replacing it.
        hücre0 = New PdfPCell(New Phrase(SutunAdi, font1))

        Dim koloNo As Integer = GridÖdemeler.ColumnCount
        Dim tablo As New PdfPTable(koloNo)

        tablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        tablo.LockedWidth = True

        Dim sayac As Integer
        Dim sütunGenişlikleri As Integer() = New Integer(koloNo - 1) {}
        ' Same width pattern as PDF_üst_baslik. Cases are tested in order, so with 13 columns the
        ' last column (index 12) falls through to Case koloNo - 1 and gets width 4.
        For sayac = 0 To koloNo - 1
            Select Case sayac
                Case 0
                    sütunGenişlikleri(sayac) = 2
                Case 1, 2, 3
                    sütunGenişlikleri(sayac) = 2
                Case 4, 5
                    sütunGenişlikleri(sayac) = 6
                Case koloNo - 1
                    sütunGenişlikleri(sayac) = 4
                Case Else
                    sütunGenişlikleri(sayac) = 3
            End Select
        Next
        tablo.SetWidths(sütunGenişlikleri)

        Dim j As Integer
        With GridÖdemeler
            For i = 0 To .Rows.Count - 1 ' listeleme grid'deki sayı adetince yapar.
                For j = 0 To .ColumnCount - 1
                    ' Columns 9 to 12 are the amount columns. They are reformatted to two decimals
                    ' with digit grouping and aligned right; all other columns are printed as text
                    ' and aligned left.
                    If j > 8 Then
                        SutunAdi = FormatNumber(.Rows(i).Cells(j).Value, 2, True, True, True)

                        hücre0.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
                        hücre0 = New PdfPCell(New Phrase(SutunAdi, font5))
                        hücre0.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                        hücre0.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
                    Else
                        SutunAdi = .Rows(i).Cells(j).Value & ""
                        hücre0 = New PdfPCell(New Phrase(SutunAdi, font5))
                        hücre0.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                        hücre0.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    End If


                    ' The fixed row height of 22 is the same for every body row.
                    hücre0.MinimumHeight = 22
                    hücre0.BorderWidth = 0.3
                    tablo.AddCell(hücre0)
                Next
            Next
        End With
        pdfDoc.Add(tablo)
        ' The document must be closed before AddHeaderToPDF reads the file back with PdfReader.
        pdfDoc.Close()

        AddHeaderToPDF(pdfDosyaYeri)
        If System.IO.File.Exists(pdfDosyaYeri) Then
            System.IO.File.Delete(pdfDosyaYeri)
        End If
        Me.Cursor = Cursors.Default
        Exit Sub
' Errors from either PDF step end up here. They are reported through RealHata and the wait cursor
' is cleared.
Hata:
        ModülCari.RealHata(Err.Number, Err.Description)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtnYazdir_MouseClick(sender As Object, e As MouseEventArgs) Handles BtnYazdir.MouseClick
        ' Both left and right clicks open the PDF/XLS menu at the mouse pointer.
        If e.Button = System.Windows.Forms.MouseButtons.Left Or e.Button = System.Windows.Forms.MouseButtons.Right Then
            MenuYazdir.Show(Control.MousePosition)
        End If
    End Sub

    Private Sub MenuPDF_Click(sender As Object, e As EventArgs) Handles MenuPDF.Click
        YazdırPDF()
    End Sub

    Private Sub MenuXLS_Click(sender As Object, e As EventArgs) Handles MenuXLS.Click
        YazdırXLS()
    End Sub
    ''' <summary>
    ''' Builds a new Excel workbook that mirrors the card: institution, date, title and total in
    ''' merged header blocks, a row of column titles, then one bordered row per payment. The
    ''' workbook is shown to the user without being saved. It runs only when DemoBoolean is True.
    ''' </summary>
    Sub YazdırXLS()
        On Error GoTo Hata
        If ihaleModülPssw.DemoBoolean = False Then
            MsgBox("Programı DEMO olarak çalıştırdığınız için EXCEL' e aktarma işlemi iptal edildi.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Call ModülCari.KurumBilgileriYükleme()

        Dim exApp As New Microsoft.Office.Interop.Excel.Application
        Dim oBooks As Microsoft.Office.Interop.Excel.Workbook
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
        oBooks = exApp.Workbooks.Add
        oSheet = oBooks.Worksheets(1)
        oSheet.Cells.Select()
        oSheet.Cells.Font.Size = 8

        Dim XlLastColumn As Integer = GridÖdemeler.ColumnCount
        'kenar boşlukları
        With oSheet.PageSetup
            .LeftHeader = ""
            .CenterHeader = ""
            .RightHeader = ""
            .LeftFooter = ""
            .CenterFooter = ""
            .RightFooter = ""

            .LeftMargin = exApp.InchesToPoints(0.25) ' 1 cm = 0.393701 inch olcusu
            .RightMargin = exApp.InchesToPoints(0.25)
            .TopMargin = exApp.InchesToPoints(0.75)
            .BottomMargin = exApp.InchesToPoints(0.75)
            .HeaderMargin = exApp.InchesToPoints(0.3)
            .FooterMargin = exApp.InchesToPoints(0.3)
            .PrintComments = Microsoft.Office.Interop.Excel.XlPrintLocation.xlPrintNoComments
            .Orientation = Microsoft.Office.Interop.Excel.XlPageOrientation.xlLandscape
            .PaperSize = Microsoft.Office.Interop.Excel.XlPaperSize.xlPaperA4
            .Zoom = 100
            .PrintErrors = Microsoft.Office.Interop.Excel.XlPrintErrors.xlPrintErrorsDisplayed
        End With

        Dim XlRowNumber As Integer = 1
        Dim XlVeri As String = ""
        XlVeri = KurumAdı

        ' Header layout keyed to the grid's column count. With 13 columns, the institution name
        ' fills A1:J2, the date label fills K1:L2 and the date fills M1:M2. Rows 3 and 4 repeat
        ' this layout for the title and the total.
        With oSheet.Range(oSheet.Cells(XlRowNumber, 1), oSheet.Cells(XlRowNumber + 1, XlLastColumn - 3))
            .Merge()
            .Value = XlVeri
            .WrapText = True
            .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .Font.Bold = True
            .Font.Size = 10
        End With
        With oSheet.Range(oSheet.Cells(XlRowNumber, XlLastColumn - 2), oSheet.Cells(XlRowNumber + 1, XlLastColumn - 1))
            .Merge()
            .Value = "Ödeme Tarihi:"
            .WrapText = True
            .Font.Size = 8
        End With
        With oSheet.Range(oSheet.Cells(XlRowNumber, XlLastColumn), oSheet.Cells(XlRowNumber + 1, XlLastColumn))
            .Merge()
            .Value = LBLtarih.Text
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With

        XlRowNumber = XlRowNumber + 2

        XlVeri = "Ö D E M E   K A R T I"
        With oSheet.Range(oSheet.Cells(XlRowNumber, 1), oSheet.Cells(XlRowNumber + 1, XlLastColumn - 3))
            .Merge()
            .Value = XlVeri
            .WrapText = True
            .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .Font.Bold = True
            .Font.Size = 11
        End With

        With oSheet.Range(oSheet.Cells(XlRowNumber, XlLastColumn - 2), oSheet.Cells(XlRowNumber + 1, XlLastColumn - 1))
            .Merge()
            .Value = LBL3.Text
            .WrapText = True
            .Font.Size = 8
        End With

        With oSheet.Range(oSheet.Cells(XlRowNumber, XlLastColumn), oSheet.Cells(XlRowNumber + 1, XlLastColumn))
            .Merge()
            .Value = LBLtoplamÖdenecek.Text
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With

        XlRowNumber = XlRowNumber + 2

        Dim XlVeriler As String = ""
        Dim SütunSayısı As Integer = 1
        With GridÖdemeler
            ' Column titles go in row 5, one per grid column, starting at Excel column 1 (grid
            ' column index + 1).
            For SütunSayısı = 0 To .ColumnCount - 1
                XlVeriler = .Columns(SütunSayısı).HeaderText
                With oSheet.Range(oSheet.Cells(XlRowNumber, SütunSayısı + 1), oSheet.Cells(XlRowNumber, SütunSayısı + 1))
                    .Value = XlVeriler
                    .Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    .Font.Bold = True
                    ' Setting RowHeight on a single cell sets the height of the whole row 5, which
                    ' gives the wrapped grid titles room.
                    .RowHeight = 40
                End With
            Next

        End With

        ' Data rows start at row 6, one Excel row per grid row.
        XlRowNumber = XlRowNumber + 1
        Dim i, J As Integer
        With GridÖdemeler
            For i = 0 To .Rows.Count - 1
                For J = 0 To .ColumnCount - 1
                    With oSheet.Range(oSheet.Cells(XlRowNumber, J + 1), oSheet.Cells(XlRowNumber, J + 1))
                        ' Cell values pass through a String variable, so Excel receives text. The
                        ' amounts keep the formatting shown in the grid.
                        XlVeriler = GridÖdemeler.Rows(i).Cells(J).Value & ""
                        .Value = XlVeriler
                        .Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    End With
                Next
                XlRowNumber = XlRowNumber + 1
            Next
            XlRowNumber = XlRowNumber + 1
        End With

        ' Columns are auto-fitted only after all data is written, so widths reflect the longest
        ' values.
        oSheet.Columns.AutoFit()

        XlRowNumber = XlRowNumber + 3
50:

        'EXCELDE GÖSTER
        exApp.ActiveWindow.Zoom = 150

        exApp.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
        oSheet.Range("A1").Select()
        ' Excel becomes visible only after the sheet is fully built and selected.
        oBooks.Application.Visible = True
100:
        Me.Cursor = Cursors.Default
        Exit Sub

' COM or data errors quit Excel if it was started, are reported through RealHata, and the cursor
' is reset.
Hata:
        If Not exApp Is Nothing Then exApp.Quit()
        ModülCari.RealHata(Err.Number, Err.Description)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' In full-row selection mode, each column header's selection colour is kept the same as its
    ''' normal colour, so selecting a row does not highlight the header.
    ''' </summary>
    Private Sub GridTarihler_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridTarihler.ColumnStateChanged
        Dim senderGrid As DataGridView = DirectCast(sender, DataGridView)

        If senderGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then

            e.Column.HeaderCell.Style.SelectionBackColor = senderGrid.ColumnHeadersDefaultCellStyle.BackColor

        End If
    End Sub

    ''' <summary>
    ''' Same handling as for the date grid. With the designer's CellSelect mode, the condition is
    ''' false.
    ''' </summary>
    Private Sub GridÖdemeler_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖdemeler.ColumnStateChanged
        Dim senderGrid As DataGridView = DirectCast(sender, DataGridView)

        If senderGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then

            e.Column.HeaderCell.Style.SelectionBackColor = senderGrid.ColumnHeadersDefaultCellStyle.BackColor

        End If
    End Sub
End Class
