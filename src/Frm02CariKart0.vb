Imports Microsoft.Office.Interop
Imports ADODB
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

''' <summary>
''' Shows the invoice and payment cards of one firm at a time, keeps a running debit, credit and
''' balance in the grid and labels, and exports statements filtered by date. The query methods all
''' reuse the shared recordset variables rs and rs0 with conn, so each one opens, reads and releases
''' its recordset before the next query starts.
''' </summary>
Public Class Frm02CariKart0

    ''' <summary>
    ''' FirmaKodu and FirmaAdı hold the split parts of the selected combo text. FirmaKoduAyır
    ''' rewrites them before nearly every database call, so they follow the most recent split rather
    ''' than the constructor arguments.
    ''' </summary>
    Dim FirmaKodu As String
    Dim FirmaAdı As String
    Dim FirmaİbanNo As String
    Dim FirmaVergiNo As String
    ''' <summary>
    ''' Firma is built in the constructor in the same "code-name" shape that FirmaYükle gives the
    ''' combo items, so Load can find and preselect the requested firm by plain text comparison.
    ''' </summary>
    Dim Firma As String
    ''' <summary>
    ''' Durum holds "SATICI" or "ALICI". It is compared against firma.durumu when the combo is
    ''' filled, and "ALICI" also hides the payment button.
    ''' </summary>
    Dim Durum As String
    ''' <summary>
    ''' These three class-level totals are zeroed and accumulated only by the PDF and Excel exports,
    ''' over the chosen date range, and PDF_üst_baslik prints them. CariKartYükle2 and
    ''' BakiyeToplamlar declare locals with the same names, so a grid refresh does not touch these
    ''' fields.
    ''' </summary>
    Dim Borç As Double
    Dim Alacak As Double
    Dim Bakiye As Double
    ''' <summary>
    ''' Scratch text reused by PDF_üst_baslik while it builds cells. YazdırPDF declares its own
    ''' local with the same name.
    ''' </summary>
    Dim Yazi As String
    '-------------------------------- PDF Yazdırma için eklenen alanlar
    Dim pdfDoc As iTextSharp.text.Document
    ''' <summary>
    ''' pdfDoc and pdfyazar hold the final statement while AddHeaderToPDF builds it. PDF_üst_baslik
    ''' writes into these fields, so it only works between their creation and pdfDoc.Close in that
    ''' method.
    ''' </summary>
    Dim pdfyazar As iTextSharp.text.pdf.PdfWriter
    Dim arial As BaseFont
    Dim font0, font1, font2, font3, font4 As iTextSharp.text.Font
    Dim cb As PdfContentByte
    ''' <summary>
    ''' Subfolder under the startup path that receives statement files. YazdırPDF sets it and
    ''' AddHeaderToPDF reuses it, so it must be set first.
    ''' </summary>
    Dim pdfKlasörAdi As String
    ''' <summary>
    ''' Numeric suffix that makes output file names unique. YazdırPDF resets it to 0, and
    ''' AddHeaderToPDF keeps counting from the value left there.
    ''' </summary>
    Dim Dsy As Integer

    ''' <summary>
    ''' xDurumu chooses the account side. Exactly "ALIŞ" means supplier accounts (SATICI, green
    ''' banner). Any other text, including empty, means customer accounts (ALICI, red banner). An
    ''' empty xFirmaKodu lets Load preselect the first firm instead.
    ''' </summary>
    Public Sub New(ByVal xFirmaKodu As String, ByVal xFirmaAdi As String, ByVal xDurumu As String)

        InitializeComponent()

        FirmaKodu = xFirmaKodu
        FirmaAdı = xFirmaAdi
        Firma = FirmaKodu & "-" & FirmaAdı
        LBLdurum.Text = xDurumu
        If xDurumu = "ALIŞ" Then
            Durum = "SATICI"
            LBLdurum.BackColor = Color.ForestGreen
        Else
            Durum = "ALICI"
            LBLdurum.BackColor = Color.Firebrick
        End If

    End Sub

    ''' <summary>
    ''' Load runs after the constructor has set Durum, so the combo is filled for the right account
    ''' side before any firm is selected.
    ''' </summary>
    Private Sub Frm02CariKart0_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.Icon = AnaFrm.Icon

        Dim EkranGenişliği = Screen.PrimaryScreen.Bounds.Width
        Dim EkranYüksekliği = Screen.PrimaryScreen.Bounds.Height

        ' The form takes 90% of the primary screen and is offset by 5% on each side, which centres
        ' it. For 1920x1080 that is 1728x972 at (96, 54).
        Me.Size = New Size(EkranGenişliği - EkranGenişliği / 10,
                           EkranYüksekliği - EkranYüksekliği / 10)
        Me.Location = New Point(EkranGenişliği / 20,
                      EkranYüksekliği / 20)

        ' The action buttons stay disabled until CariKartYükle2 finds at least one card, so they
        ' are not used on an empty grid.
        BtnSec.Enabled = False
        BtnCariExtre.Enabled = False
        BtnSil.Enabled = False
        BtnÖde.Enabled = False


        If Durum = "ALICI" Then BtnÖde.Visible = False

        ' Setting SelectedIndex below raises SelectedIndexChanged, which loads the cards, so the
        ' list must be filled first.
        FirmaYükle(Durum)

        With CBoxFirma
            ' With no requested firm, the first item in sorted order is chosen. With a requested
            ' firm, only an exact text match is selected; if none matches, nothing is selected and
            ' the grid stays empty.
            If FirmaKodu = "" Then
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            Else
                With CBoxFirma
                    For i = 0 To .Items.Count - 1
                        If .Items(i) = Firma Then
                            .SelectedIndex = i
                            Exit For
                        End If
                    Next
                End With
            End If
        End With

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Fills the combo with every firm whose durumu equals the given side, each item as "kodu-adi".
    ''' Single quotes are doubled so the value stays inside the SQL string literal.
    ''' </summary>
    Sub FirmaYükle(ByVal Xdurumu As String)
        With Me.CBoxFirma
            .Items.Clear()
            Dim SQL As String
            SQL = "select * from firma where durumu="
            SQL = SQL & "'" & Replace(Xdurumu, "'", "''") & "'"

            rs = New ADODB.Recordset
            rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' EOF and BOF both true means an empty result, so the combo is simply left empty.
            If rs.EOF And rs.BOF Then  '****
            Else
                Dim xDeğer As String
                rs.MoveFirst()
                Do While rs.EOF = False
                    ' Concatenating with "" turns a null field into empty text. This idiom is used
                    ' for every field read in this class.
                    xDeğer = rs.Fields("kodu").Value & "-" & rs.Fields("adi").Value & ""
                    .Items.Add(xDeğer)
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With
    End Sub
    Private Sub BtnKapat_Click(sender As System.Object, e As System.EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnYeni_Click(sender As System.Object, e As System.EventArgs) Handles BtnYeni.Click
        ' Opens the editor for the combo's firm with an empty card code, whereas editing passes
        ' the selected row's code.
        FirmaKoduAyır(CBoxFirma.Text)
        CariKartGöster("", FirmaKodu, FirmaAdı)
    End Sub
    ''' <summary>
    ''' Splits "code-name" text into FirmaKodu and FirmaAdı at the first hyphen, so a name may hold
    ''' hyphens: "K1-ABC-XYZ" gives code "K1" and name "ABC-XYZ". Text with no hyphen leaves both
    ''' fields as the previous call set them.
    ''' </summary>
    Sub FirmaKoduAyır(ByVal xFirma As String)
        Dim KL As Integer
        KL = xFirma.Length
        For i = 1 To KL
            If Mid(xFirma, i, 1) = "-" Then
                FirmaKodu = Mid(xFirma, 1, i - 1)
                FirmaAdı = Mid(xFirma, i + 1, xFirma.Length - i)
                Exit For
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Opens the card editor modally and reloads the grid only when it returns OK. It passes the
    ''' last row's card code, or "00001" for an empty grid. After a load the grid is sorted by card
    ''' code as text, so that is the highest code in text order. The fixed "BORÇ" argument is passed
    ''' for both new and edited cards.
    ''' </summary>
    Sub CariKartGöster(ByVal xCariKod As String,
                       ByVal xFirmaKod As String, ByVal xFirmaAdı As String)

        Dim Xson_Cari_Kod As String = "00001"

        With GridCariKartlar
            If .Rows.Count > 0 Then Xson_Cari_Kod = .Rows(.Rows.Count - 1).Cells(1).Value
        End With

        Dim FrmAdd = New Frm02CariKartAlisDüzenle(xCariKod, xFirmaKod, xFirmaAdı, Xson_Cari_Kod, "BORÇ")
        Dim sonuc As System.Windows.Forms.DialogResult = FrmAdd.ShowDialog
        If sonuc = DialogResult.OK Then
            CariKartYükle2(CBoxFirma.Text)
        End If

    End Sub

    ''' <summary>
    ''' Edits the card under the current cell, reading its code from column 1 (CARİ KOD).
    ''' </summary>
    Private Sub BtnSec_Click(sender As System.Object, e As System.EventArgs) Handles BtnSec.Click
        With GridCariKartlar
            If .Rows.Count > 0 Then
                FirmaKoduAyır(CBoxFirma.Text)
                CariKartGöster(.Rows(.CurrentCell.RowIndex).Cells(1).Value, FirmaKodu, FirmaAdı)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Every firm change, including the one Load triggers, rebuilds the grid from the database.
    ''' </summary>
    Private Sub CBoxFirma_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CBoxFirma.SelectedIndexChanged
        CariKartYükle2(CBoxFirma.Text)
    End Sub

    Sub CariKartYükle2(ByVal xFirma As String)
        On Error Resume Next
        BtnSec.Enabled = False
        BtnCariExtre.Enabled = False
        BtnSil.Enabled = False
        BtnÖde.Enabled = False

        ' Re-splitting here keeps FirmaKodu and FirmaAdı in line with the text being loaded, which
        ' the query below filters on.
        FirmaKoduAyır(xFirma)

        Dim dt As New DataTable()

        ' The column order set here defines the grid indexes used everywhere else. These are 1
        ' card code, 2 type, 3 hidden entry date, 4 invoice number, 5 invoice date, 6 debit, 7
        ' credit and 8 balance. After them come description, bank slip, then payment status and
        ' payment code as the last two.
        With dt
            '------  Tablo Kolonlarına Başlık Verme
            .Columns.Add("SR", GetType(String))
            .Columns.Add("CARİ KOD", GetType(String))
            .Columns.Add("FATURA TÜRÜ / ÖDEME TÜRÜ", GetType(String))
            .Columns.Add("İŞLEM TARİHİ", GetType(String))
            .Columns.Add("FATURA NO", GetType(String))
            .Columns.Add("FATURA TARİHİ", GetType(System.DateTime))
            .Columns.Add("BORÇ", GetType(String))
            .Columns.Add("ALACAK", GetType(String))
            .Columns.Add("BAKİYE", GetType(String))
            .Columns.Add("AÇIKLAMA", GetType(String))
            .Columns.Add("BANKA FİŞ NO", GetType(String))
            .Columns.Add("ÖDEME DURUMU", GetType(String))
            .Columns.Add("ÖDEME KODU", GetType(String))
        End With

        Dim xSR As Integer = 1
        ' Local text copies of the amounts, formatted with "N" (grouped, two decimals) in the
        ' current culture; 1234.5 becomes "1,234.50" under an English culture. Missing amounts
        ' stay "0".
        Dim Borç = "0"
        Dim Alacak = "0"
        Dim SQL As String
        ' Cards must match both the firm code and the firm name, exactly as split from the combo
        ' text.
        SQL = "select * from carikartlar where firmakod='" & Replace(FirmaKodu, "'", "''") & "' and firmaadı='" & Replace(FirmaAdı, "'", "''") & "'"

        rs = New ADODB.Recordset
        rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If rs.EOF And rs.BOF Then  '****
        Else
            rs.MoveFirst()
            Do While rs.EOF = False
                Borç = "0"
                Alacak = "0"
                If rs.Fields("borçtutarı").Value & "" <> "" Then Borç = Format(Convert.ToDouble(rs.Fields("borçtutarı").Value & ""), "N")
                If rs.Fields("alacaktutarı").Value & "" <> "" Then Alacak = Format(Convert.ToDouble(rs.Fields("alacaktutarı").Value & ""), "N")
                ' The balance column is left empty here because BakiyeToplamlar fills it after
                ' binding. Invoice type and payment type are joined with "/", so a card with only
                ' one of them shows the slash at the edge.
                dt.Rows.Add(xSR, rs.Fields("carikod").Value & "", rs.Fields("faturatürü").Value & "" & "/" & rs.Fields("ödemetürü").Value & "",
                            rs.Fields("islemtarihi").Value & "",
                            rs.Fields("faturano").Value & "", If(rs.Fields("faturatarihi").Value & "" = "", DBNull.Value, rs.Fields("faturatarihi").Value), Borç, Alacak, "",
                            rs.Fields("açıklama").Value & "", rs.Fields("bankafisno").Value & "",
                            rs.Fields("ödenmedurumu").Value & "",
                            rs.Fields("ödemekodu").Value & "")
                ' xSR numbers rows only in database order; they are renumbered after sorting
                ' below.
                xSR = xSR + 1

50:             rs.MoveNext()
            Loop

        End If
100:    rs.Close()
        rs = Nothing
        ' Resume Next has let the loading go on past a failing row; the user is told of it.
        If Err.Number <> 0 Then RealHata(Err.Number, Err.Description)

        ' A grid bound to a DataTable shows its DefaultView. This text sort of card codes
        ' therefore decides the display order, the running-balance order and the "last row" used
        ' for the next card code.
        dt.DefaultView.Sort = "CARİ KOD Asc"

        With GridCariKartlar
            ' Clearing the designer columns lets the grid generate one column per DataTable
            ' column, so indexes come from the table above, not from the designer.
            .Columns.Clear()
            .DataSource = dt
            ' Column 3 is the entry date: it stays in the data but is hidden on screen.
            .Columns(3).Visible = False
            .Columns(8).DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Rewrites the SR numbers in displayed (sorted) order, from 1 to n.
            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next

            ' Fill weights are relative. With 13 columns, SR gets 25; type, invoice number and
            ' columns 9, 11 and 12 get 75; the rest get 50. Later Ifs override the default, so the
            ' last matching one wins.
            Dim xArttır As Integer = 25
            For i = 0 To .ColumnCount - 1
                .Columns(i).FillWeight = xArttır * 2
                If i = 0 Then .Columns(i).FillWeight = xArttır
                If i = 2 Then .Columns(i).FillWeight = xArttır * 3
                If i = 4 Then .Columns(i).FillWeight = xArttır * 3
                If i = .ColumnCount - 4 Then .Columns(i).FillWeight = xArttır * 3
                If i = .ColumnCount - 2 Then .Columns(i).FillWeight = xArttır * 3
                If i = .ColumnCount - 1 Then .Columns(i).FillWeight = xArttır * 3

            Next
            If .Rows.Count > 0 Then
                BtnSec.Enabled = True
                BtnCariExtre.Enabled = True
                BtnSil.Enabled = True
                BtnÖde.Enabled = True
            End If

            ' Selecting the last row gives a valid CurrentCell to the edit, delete and payment
            ' handlers, which all read CurrentCell.RowIndex.
            If .Rows.Count > 0 Then
                .CurrentCell = .Rows(.Rows.Count - 1).Cells(1)
            End If
        End With

        ' Totals are computed from the grid cells, so they must run after binding and renumbering.
        BakiyeToplamlar()

    End Sub
    Sub CariKartYükle(ByVal xFirma As String)
        BtnSec.Enabled = False
        BtnCariExtre.Enabled = False
        BtnSil.Enabled = False
        BtnÖde.Enabled = False
        FirmaKoduAyır(xFirma)
        With GridCariKartlar
            .Rows.Clear()
            Dim SQL As String
            SQL = "select * from carikartlar where firmakod='" & Replace(FirmaKodu, "'", "''") & "' and firmaadı="
            SQL = SQL & "'" & Replace(FirmaAdı, "'", "''") & "'"

            rs = New ADODB.Recordset
            rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then  '****
            Else
                Dim xSatır As Integer
                Dim r(0) As String
                rs.MoveFirst()
                Do While rs.EOF = False
                    xSatır = .Rows.Count + 1
                    r(0) = xSatır.ToString
                    .Rows.Add(r)
                    .Rows(xSatır - 1).Cells(1).Value = rs.Fields("carikod").Value & ""
                    .Rows(xSatır - 1).Cells(2).Value = rs.Fields("faturatürü").Value & "/" &
                                                       rs.Fields("ödemetürü").Value & ""
                    .Rows(xSatır - 1).Cells(3).Value = rs.Fields("islemtarihi").Value & ""
                    .Rows(xSatır - 1).Cells(4).Value = rs.Fields("faturano").Value & ""
                    .Rows(xSatır - 1).Cells(5).Value = rs.Fields("faturatarihi").Value & ""
                    .Rows(xSatır - 1).Cells(6).Value = "0"
                    .Rows(xSatır - 1).Cells(7).Value = "0"
                    If rs.Fields("borçtutarı").Value & "" <> "" Then
                        .Rows(xSatır - 1).Cells(6).Value = Format(Convert.ToDouble(rs.Fields("borçtutarı").Value & ""), "N")
                    End If
                    If rs.Fields("alacaktutarı").Value & "" <> "" Then
                        .Rows(xSatır - 1).Cells(7).Value = Format(Convert.ToDouble(rs.Fields("alacaktutarı").Value & ""), "N")
                    End If

                    .Rows(xSatır - 1).Cells(9).Value = rs.Fields("açıklama").Value & ""
                    .Rows(xSatır - 1).Cells(10).Value = rs.Fields("ödenmedurumu").Value & ""
                    .Rows(xSatır - 1).Cells(11).Value = rs.Fields("ödemekodu").Value & ""
                    xSatır = xSatır + 1
                    rs.MoveNext()
                Loop

            End If
            rs.Close()
            rs = Nothing
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
            If .Rows.Count > 0 Then
                BtnSec.Enabled = True
                BtnCariExtre.Enabled = True
                BtnSil.Enabled = True
                BtnÖde.Enabled = True
            End If
        End With
        BakiyeToplamlar()
    End Sub

    ''' <summary>
    ''' Walks the grid top to bottom and writes a running balance into column 8: cumulative debit
    ''' minus cumulative credit. It then shows the grand totals in the labels and a two-slice pie.
    ''' Amount cells hold current-culture "N" text and are parsed back with the same culture.
    ''' Example: debits 100 and 0 with credits 0 and 150 give balances "100.00" then "-50.00", and a
    ''' total of -50.00.
    ''' </summary>
    Sub BakiyeToplamlar()
        LBLborçBakiye.Text = "0"
        LBLalacakBakiye.Text = "0"

        Dim Cartborç As Double = 0
        Dim Cartalacak As Double = 0
        Dim Cariborç As Double = 0
        Dim Carialacak As Double = 0
        Dim Bakiye As Double = 0
        Dim SatırBakiye As Double = 0

        With GridCariKartlar
            For i = 0 To .Rows.Count - 1
                ' Blank amount cells are set to "0" first so the conversions below never see empty
                ' text.
                If .Rows(i).Cells(6).Value & "" = "" Then .Rows(i).Cells(6).Value = "0"
                If .Rows(i).Cells(7).Value & "" = "" Then .Rows(i).Cells(7).Value = "0"
                Cariborç = Cariborç + Convert.ToDouble(.Rows(i).Cells(6).Value)
                Carialacak = Carialacak + Convert.ToDouble(.Rows(i).Cells(7).Value)
                SatırBakiye = Cariborç - Carialacak
                .Rows(i).Cells(8).Value = SatırBakiye.ToString("N")
                ' A card without a description shows the side of its running balance there.
                If .Rows(i).Cells(9).Value & "" = "" Then
                    If Convert.ToDouble(.Rows(i).Cells(8).Value) >= 0 Then
                        .Rows(i).Cells(9).Value = "BORÇ"
                    Else
                        .Rows(i).Cells(9).Value = "ALACAK"
                    End If
                End If
                Cartborç = Cartborç + CDbl(.Rows(i).Cells(6).Value)
                Cartalacak = Cartalacak + CDbl(.Rows(i).Cells(7).Value)
                Bakiye = Cartborç - Cartalacak
            Next
        End With

        ' Clearing and re-adding the series on each call keeps points from piling up across
        ' refreshes. It also replaces the designer series with one named "CARİ".
        ChartCari.Series.Clear()
        ChartCari.Series.Add("CARİ").IsValueShownAsLabel() = True
        With ChartCari.Series(0)
            .CustomProperties = "PointWidth = 0.5"
            .ChartType = DataVisualization.Charting.SeriesChartType.Pie
            .LabelFormat = "###,###,###.00##"
            .IsValueShownAsLabel() = True
            .LabelBackColor = Color.Transparent
            .LabelBorderColor = Color.Transparent
            .Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold)
        End With
        ' Only grand debit and grand credit are plotted as slices; the balance is not.
        ChartCari.Series("CARİ").Points.AddXY("BORÇ", Cartborç.ToString("N"))
        ChartCari.Series("CARİ").Points.AddXY("ALACAK", Cartalacak.ToString("N"))

        ' These labels hold totals over all of the firm's cards, not a date range. The Excel
        ' export copies them first and later overwrites them with range totals.
        LBLborçBakiye.Text = Cartborç.ToString("N")
        LBLalacakBakiye.Text = Cartalacak.ToString("N")
        LBLtoplamBakiye.Text = Bakiye.ToString("N")
    End Sub

    ''' <summary>
    ''' Deletes the card under the current cell after a yes/no confirmation, then reloads the grid.
    ''' The delete statement in VeriSil matches on card code alone.
    ''' </summary>
    Private Sub BtnSil_Click(sender As System.Object, e As System.EventArgs) Handles BtnSil.Click
        Dim xKod As String
        xKod = GridCariKartlar.Rows(GridCariKartlar.CurrentCell.RowIndex).Cells(1).Value
        If MsgBox(xKod & " nolu CARİ KART SİLİNECEK. EMİN MİSİNİZ?", vbYesNo + vbQuestion, "SİLME ONAYI") = vbYes Then
            VeriSil(xKod)
            CariKartYükle2(CBoxFirma.Text)
        End If
    End Sub
    ''' <summary>
    ''' Opening a recordset with a DELETE statement executes it. No rows come back, so nothing is
    ''' read before the variable is released.
    ''' </summary>
    Sub VeriSil(ByVal xCariKod As String)
        rs = New ADODB.Recordset
        Dim SQL As String
        SQL = "delete from carikartlar where carikod='" & Replace(xCariKod, "'", "''") & "'"
        rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs = Nothing
    End Sub

    Private Sub GridCariKartlar_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridCariKartlar.CellContentClick

    End Sub

    ''' <summary>
    ''' Header double-clicks give RowIndex -1 and are ignored. A data-row double-click opens the
    ''' editor for the current row.
    ''' </summary>
    Private Sub GridCariKartlar_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridCariKartlar.CellDoubleClick
        With GridCariKartlar
            If e.RowIndex < 0 Then Exit Sub

            FirmaKoduAyır(CBoxFirma.Text)
            If .Rows.Count > 0 Then
                CariKartGöster(.Rows(.CurrentCell.RowIndex).Cells(1).Value, FirmaKodu, FirmaAdı)

            End If
        End With
    End Sub
    ''' <summary>
    ''' The print dialog is seeded with the invoice dates of the first and last rows in card-code
    ''' order. After OK, RaporSecimi "pdf" runs the PDF export and any other value runs the Excel
    ''' export, both using the dates the dialog returns.
    ''' </summary>
    Private Sub BtnCariExtre_Click(sender As System.Object, e As System.EventArgs) Handles BtnCariExtre.Click
        Dim xİlkTarih As String
        xİlkTarih = GridCariKartlar.Rows(0).Cells(5).Value.ToString
        Dim xSonTarih As String
        xSonTarih = GridCariKartlar.Rows(GridCariKartlar.Rows.Count - 1).Cells(5).Value.ToString
        Dim FrmYaz = New Frm02CariKartYazdir(xİlkTarih, xSonTarih)
        Dim sonuc As System.Windows.Forms.DialogResult = FrmYaz.ShowDialog
        If sonuc = DialogResult.OK Then
            If FrmYaz.RaporSecimi = "pdf" Then
                YazdırPDF(FrmYaz.İlkTarih, FrmYaz.SonTarih)
            Else
                YazdırXLS(FrmYaz.İlkTarih, FrmYaz.SonTarih)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Second stage of the PDF export. It reads the body-only file written by YazdırPDF and writes
    ''' a new numbered file, where each page gets the header from PDF_üst_baslik with the body page
    ''' drawn over it. Depending on ihaleModülPssw.DemoBoolean, the result is either opened directly
    ''' or first stamped with a background image into a separate file.
    ''' </summary>
    Sub AddHeaderToPDF(ByVal KayıtDosyaAdi As String)
        Dim GeciciSayaç As Integer
        Dim SayfaSayacı As Integer
        Dim SourceReader As PdfReader = Nothing
        Dim SourceReaderPages As Integer = 0
        Dim PDFContent As PdfContentByte = Nothing
        Dim PDFImportedPage As PdfImportedPage = Nothing
        Dim Rotate As Integer = 0


        '------------------------------------ Dosya oluşturma bölümü    
        Dim EvrakAdı As String = "cari_extre_alis"
        Dim YeniDosyaAdi As String

        ' Finds the first free cari_extre_alis name, starting from the Dsy value YazdırPDF left.
        ' If cariextre3 was used, the search begins at cari_extre_alis3.
        Do
            YeniDosyaAdi = Application.StartupPath & "\" & pdfKlasörAdi & "\" & EvrakAdı & Dsy & ".pdf"
            If File.Exists(YeniDosyaAdi) = False Then Exit Do
            Dsy += 1
        Loop

        ' Runs before any header is built, because PDF_üst_baslik prints KurumAdı.
        KurumBilgileriYükleme()
        SourceReader = New PdfReader(KayıtDosyaAdi)
        SourceReaderPages = SourceReader.NumberOfPages

        '----------------------------------------
        pdfDoc = New Document(PageSize.A4.Rotate, 20, 20, 20, 20)
        ' Uses the same landscape A4 as the body but with 20-point margins all round. The header
        ' table therefore sits near the top, while the body, written with a 115-point top margin,
        ' starts below it.
        pdfyazar = PdfWriter.GetInstance(pdfDoc, (New System.IO.FileStream(YeniDosyaAdi, System.IO.FileMode.OpenOrCreate)))

        ' Arial is loaded from the system fonts folder with Identity-H encoding and embedding,
        ' so Turkish letters render in the PDF.
        arial = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\arial.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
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

        '--{---------------------------------------------------------------------------->
        PDFContent = pdfyazar.DirectContent
        ' For each page, the header is added first through the document flow. Then the imported
        ' body page is drawn on the direct content, and NewPage moves on. Passing the page count
        ' lets the footer print "Sayfa n / total".
        For GeciciSayaç = 1 To SourceReaderPages
            PDF_üst_baslik(SourceReaderPages)

            If SourceReaderPages >= GeciciSayaç Then
                SayfaSayacı = GeciciSayaç
                PDFImportedPage = pdfyazar.GetImportedPage(SourceReader, SayfaSayacı)
                Rotate = SourceReader.GetPageRotation(SayfaSayacı)

                ' Rotated source pages are drawn with a transform matrix. For 90 degrees, the
                ' matrix turns the page and shifts it up by the rotated height. For 270, it uses
                ' the opposite turn with fixed 60 and -30 offsets. Any other rotation places the
                ' page at (0, 0).
                If Rotate = 90 Then
                    PDFContent.AddTemplate(PDFImportedPage, 0, -1.0F, 1.0F, 0, 0, SourceReader.GetPageSizeWithRotation(SayfaSayacı).Height)
                ElseIf Rotate = 270 Then
                    PDFContent.AddTemplate(PDFImportedPage, 0, 1.0F, -1.0F, 0, SourceReader.GetPageSizeWithRotation(SayfaSayacı).Width + 60, -30)
                Else
                    PDFContent.AddTemplate(PDFImportedPage, 0, 0)
                End If
            End If
            pdfDoc.NewPage()
        Next '-------->}
        SourceReader.Close()

        '//////////////////////////////////////////////////////////////////////////////////////////////////////////////
        '///////////////////////////////////////Arka_Plana_Resim_veraic_kodudan/////////////////////////////////////////////

        pdfDoc.Close()
        ' When DemoBoolean is False, the finished file is copied into caridemorapor.pdf with
        ' ctk.jpg drawn beneath every page; the numbered file is then deleted and the copy opened.
        ' When it is True, the numbered file is opened as it is. caridemorapor.pdf is recreated on
        ' every stamped export.
        If ihaleModülPssw.DemoBoolean = False Then 'Eğer demo ise...

            Dim reader As iTextSharp.text.pdf.PdfReader = Nothing
            Dim stamper As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim stampImage As iTextSharp.text.Image = Nothing
            Dim sc As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim pageRect As iTextSharp.text.Rectangle = Nothing
            Dim x As Single
            Dim y As Single
            Dim NumberOfPages As Integer = 0
            '-------------------------------------------
            Dim DamgaVurFilePath As String = Application.StartupPath & "\" & "ctk.jpg"
            Dim DamgayaVurulancaPDF As String = Application.StartupPath & "\" & "caridemorapor.pdf"
            ' Without ctk.jpg, the export is refused with a message and the numbered file is
            ' deleted before it is opened for stamping.
            If File.Exists(DamgaVurFilePath) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                If File.Exists(YeniDosyaAdi) = True Then File.Delete(YeniDosyaAdi)
                Exit Sub
            End If
            reader = New iTextSharp.text.pdf.PdfReader(YeniDosyaAdi)
            pageRect = reader.GetPageSizeWithRotation(1)
            Dim damgaAkış As New FileStream(DamgayaVurulancaPDF, FileMode.Create)
            stamper = New iTextSharp.text.pdf.PdfStamper(reader, damgaAkış)
            stampImage = iTextSharp.text.Image.GetInstance(DamgaVurFilePath)
            ' Oversized images are scaled to fit the page, keeping their aspect ratio, and both
            ' branches centre the image. For an 842x595 page and a 1000x500 image, scale 0.842
            ' gives 842x421, so x = 0 and y = (595-421)/2 = 87.
            If stampImage.Width > pageRect.Width OrElse stampImage.Height > pageRect.Height Then
                stampImage.ScaleToFit(pageRect.Width, pageRect.Height)
                x = (pageRect.Width - stampImage.ScaledWidth) / 2
                y = (pageRect.Height - stampImage.ScaledHeight) / 2
            Else
                x = (pageRect.Width - stampImage.Width) / 2
                y = (pageRect.Height - stampImage.Height) / 2
            End If
            stampImage.SetAbsolutePosition(x, y)

            NumberOfPages = reader.NumberOfPages
            For i As Integer = 1 To NumberOfPages
                ' Under-content places the image behind the existing page text, so the statement
                ' is drawn on top of it.
                sc = stamper.GetUnderContent(i)
                sc.AddImage(stampImage)
            Next
            stamper.Close()
            ' The stamper leaves the file it wrote open, and the next report rewrites that file.
            damgaAkış.Close()
            SourceReader.Close()

            If File.Exists(YeniDosyaAdi) = True Then File.Delete(YeniDosyaAdi)
            ' Process.Start on a file path opens it with the viewer associated with .pdf files.
            Process.Start(DamgayaVurulancaPDF)
        Else
            Process.Start(YeniDosyaAdi)
        End If
    End Sub

    ''' <summary>
    ''' Adds one page's header to the class-level pdfDoc. It writes a five-column summary table
    ''' (title, totals, chart image), then a table holding only the grid's column titles, then
    ''' "Sayfa n / total" near the bottom right. The amounts are the class fields Borç, Alacak and
    ''' Bakiye, which hold the date-range sums YazdırPDF just computed. The captions beside them
    ''' come from LBL1 to LBL3.
    ''' </summary>
    Private Sub PDF_üst_baslik(ByVal xSayfaSayısı As Integer)
        Dim bfArial As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim Font0 As New iTextSharp.text.Font(bfArial, 14, iTextSharp.text.Font.BOLD)
        Dim Font1 As New iTextSharp.text.Font(bfArial, 8, iTextSharp.text.Font.BOLD)
        Dim font2 As New iTextSharp.text.Font(bfArial, 7, iTextSharp.text.Font.BOLD)
        Dim SatirYuksekligi = 21
        Dim clr As New iTextSharp.text.BaseColor(Color.LightBlue)
        '---------------------------------------------------------------
        Dim FirmaTable = New PdfPTable(5)
        FirmaTable.SpacingAfter = 2
        FirmaTable.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        FirmaTable.SpacingBefore = 3
        FirmaTable.LockedWidth = True
        ' Relative widths 3:14:2:2:2 over the full text width, for label, wide value, total
        ' caption, total amount and chart.
        Dim FirmaWidths = New Single() {3, 14, 2, 2, 2}
        FirmaTable.SetWidths(FirmaWidths)
        '-1-
        Dim FirmaCell = New PdfPCell(New Phrase("C A R İ   E X T R E", Font0))
        FirmaCell.VerticalAlignment = Element.ALIGN_MIDDLE
        FirmaCell.HorizontalAlignment = Element.ALIGN_CENTER
        FirmaCell.BorderWidth = 0
        ' The title spans two columns, so row one lines up with the label/value pairs of rows two
        ' and three.
        FirmaCell.Colspan = 2
        FirmaCell.MinimumHeight = SatirYuksekligi
        FirmaTable.AddCell(FirmaCell)

        FirmaCell = New PdfPCell(New Phrase(LBL1.Text, Font1))
        FirmaCell.VerticalAlignment = Element.ALIGN_MIDDLE
        FirmaCell.HorizontalAlignment = Element.ALIGN_LEFT
        FirmaCell.BorderWidth = 0
        FirmaCell.MinimumHeight = SatirYuksekligi
        FirmaTable.AddCell(FirmaCell)

        FirmaCell = New PdfPCell(New Phrase(Borç.ToString("N"), Font1))
        FirmaCell.VerticalAlignment = Element.ALIGN_MIDDLE
        FirmaCell.HorizontalAlignment = Element.ALIGN_RIGHT
        FirmaCell.BorderWidth = 0
        FirmaCell.MinimumHeight = SatirYuksekligi
        FirmaTable.AddCell(FirmaCell)
        '-------------
        Dim ms = New MemoryStream()
        ' The on-screen pie is rendered to JPEG in memory and embedded. The PDF therefore shows
        ' the chart as it stands, with whole-firm totals rather than the selected range.
        ChartCari.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Jpeg)

        '-Resmi oluştur
        Dim GrafikResmi As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(ms.GetBuffer())
        '-PDF üzerinde yükseklik gen oranla
        GrafikResmi.ScaleToFit(99, 99)
        GrafikResmi.Border = iTextSharp.text.Rectangle.BOX
        GrafikResmi.BorderColor = iTextSharp.text.BaseColor.BLACK
        Dim ResimHucre = New PdfPCell(GrafikResmi)
        ResimHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        ResimHucre.HorizontalAlignment = Element.ALIGN_RIGHT
        ' The image cell spans several rows in the last column, so the following cells fill the
        ' remaining four columns of each row.
        ResimHucre.Rowspan = 4
        ResimHucre.BorderWidth = 0
        ResimHucre.MinimumHeight = SatirYuksekligi
        FirmaTable.AddCell(ResimHucre)
        '------------

        '-2-
        Yazi = "KURUM :"
        FirmaCell = New PdfPCell(New Phrase(Yazi, Font1))
        FirmaCell.VerticalAlignment = Element.ALIGN_MIDDLE
        FirmaCell.HorizontalAlignment = Element.ALIGN_LEFT
        FirmaCell.BorderWidth = 0
        FirmaCell.MinimumHeight = SatirYuksekligi
        FirmaTable.AddCell(FirmaCell)

        Yazi = KurumAdı
        FirmaCell = New PdfPCell(New Phrase(Yazi, Font1))
        FirmaCell.VerticalAlignment = Element.ALIGN_MIDDLE
        FirmaCell.HorizontalAlignment = Element.ALIGN_LEFT
        FirmaCell.BorderWidth = 0
        FirmaCell.MinimumHeight = SatirYuksekligi
        FirmaTable.AddCell(FirmaCell)

        FirmaCell = New PdfPCell(New Phrase(LBL2.Text, Font1))
        FirmaCell.VerticalAlignment = Element.ALIGN_MIDDLE
        FirmaCell.HorizontalAlignment = Element.ALIGN_LEFT
        FirmaCell.BorderWidth = 0
        FirmaCell.MinimumHeight = SatirYuksekligi
        FirmaTable.AddCell(FirmaCell)

        FirmaCell = New PdfPCell(New Phrase(Alacak.ToString("N"), Font1))
        FirmaCell.VerticalAlignment = Element.ALIGN_MIDDLE
        FirmaCell.HorizontalAlignment = Element.ALIGN_RIGHT
        FirmaCell.BorderWidth = 0
        FirmaCell.MinimumHeight = SatirYuksekligi
        FirmaTable.AddCell(FirmaCell)

        '-3-

        FirmaCell = New PdfPCell(New Phrase("AİT OLDUĞU FİRMA : ", Font1))
        FirmaCell.VerticalAlignment = Element.ALIGN_MIDDLE
        FirmaCell.HorizontalAlignment = Element.ALIGN_LEFT
        FirmaCell.BorderWidth = 0
        FirmaCell.MinimumHeight = SatirYuksekligi
        FirmaTable.AddCell(FirmaCell)

        FirmaCell = New PdfPCell(New Phrase(CBoxFirma.Text, Font1))
        FirmaCell.VerticalAlignment = Element.ALIGN_MIDDLE
        FirmaCell.HorizontalAlignment = Element.ALIGN_LEFT
        FirmaCell.BorderWidth = 0
        FirmaCell.MinimumHeight = SatirYuksekligi
        FirmaTable.AddCell(FirmaCell)

        FirmaCell = New PdfPCell(New Phrase(LBL3.Text, Font1))
        FirmaCell.VerticalAlignment = Element.ALIGN_MIDDLE
        FirmaCell.HorizontalAlignment = Element.ALIGN_LEFT
        FirmaCell.BorderWidth = 0
        FirmaCell.MinimumHeight = SatirYuksekligi
        FirmaTable.AddCell(FirmaCell)

        FirmaCell = New PdfPCell(New Phrase(Bakiye.ToString("N"), Font1))
        FirmaCell.VerticalAlignment = Element.ALIGN_MIDDLE
        FirmaCell.HorizontalAlignment = Element.ALIGN_RIGHT
        FirmaCell.BorderWidth = 0
        FirmaCell.MinimumHeight = SatirYuksekligi
        FirmaTable.AddCell(FirmaCell)
        '-----------------------------------------------------------------------
        pdfDoc.Add(FirmaTable)

        '--------------------------------------------------------------------------------

        Dim colCount As Integer = GridCariKartlar.ColumnCount
        ' Tablom için yeni bir table yaratıyoruz.
        Dim newTable As PdfPTable = New PdfPTable(colCount)
        newTable.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin 'full width
        newTable.LockedWidth = True

        ' Genişlikler için bir dizi oluşturuyoruz.
        Dim columnWidths(colCount - 1) As Integer
        ' Uses the same width scheme as the body table in YazdırPDF; the two must stay identical
        ' or the titles will not line up with body columns. With 13 columns the widths are 2, 3,
        ' 4, 3, 6, 3, then 4 up to column 10, 5 for column 11 and 3 for column 12.
        For i = 0 To colCount - 1
            If i = 0 Then
                columnWidths(i) = 2
            ElseIf i = 1 Then
                columnWidths(i) = 3
            ElseIf i = 3 Or i = 5 Then
                columnWidths(i) = 3
            ElseIf i = 4 Then
                columnWidths(i) = 6
            ElseIf i = colCount - 2 Then
                columnWidths(i) = 5
            ElseIf i = colCount - 1 Then
                columnWidths(i) = 3
            Else
                columnWidths(i) = 4
            End If
        Next

        ' Tablo oluşturduğumuz genişlikleri atıyoruz.
        newTable.SetWidths(columnWidths)
        ' Titles come from the grid headers, including the hidden entry-date column, which
        ' therefore also gets a PDF column.
        With GridCariKartlar
            ' grid'deki kolonların headertext'lerini bir döngü içinde hücrelere yazıyoruz.
            For i = 0 To .ColumnCount - 1
                Yazi = .Columns(i).HeaderText
                Dim kolonisimi As New PdfPCell(New Phrase(Yazi, font2))
                kolonisimi.VerticalAlignment = Element.ALIGN_MIDDLE
                kolonisimi.HorizontalAlignment = Element.ALIGN_CENTER
                kolonisimi.MinimumHeight = SatirYuksekligi * 1.4
                kolonisimi.BorderWidth = 0.3
                kolonisimi.BackgroundColor = clr
                newTable.AddCell(kolonisimi)
            Next
        End With
        '--
        pdfDoc.Add(newTable)

        ' PageNumber is the page the writer is currently on, so the footer matches the page that
        ' is about to receive the imported body.
        Dim strSayfa As String = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        ' strSayfa dizgisinin uzunluğunun hesaplanması için GetWidthPoint() metodu kullanıyoruz.
        ' Böylece dize sayfanın sağ alt köşesinde tam olarak konumlandırılacaktır.
        Dim strLength = bfArial.GetWidthPoint(strSayfa, 8)

        ' Standart bir font oluşturuyoruz.
        Dim footerFont = iTextSharp.text.pdf.BaseFont.CreateFont(iTextSharp.text.pdf.BaseFont.HELVETICA, iTextSharp.text.pdf.BaseFont.CP1252, iTextSharp.text.pdf.BaseFont.NOT_EMBEDDED)


        cb = pdfyazar.DirectContent
        Dim template = cb.CreateTemplate(100, 100)
        Dim iTemplate = cb.CreateTemplate(10, 10)
        ' The footer starts 60 points left of the right edge and 10 points above the bottom. It
        ' uses standard Helvetica with Windows-1252 encoding, which covers the digits and "Sayfa".
        Dim x As Single = pdfDoc.PageSize.GetRight(60)
        Dim y As Single = pdfDoc.PageSize.GetBottom(10)
        cb.BeginText()
        cb.SetFontAndSize(footerFont, 8)
        cb.SetTextMatrix(x, y)
        cb.ShowText(strSayfa)
        cb.EndText()

        strLength = footerFont.GetWidthPoint(strSayfa, 8)
        cb.AddTemplate(iTemplate, x + strLength, y)
    End Sub
    ''' <summary>
    ''' First stage of the PDF export. It writes a body-only file of the grid rows whose invoice
    ''' date falls in the range, sums their debit and credit into the class fields, hands the file
    ''' to AddHeaderToPDF, and then deletes it. Both date arguments go through DateValue, so they
    ''' must be date text in the current culture.
    ''' </summary>
    Sub YazdırPDF(ByVal xİlkTarih As String, ByVal xSonTarih As String)

        Me.Cursor = Cursors.WaitCursor
        ' KlasörOlustur receives the folder name before any file is written there.
        pdfKlasörAdi = "Cari Kartlar"
        KlasörOlustur(pdfKlasörAdi)

        Dim kayıtTarihi As Date
        Dim ilkTarih As Date = DateValue(xİlkTarih)
        Dim sonTarih As Date = DateValue(xSonTarih)

        Borç = 0 : Alacak = 0 : Bakiye = 0

        ' Resetting Dsy makes both file-name searches start from zero on every export.
        Dsy = 0
        Dim EvrakAdı As String = "cariextre"
        Dim Kayıtİsim As String
        Do
            Kayıtİsim = Application.StartupPath & "\" & pdfKlasörAdi & "\" & EvrakAdı & Dsy & ".pdf"
            If File.Exists(Kayıtİsim) = False Then Exit Do
            Dsy += 1
        Loop


        ' The 115-point top margin keeps the body clear of the header that AddHeaderToPDF places
        ' at the top of each final page. This local pdfDoc hides the class field that
        ' PDF_üst_baslik uses later.
        Dim pdfDoc = New Document(PageSize.A4.Rotate, 20, 20, 115, 20) '(soldan,sağdan, üstten, alttan)
        Dim writer = PdfWriter.GetInstance(pdfDoc, New FileStream(Kayıtİsim, FileMode.Create))

        Dim bfArial As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim Font1 As New iTextSharp.text.Font(bfArial, 9, iTextSharp.text.Font.BOLD)
        Dim font4 As New iTextSharp.text.Font(bfArial, 7, iTextSharp.text.Font.NORMAL)
        '........................................................................................................
        If pdfDoc.IsOpen() = False Then pdfDoc.Open()

        Dim Yazi As String
        Dim bosCell As iTextSharp.text.pdf.PdfPCell
        Yazi = ""
        bosCell = New PdfPCell(New Phrase(Yazi, Font1))

        Dim colCount As Integer = GridCariKartlar.ColumnCount
        ' Tablom için yeni bir table yaratıyoruz.
        Dim newTable As PdfPTable = New PdfPTable(colCount)
        newTable.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin 'full width
        newTable.LockedWidth = True

        ' Genişlikler için bir dizi oluşturuyoruz.
        Dim columnWidths(colCount - 1) As Integer
        ' Must match the widths set in PDF_üst_baslik, or the header titles will not line up with
        ' these columns.
        For i = 0 To colCount - 1
            If i = 0 Then
                columnWidths(i) = 2
            ElseIf i = 1 Then
                columnWidths(i) = 3
            ElseIf i = 3 Or i = 5 Then
                columnWidths(i) = 3
            ElseIf i = 4 Then
                columnWidths(i) = 6
            ElseIf i = colCount - 2 Then
                columnWidths(i) = 5
            ElseIf i = colCount - 1 Then
                columnWidths(i) = 3
            Else
                columnWidths(i) = 4
            End If
        Next

        ' Tablo oluşturduğumuz genişlikleri atıyoruz.
        newTable.SetWidths(columnWidths)

        With GridCariKartlar
            For i = 0 To .Rows.Count - 1
                ' Rows without an invoice date are left out. DateValue drops the time part, and
                ' the range is inclusive at both ends: from 01.01 to 31.01, a card dated 31.01 is
                ' printed and one dated 01.02 is skipped.
                If .Rows(i).Cells(5).Value.ToString = "" Then Continue For
                kayıtTarihi = DateValue(.Rows(i).Cells(5).Value.ToString)

                If kayıtTarihi < ilkTarih Then Continue For
                If kayıtTarihi > sonTarih Then Continue For

                ' Only rows inside the range add to Borç and Alacak, and Bakiye is recalculated
                ' after each row. The header therefore shows range totals, while the balance
                ' column printed below is still the running balance over the whole list.
                Borç += Convert.ToDouble(.Rows(i).Cells(6).Value.ToString)
                Alacak += Convert.ToDouble(.Rows(i).Cells(7).Value.ToString)

                Bakiye = Borç - Alacak
                For j = 0 To .ColumnCount - 1
                    If j = 6 Or j = 7 Or j = 8 Then
                        ' Debit, credit and balance are reprinted with two decimals and grouping,
                        ' right aligned. Other cells print their text, left aligned.
                        Yazi = FormatNumber(CDbl(.Rows(i).Cells(j).Value), 2, , , TriState.True)
                        bosCell.HorizontalAlignment = Element.ALIGN_RIGHT
                        bosCell = New PdfPCell(New Phrase(Yazi, font4))
                        bosCell.VerticalAlignment = Element.ALIGN_MIDDLE
                        bosCell.HorizontalAlignment = Element.ALIGN_RIGHT  ' Yatay hizalama
                    Else
                        Yazi = .Rows(i).Cells(j).Value & ""
                        bosCell = New PdfPCell(New Phrase(Yazi, font4))
                        bosCell.VerticalAlignment = Element.ALIGN_MIDDLE
                        bosCell.HorizontalAlignment = Element.ALIGN_LEFT
                    End If
                    bosCell.MinimumHeight = 22
                    bosCell.BorderWidth = 0.3
                    newTable.AddCell(bosCell)
                Next
            Next
        End With

        pdfDoc.Add(newTable)
        ' The file must be closed before AddHeaderToPDF reads it back, and it is deleted only
        ' after that method has finished with it.
        pdfDoc.Close()
        AddHeaderToPDF(Kayıtİsim)

        If File.Exists(Kayıtİsim) = True Then File.Delete(Kayıtİsim)

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub BtnÖde_Click(sender As System.Object, e As System.EventArgs) Handles BtnÖde.Click

    End Sub


    ''' <summary>
    ''' Sends the selected card to the payments table. It clears any payment stored under the row's
    ''' payment code, takes a new code, and inserts a payment row with the firm's IBAN, tax number
    ''' and the chosen amount. It then marks the card as paid. Deleting first frees the old code, so
    ''' ÖdemeKoduAl may hand out that same code again.
    ''' </summary>
    Sub ÖdemeKartınaGönder(ByVal xÖdemeTarihi As String, ByVal xDurum As String)

        FirmaKoduAyır(CBoxFirma.Text)
        ' Fills FirmaİbanNo and FirmaVergiNo for the firm code just split off; the insert below
        ' copies both.
        Firma_İban_Vergi_No(FirmaKodu)

        With GridCariKartlar
            ÖdenmeDurumuSil(.Rows(.CurrentCell.RowIndex).Cells(.ColumnCount - 1).Value & "")

            Dim xÖdemeKodu As String = ÖdemeKoduAl()

            Dim SQL As String
            ' The recordset over the whole table serves AddNew; its existing rows are not read.
            SQL = "select * from ödemeler"

            rs = New ADODB.Recordset
            rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            rs.AddNew()
            rs.Fields("ödemekodu").Value = xÖdemeKodu
            rs.Fields("ödemetarihi").Value = xÖdemeTarihi
            rs.Fields("ödemetürü").Value = .Rows(.CurrentCell.RowIndex).Cells(2).Value & ""
            rs.Fields("firmakod").Value = FirmaKodu
            rs.Fields("firmaadı").Value = FirmaAdı
            rs.Fields("firmaiban").Value = FirmaİbanNo
            rs.Fields("firmavergino").Value = FirmaVergiNo
            rs.Fields("firmafaturano").Value = .Rows(.CurrentCell.RowIndex).Cells(4).Value & ""
            rs.Fields("firmafaturatarihi").Value = .Rows(.CurrentCell.RowIndex).Cells(5).Value & ""
            ' Fixed values: base "0", empty stamp tax and amount-to-pay "0". Only kdvdahiltutar
            ' carries the card's figure.
            rs.Fields("matrah").Value = "0"
            rs.Fields("damgavergisi").Value = ""

            ' BORÇ takes the debit cell, ALACAK the credit cell and BAKİYE the running-balance
            ' cell of the selected row, each as formatted text. Any other value leaves
            ' kdvdahiltutar unset.
            Select Case xDurum
                Case "BORÇ"
                    rs.Fields("kdvdahiltutar").Value = .Rows(.CurrentCell.RowIndex).Cells(6).Value & ""
                Case "ALACAK"
                    rs.Fields("kdvdahiltutar").Value = .Rows(.CurrentCell.RowIndex).Cells(7).Value & ""
                Case "BAKİYE"
                    rs.Fields("kdvdahiltutar").Value = .Rows(.CurrentCell.RowIndex).Cells(8).Value & ""
            End Select

            rs.Fields("ödenecektutar").Value = "0"

            rs.Update()
            rs.Close()
            rs = Nothing

            ÖdenmeDurumuKaydet(.Rows(.CurrentCell.RowIndex).Cells(1).Value & "", xÖdemeTarihi, xÖdemeKodu)

        End With

    End Sub
    ''' <summary>
    ''' Returns the lowest unused code of the form "ÖDM" plus five digits. It probes ÖDM00001,
    ''' ÖDM00002 and so on with one COUNT query each. If ÖDM00001 and ÖDM00003 exist, it returns
    ''' ÖDM00002, so gaps are refilled before higher numbers are used.
    ''' </summary>
    Function ÖdemeKoduAl() As String
        Dim SR As Integer = 1
        ' For an integer, the optional "##" fraction prints nothing, so 7 becomes "00007". Values
        ' above 99999 simply grow to six digits.
        Dim SayıKodu = "00000.##"
        Dim XKod As String
        Do
            Dim SonuçVal As Integer = 0
            XKod = "ÖDM" & SR.ToString(SayıKodu)

            Dim SorguStr As String = "SELECT COUNT(*) FROM (SELECT DISTINCT ödemekodu FROM ödemeler where ödemekodu='" & XKod & "')"
            rs0 = New ADODB.Recordset
            rs0.Open(SorguStr, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            SonuçVal = Val(rs0.Fields(0).Value)
            rs0.Close()
            rs0 = Nothing
            If SonuçVal > 0 Then
                SR += 1
            Else
                Exit Do
            End If
        Loop

        Return XKod

    End Function

    ''' <summary>
    ''' Deletes payment rows with the given code; as in VeriSil, opening the recordset executes the
    ''' statement.
    ''' </summary>
    Sub ÖdenmeDurumuSil(ByVal xÖdemeKodu As String)
        rs = New ADODB.Recordset
        Dim SQL As String
        SQL = "delete from ödemeler where ödemekodu='" & Replace(xÖdemeKodu, "'", "''") & "'"
        rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Marks the card as paid in the grid first: "ÖDENDİ-" plus the date goes in the second-to-last
    ''' column and the payment code in the last. It then does the same in every carikartlar row with
    ''' that card code. The menu handlers test the "ÖDENDİ" prefix to refuse a second transfer.
    ''' </summary>
    Sub ÖdenmeDurumuKaydet(ByVal xCariKod As String, ByVal xÖdemeTarihi As String, ByVal xÖdemeKodu As String)

        GridCariKartlar.Rows(GridCariKartlar.CurrentCell.RowIndex).Cells(GridCariKartlar.ColumnCount - 2).Value = "ÖDENDİ-" & xÖdemeTarihi
        GridCariKartlar.Rows(GridCariKartlar.CurrentCell.RowIndex).Cells(GridCariKartlar.ColumnCount - 1).Value = xÖdemeKodu

        rs = New ADODB.Recordset
        Dim SQL As String
        SQL = "select * from carikartlar where carikod='" & Replace(xCariKod, "'", "''") & "'"
        rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If rs.EOF And rs.BOF Then  '****
        Else
            rs.MoveFirst()
            Do While rs.EOF = False
                rs.Fields("ödenmedurumu").Value = "ÖDENDİ-" & xÖdemeTarihi
                rs.Fields("ödemekodu").Value = xÖdemeKodu
                rs.Update()
                rs.MoveNext()
            Loop

        End If
        rs.Close()
        rs = Nothing

    End Sub

    ''' <summary>
    ''' Both fields start empty, so a firm code with no firma row yields an empty IBAN and tax
    ''' number. If several rows share the code, the last one read wins.
    ''' </summary>
    Sub Firma_İban_Vergi_No(ByVal xFirmaKodu As String)
        FirmaİbanNo = ""
        FirmaVergiNo = ""
        rs0 = New ADODB.Recordset
        Dim SQL As String
        SQL = "select * from firma where kodu='" & Replace(xFirmaKodu, "'", "''") & "'"
        rs0.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If rs0.EOF And rs0.BOF Then  '****
        Else
            rs0.MoveFirst()
            Do While rs0.EOF = False
                FirmaİbanNo = rs0.Fields("ibanno").Value & ""
                FirmaVergiNo = rs0.Fields("vergino").Value & ""
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing
    End Sub

    ''' <summary>
    ''' Every close, including the KAPAT button, reports OK to a caller that opened this form with
    ''' ShowDialog.
    ''' </summary>
    Private Sub Frm02CariKart0_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnCariExtre_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles BtnCariExtre.MouseClick
    End Sub

    ''' <summary>
    ''' Builds the statement in a new, visible Excel workbook. It writes a three-row summary, a
    ''' blank row, column titles and the in-range rows, then overwrites the summary amounts with the
    ''' range totals. The workbook is left open for the user and is not saved here.
    ''' </summary>
    Sub YazdırXLS(ByVal xİlkTarih As String, ByVal xSonTarih As String)
        '------------------  MICROSOFT EXCELL ile YAZDIRMA adımları  -----------------
        '---   Sega EXCELL Kütüphane eklemek için---------------------
        ' PRojeye--Project-->add Reference--->COM--->Microsoft.Office.Interop.Excel 14.0 Ojbect Libary Eklemek yeterlidir.
        '-----------------------

        If ihaleModülPssw.DemoBoolean = False Then 'Eğer demo ise...
            ' Reached when DemoBoolean is False; the export then stops before Excel is started.
            MsgBox("Programı DEMO olarak çalıştırdığınız için EXCEL' e aktarma işlemi iptal edildi.", vbCritical, "UYARI")
            Exit Sub
        End If

        Dim xTarih As Date
        Dim satir As Integer

        Dim ilkTarih As Date = DateValue(xİlkTarih)
        Dim sonTarih As Date = DateValue(xSonTarih)

        Borç = 0 : Alacak = 0 : Bakiye = 0

        Dim SutAdı As Integer
        Dim SutDeğer As Integer
        Dim SutDetay As Integer

        SutAdı = 1 : SutDeğer = 2 : SutDetay = 3

        Dim EvrakAdi As String = ""

        Me.Cursor = Cursors.WaitCursor

        '.....................................................       
        KurumBilgileriYükleme()


        ' Creating the Application object starts Excel through COM interop. It keeps running
        ' because the window is handed to the user instead of being closed.
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet
        xlWorkBook = xlApp.Workbooks.Add
        xlWorkSheet = xlWorkBook.Worksheets(1)
        xlWorkSheet.Cells.Select()
        xlWorkSheet.Cells.Font.Size = 8

        ' The sheet layout follows the grid width. With 13 columns the title spans A to J, the
        ' captions sit in K:L and the amounts in M.
        Dim Grid_Kolon_Sayisi = GridCariKartlar.ColumnCount

        With xlWorkSheet.PageSetup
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

            .PrintComments = Excel.XlPrintLocation.xlPrintNoComments 'Yorumlar
            .Orientation = Excel.XlPageOrientation.xlLandscape 'Yatay-Dikey Kağıt
            .PaperSize = Excel.XlPaperSize.xlPaperA4  'Kağıt Büyüklüğü
            .Zoom = 100
            .PrintErrors = Microsoft.Office.Interop.Excel.XlPrintErrors.xlPrintErrorsDisplayed
        End With
        satir = 1
        EvrakAdi = "C A R İ   E X T R E"
        With xlWorkSheet.Range(xlWorkSheet.Cells(satir, 1), xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi - 3))
            .Merge()
            .Value = EvrakAdi
            .WrapText = True
            .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .Font.Bold = True
            .Font.Size = 11
        End With

        With (xlWorkSheet.Range(xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi - 2), xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi - 1)))
            .Merge()
            .Value = LBL1.Text
            .WrapText = True
            .Font.Size = 8
        End With
        With (xlWorkSheet.Range(xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi), xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi)))
            .Merge()
            ' The first amounts written are the whole-firm label totals. Rows 1 to 3 of this
            ' column are overwritten with range totals after the data loop.
            .Value = LBLborçBakiye.Text
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With

        satir = satir + 1
        With (xlWorkSheet.Range(xlWorkSheet.Cells(satir, 1), xlWorkSheet.Cells(satir, 2)))
            .Merge()
            .Value = "Kurum Adı :"
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With
        EvrakAdi = KurumAdı
        With (xlWorkSheet.Range(xlWorkSheet.Cells(satir, 3), xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi - 3)))
            .Merge()
            .Value = EvrakAdi
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With
        With (xlWorkSheet.Range(xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi - 2), xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi - 1)))
            .Merge()
            .Value = LBL2.Text
            .WrapText = True
            .Font.Size = 8
        End With
        With (xlWorkSheet.Range(xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi), xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi)))
            .Merge()
            .Value = LBLalacakBakiye.Text
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With

        satir = satir + 1
        With (xlWorkSheet.Range(xlWorkSheet.Cells(satir, 1), xlWorkSheet.Cells(satir, 2)))
            .Merge()
            .Value = "Firma Adı :"
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With
        EvrakAdi = CBoxFirma.Text
        With (xlWorkSheet.Range(xlWorkSheet.Cells(satir, 3), xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi - 3)))
            .Merge()
            .Value = EvrakAdi
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With
        With (xlWorkSheet.Range(xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi - 2), xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi - 1)))
            .Merge()
            .Value = LBL3.Text
            .WrapText = True
            .Font.Size = 8
        End With
        With (xlWorkSheet.Range(xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi), xlWorkSheet.Cells(satir, Grid_Kolon_Sayisi)))
            .Merge()
            .Value = LBLtoplamBakiye.Text
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With
        ' Leaves one blank row, so the titles land on row 5 and the data starts on row 6.
        satir = satir + 2
        '------------------------------------------------------------

        EvrakAdi = ""

        With GridCariKartlar
            For j = 0 To .ColumnCount - 1
                EvrakAdi = .Columns(j).HeaderText
                With (xlWorkSheet.Range(xlWorkSheet.Cells(satir, j + 1), xlWorkSheet.Cells(satir, j + 1)))
                    .Value = EvrakAdi
                    .Borders.LineStyle = Excel.XlLineStyle.xlContinuous 'sınır
                    .HorizontalAlignment = Excel.Constants.xlCenter
                    .VerticalAlignment = Excel.Constants.xlCenter
                    .WrapText = True
                    .Font.Bold = True
                    .RowHeight = 40
                End With
            Next
            satir = satir + 1

            For i = 0 To GridCariKartlar.Rows.Count - 1
                '****************************************************************
                If .Rows(i).Cells(5).Value.ToString = "" Then Continue For
                ' Applies the same inclusive, date-only filter as the PDF export, so both formats
                ' list the same rows.
                xTarih = DateValue(.Rows(i).Cells(5).Value.ToString)
                If xTarih < ilkTarih Then Continue For
                If xTarih > sonTarih Then Continue For
                '****************************************************************
                Borç += Convert.ToDouble(.Rows(i).Cells(6).Value.ToString)
                Alacak += Convert.ToDouble(.Rows(i).Cells(7).Value.ToString)
                Bakiye = Borç - Alacak
                For j = 0 To Me.GridCariKartlar.ColumnCount - 1
                    With (xlWorkSheet.Range(xlWorkSheet.Cells(satir, j + 1), xlWorkSheet.Cells(satir, j + 1)))
                        ' Values pass through a String variable, so every cell, amounts and dates
                        ' included, is written as the grid's text.
                        EvrakAdi = GridCariKartlar.Rows(i).Cells(j).Value
                        .Value = EvrakAdi
                        .Borders.LineStyle = Excel.XlLineStyle.xlContinuous 'sınır
                    End With
                Next
                satir = satir + 1

            Next
        End With

        satir = satir + 1

        ' Rows 1 to 3 of the last column now receive Borç, Alacak and Bakiye as numbers. A range
        ' with debits totalling 500 and credits of 200 shows 500, 200 and 300.
        With xlWorkSheet.Range(xlWorkSheet.Cells(1, Grid_Kolon_Sayisi), xlWorkSheet.Cells(1, Grid_Kolon_Sayisi))
            .Merge()
            .Value = Borç
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With
        With xlWorkSheet.Range(xlWorkSheet.Cells(2, Grid_Kolon_Sayisi), xlWorkSheet.Cells(2, Grid_Kolon_Sayisi))
            .Merge()
            .Value = Alacak
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With
        With xlWorkSheet.Range(xlWorkSheet.Cells(3, Grid_Kolon_Sayisi), xlWorkSheet.Cells(3, Grid_Kolon_Sayisi))
            .Merge()
            .Value = Bakiye
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With

        ' AutoFit runs after all writes, so the column widths match the final contents. Zoom 150
        ' and a maximised window are set before Excel becomes visible.
        xlWorkSheet.Columns.AutoFit()
        satir = satir + 3
        xlApp.ActiveWindow.Zoom = 150
        xlApp.WindowState = Excel.XlWindowState.xlMaximized

        xlWorkSheet.Range("A1").Select()
        xlWorkBook.Application.Visible = True
        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' In full-row select mode, this keeps a column header's selection colour equal to its normal
    ''' colour, so headers do not light up along with the row.
    ''' </summary>
    Private Sub GridCariKartlar_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridCariKartlar.ColumnStateChanged
        Dim g As DataGridView = CType(sender, DataGridView)
        If g.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = g.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub


    ''' <summary>
    ''' Both left and right clicks open the BORÇ/ALACAK/BAKİYE menu at the cursor; the chosen item
    ''' decides which amount is sent.
    ''' </summary>
    Private Sub BtnÖde_MouseClick(sender As Object, e As MouseEventArgs) Handles BtnÖde.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
            Me.MenüÖdemeGönder.Show(Control.MousePosition)
        End If
    End Sub


    ''' <summary>
    ''' A card whose payment status starts with "ÖDENDİ" is refused. Otherwise the date dialog is
    ''' shown and, on OK, the debit amount is sent with the chosen date.
    ''' </summary>
    Private Sub BORÇToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BORÇToolStripMenuItem.Click
        With GridCariKartlar
            If Mid(.Rows(.CurrentCell.RowIndex).Cells(.ColumnCount - 2).Value, 1, 6) = "ÖDENDİ" Then
                MsgBox("Seçili kart daha önce ÖDEME KARTINA aktarılmış.", vbCritical, "UYARI")
                Exit Sub
            End If
        End With

        Dim FrmÖde As New Frm02ÖdemeKartınaGönder
        Dim sonuc As System.Windows.Forms.DialogResult = FrmÖde.ShowDialog()
        If sonuc = DialogResult.OK Then
            ÖdemeKartınaGönder(FrmÖde.ÖdemeTarihi, "BORÇ")
        End If
    End Sub

    ''' <summary>
    ''' Same check and dialog as the debit item, but sends the credit amount.
    ''' </summary>
    Private Sub ALACAKToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ALACAKToolStripMenuItem.Click
        With GridCariKartlar
            If Mid(.Rows(.CurrentCell.RowIndex).Cells(.ColumnCount - 2).Value, 1, 6) = "ÖDENDİ" Then
                MsgBox("Seçili kart daha önce ÖDEME KARTINA aktarılmış.", vbCritical, "UYARI")
                Exit Sub
            End If
        End With

        Dim FrmÖde As New Frm02ÖdemeKartınaGönder
        Dim sonuc As System.Windows.Forms.DialogResult = FrmÖde.ShowDialog()
        If sonuc = DialogResult.OK Then
            ÖdemeKartınaGönder(FrmÖde.ÖdemeTarihi, "ALACAK")
        End If
    End Sub

    ''' <summary>
    ''' Same check and dialog again, sending the running balance of the selected row.
    ''' </summary>
    Private Sub BAKİYEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BAKİYEToolStripMenuItem.Click
        With GridCariKartlar
            If Mid(.Rows(.CurrentCell.RowIndex).Cells(.ColumnCount - 2).Value, 1, 6) = "ÖDENDİ" Then
                MsgBox("Seçili kart daha önce ÖDEME KARTINA aktarılmış.", vbCritical, "UYARI")
                Exit Sub
            End If
        End With


        Dim FrmÖde As New Frm02ÖdemeKartınaGönder
        Dim sonuc As System.Windows.Forms.DialogResult = FrmÖde.ShowDialog()
        If sonuc = DialogResult.OK Then
            ÖdemeKartınaGönder(FrmÖde.ÖdemeTarihi, "BAKİYE")
        End If
    End Sub

    Private Sub MenuPDF_Click(sender As Object, e As EventArgs) Handles MenuPDF.Click

    End Sub

    Private Sub MenuXLS_Click(sender As Object, e As EventArgs) Handles MenuXLS.Click

    End Sub
End Class
