Imports PswNET
Imports ADODB
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Data.DataTable

''' <summary>
''' Form that lists one firm's guarantee records from the teminatlar table in a grid, with running
''' balances, totals, a pie chart, payment transfer and PDF/Excel statements. All database work goes
''' through the recordsets rs and rs0 over conn, and each method opens and releases the one it uses.
''' </summary>
Public Class Frm04TeminatFirma
    ''' <summary>
    ''' FirmaKodu and FirmaAdı start as the constructor arguments. FirmaKoduAyır overwrites them
    ''' every time it splits the combo text, so they always hold the last split. Firma is the
    ''' "code-name" text used once to preselect the combo. Firma_İban_Vergi_No fills FirmaİbanNo and
    ''' FirmaVergiNo, and Yazi is scratch text for PDF header cells.
    ''' </summary>
    Dim FirmaKodu, FirmaAdı, FirmaİbanNo, FirmaVergiNo, Firma, Yazi As String
    Public Sub New(ByVal xFirmaKodu As String, ByVal xFirmaAdi As String)

        ' bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()
        FirmaKodu = xFirmaKodu
        FirmaAdı = xFirmaAdi
        ' Built in the same "kodu-adi" shape that FirmaYükle puts into the combo, so the Load loop
        ' can find the firm by exact text match.
        Firma = FirmaKodu & "-" & FirmaAdı
        ' InitializeComponent() çağrısından sonra gerekli olan ek tüm başlatmaları bu noktaya ekleyin.

    End Sub
    ''' <summary>
    ''' Sizes the form, fills the firm list and selects a firm. Selecting an index raises
    ''' SelectedIndexChanged, which is what actually loads the grid, so no explicit TeminatYükle
    ''' call is needed here.
    ''' </summary>
    Private Sub Frm04TeminatFirma_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        Dim Gen, Yuks As Integer
        Gen = Screen.PrimaryScreen.Bounds.Width
        Yuks = Screen.PrimaryScreen.Bounds.Height
        ' The form takes four fifths of the screen width and five sixths of the height, set a
        ' tenth and a twelfth in from the top-left. On 1920x1080 this gives 1536x900 at (192, 90);
        ' the division results are Doubles converted back to Integer.
        Me.Size = New Size(Gen - (Gen / 5), Yuks - (Yuks / 6))
        Me.Location = New System.Drawing.Point(Gen / 10, Yuks / 12)
        ' Edit and delete stay off until TeminatYükle finds at least one row.
        BtnSec.Enabled = False
        BtnSil.Enabled = False

        FirmaYükle()
        With CBoxFirma
            ' With no firm code given, the first firm in the sorted list is chosen. With a code,
            ' only an exact "code-name" match is selected; if none matches, nothing is selected
            ' and the grid stays empty.
            If FirmaKodu = "" Then
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            Else
                Dim y As Integer
                For y = 0 To .Items.Count - 1
                    If .Items(y) = Firma Then
                        .SelectedIndex = y
                        Exit For
                    End If
                Next
            End If
        End With
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Rebuilds the combo from every firma record as "kodu-adi". Because the combo is Sorted, the
    ''' items appear in text order, not table order.
    ''' </summary>
    Public Sub FirmaYükle()
        With CBoxFirma
            .Items.Clear()
        End With
        Dim Sorgu As String = "select * from firma"
        rs = New Recordset
        rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' EOF and BOF both true means the query returned no rows, so the loop is skipped.
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            While Not rs.EOF
                ' Appending "" turns a null adi into an empty string, so such an item reads
                ' "kodu-".
                Dim yarı As String = rs.Fields("kodu").Value & "-" & rs.Fields("adi").Value & ""
                CBoxFirma.Items.Add(yarı)
                rs.MoveNext()
            End While
        End If
        rs.Close()
        rs = Nothing
    End Sub
    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Opens the edit dialog with an empty guarantee code for the firm currently shown in the
    ''' combo.
    ''' </summary>
    Private Sub BtnYeni_Click(sender As Object, e As EventArgs) Handles BtnYeni.Click
        Dim xFirma As String = CBoxFirma.Text
        FirmaKoduAyır(xFirma)
        TeminatGöster("", FirmaKodu, FirmaAdı)

    End Sub
    ''' <summary>
    ''' Splits "code-name" at the first hyphen into the form fields: "F01-ABC-LTD" gives FirmaKodu
    ''' "F01" and FirmaAdı "ABC-LTD". Mid is 1-based, so l is the hyphen's position. Text with no
    ''' hyphen leaves both fields unchanged.
    ''' </summary>
    Sub FirmaKoduAyır(xFirma As String)
        For l = 1 To xFirma.Length
            If Mid(xFirma, l, 1) = "-" Then
                FirmaKodu = Mid(xFirma, 1, l - 1)
                FirmaAdı = Mid(xFirma, l + 1, xFirma.Length - l)
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Opens Frm04TeminatDüzenle for the given code (empty when called from YENİ) and reloads the
    ''' grid only when the dialog returns OK.
    ''' </summary>
    Sub TeminatGöster(xTeminatKod As String, xFirmaKod As String, xFirmaAdı As String)
        ' The next-code hint passed to the dialog is "00001" for an empty grid. Otherwise it is
        ' the TEMİNAT KODU of the last displayed row, which is the last in date-then-code order.
        Dim YeniTeminatKod As String = "00001"
        With GridTeminatlar
            If .Rows.Count > 0 Then
                YeniTeminatKod = .Rows(.Rows.Count - 1).Cells(1).Value
            End If
        End With
        Dim TeminatForm As New Frm04TeminatDüzenle(xTeminatKod, xFirmaKod, xFirmaAdı, YeniTeminatKod)
        Dim result As DialogResult = TeminatForm.ShowDialog()
        If result = DialogResult.OK Then
            TeminatYükle(CBoxFirma.Text)
        End If
    End Sub
    ''' <summary>
    ''' Reloads the grid for the firm in xFirma. It reads the firm's teminatlar records into a
    ''' DataTable, binds it and sets column widths, then BakiyeToplamlar fills the balance column,
    ''' totals and chart. It runs on a combo change, after the edit dialog's OK and after a delete.
    ''' </summary>
    Sub TeminatYükle(xFirma As String)
        ' With Resume Next, a failing statement is skipped and the next one runs, and the user is
        ' told after the records are read. A record without a date is kept with an empty date.
        On Error Resume Next
        ' All action buttons start disabled and come back on only when rows are found, so an empty
        ' or failed load leaves nothing to act on.
        BtnSec.Enabled = False
        BtnSil.Enabled = False
        BtnÖde.Enabled = False
        BtnExtre.Enabled = False
        FirmaKoduAyır(xFirma)
        ' This column order fixes the cell indexes used everywhere else: 1 code, 2 type, 3 date, 4
        ' tender no, 5 debit, 6 credit, 7 balance, 8 description, last-but-one payment status,
        ' last payment code.
        Dim Tabl As DataTable = New Data.DataTable()
        With Tabl
            .Columns.Add("SR", GetType(String))
            .Columns.Add("TEMİNAT KODU", GetType(String))
            .Columns.Add("TEMİNAT TÜRÜ", GetType(String))
            ' Only the date column is typed, so the view's sort orders it by date rather than as
            ' text; amounts stay strings.
            .Columns.Add("İŞLEM TARİHİ", GetType(Date))
            .Columns.Add("İHALE NO", GetType(String))
            .Columns.Add("BORÇ TUTARI", GetType(String))
            .Columns.Add("ALACAK TUTARI", GetType(String))
            .Columns.Add("BAKİYE", GetType(String))
            .Columns.Add("AÇIKLAMA", GetType(String))
            .Columns.Add("BANKA FİŞ NO", GetType(String))
            .Columns.Add("ÖDEME DURUMU", GetType(String))
            .Columns.Add("ÖDEME KODU", GetType(String))
        End With
        Dim vSr As Integer = 1
        ' Declared as String, so the 0 assignments store "0" and each amount cell holds
        ' already-formatted text.
        Dim vBorçTut, vAlacakTut As String
        vBorçTut = 0
        vAlacakTut = 0
        ' Records are matched on both firm code and firm name. Single quotes are doubled so a name
        ' containing an apostrophe stays inside the SQL literal.
        Dim Sorgu = "select * from teminatlar where firmakod='" & Replace(FirmaKodu, "'", "''") & "' and firmaadı='" & Replace(FirmaAdı, "'", "''") & "'"
        rs = New Recordset
        rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                vBorçTut = 0
                vAlacakTut = 0
                If (rs.Fields("borçtutarı").Value & "") <> "" Then
                    ' "N" formatting uses the current culture with two decimals, e.g. 1234.5
                    ' becomes "1,234.50" under an English culture. BakiyeToplamlar later parses it
                    ' back with the same culture.
                    vBorçTut = Format(Convert.ToDouble(rs.Fields("borçtutarı").Value & ""), "N")
                End If
                If (rs.Fields("alacaktutarı").Value & "") <> "" Then
                    vAlacakTut = Format(Convert.ToDouble(rs.Fields("alacaktutarı").Value & ""), "N")
                End If
                ' The balance cell is left empty here; BakiyeToplamlar computes it once the rows
                ' are in display order.
                Tabl.Rows.Add(vSr, rs.Fields("teminatkod").Value & "",
                              rs.Fields("teminattürü").Value & "",
                              If(rs.Fields("islemtarihi").Value & "" = "", DBNull.Value, rs.Fields("islemtarihi").Value),
                              rs.Fields("ihaleno").Value & "",
                              vBorçTut,
                              vAlacakTut,
                              "",
                              rs.Fields("açıklama").Value & "",
                              rs.Fields("bankafisno").Value & "",
                              rs.Fields("ödenmedurumu").Value & "",
                              rs.Fields("ödemekodu").Value & "")
                vSr += 1
50:
                rs.MoveNext()
            Loop
        End If
100:
        rs.Close()
        rs = Nothing
        If Err.Number <> 0 Then RealHata(Err.Number, Err.Description)
        ' Sorting the default view makes the grid bind in date-then-code order, so the row indexes
        ' below are display positions, not read order.
        Tabl.DefaultView.Sort = "İŞLEM TARİHİ Asc, TEMİNAT KODU Asc"

        With GridTeminatlar
            ' Clearing removes the designer-defined columns. Binding then generates columns from
            ' the DataTable, whose column names become the headers.
            .Columns.Clear()
            .DataSource = Tabl
            ' Index 8 is AÇIKLAMA; indexes 5 to 7 are the amount columns.
            .Columns(8).DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' SR is rewritten after sorting so it counts 1, 2, 3 down the screen whatever order
            ' the records were read in.
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
            ' Sets relative fill weights: 50 by default, 25 for SR, and 75 for type, tender no,
            ' description (ColumnCount-4), payment status and payment code. With 12 columns the
            ' weights are 25, 50, 75, 50, 75, 50, 50, 50, 75, 50, 75, 75.
            Dim Oran As Integer
            Oran = 25
            For i As Integer = 0 To .ColumnCount - 1
                .Columns(i).FillWeight = Oran * 2
                If i = 0 Then
                    .Columns(i).FillWeight = Oran
                End If
                If i = 2 Then
                    .Columns(i).FillWeight = Oran * 3
                End If
                If i = 4 Then
                    .Columns(i).FillWeight = Oran * 3
                End If
                If i = .ColumnCount - 4 Then
                    .Columns(i).FillWeight = Oran * 3
                End If
                If i = .ColumnCount - 2 Then
                    .Columns(i).FillWeight = Oran * 3
                End If
                If i = .ColumnCount - 1 Then
                    .Columns(i).FillWeight = Oran * 3
                End If
            Next
            If .Rows.Count > 0 Then
                BtnSec.Enabled = True
                BtnSil.Enabled = True
                BtnÖde.Enabled = True
                BtnExtre.Enabled = True
            End If
        End With
        BakiyeToplamlar()
    End Sub
    ''' <summary>
    ''' Walks the grid top to bottom keeping a cumulative debit and credit; each row's BAKİYE is
    ''' cumulative debit minus cumulative credit up to that row. For rows with debit 1,000, credit
    ''' 400 and debit 250, the balances are 1,000.00, 600.00 and 850.00. The final totals go to the
    ''' three labels and a two-slice pie chart.
    ''' </summary>
    Sub BakiyeToplamlar()
        LBLborçBakiye.Text = "0"
        LBLalacakBakiye.Text = "0"
        Dim ToplamBorç As Double = 0
        Dim ToplamAlacak As Double = 0
        Dim ToplamBakiye As Double = 0
        Dim SatırBakiye As Double = 0

        Dim vBorçTut As Double = 0
        Dim vAlacakTut As Double = 0
        With GridTeminatlar
            For i As Integer = 0 To .Rows.Count - 1
                ' Empty amount cells are written back as "0" so the conversions below never see an
                ' empty string.
                If .Rows(i).Cells(5).Value & "" = "" Then
                    .Rows(i).Cells(5).Value = "0"
                End If
                If .Rows(i).Cells(6).Value & "" = "" Then
                    .Rows(i).Cells(6).Value = "0"
                End If
                ' Parsing uses the current culture, matching the "N" text written by TeminatYükle.
                vBorçTut += Convert.ToDouble(.Rows(i).Cells(5).Value)
                vAlacakTut += Convert.ToDouble(.Rows(i).Cells(6).Value)
                SatırBakiye = vBorçTut - vAlacakTut
                .Rows(i).Cells(7).Value = SatırBakiye.ToString("N")

                ' These totals equal the running sums above, so ToplamBakiye after the last row is
                ' the last row's balance. With no rows, all three stay 0.
                ToplamBorç += CDbl(.Rows(i).Cells(5).Value)
                ToplamAlacak += CDbl(.Rows(i).Cells(6).Value)
                ToplamBakiye = ToplamBorç - ToplamAlacak

            Next
        End With

        ' The designer's series is discarded and a "TEMİNAT" series is rebuilt on every reload, so
        ' points never pile up across reloads.
        ChartTeminat.Series.Clear()
        ChartTeminat.Series.Add("TEMİNAT").IsValueShownAsLabel = True
        With ChartTeminat.Series(0)
            .CustomProperties = "PointWidth = 0.5"
            .ChartType = DataVisualization.Charting.SeriesChartType.Pie
            .LabelFormat = "###,###,###.00##"
            .IsValueShownAsLabel = True
            .LabelBackColor = Color.Transparent
            .LabelBorderColor = Color.Transparent
            .Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold)
        End With
        ' Adds two slices, total debit and total credit, each labelled with its "N" formatted
        ' amount.
        ChartTeminat.Series("TEMİNAT").Points.AddXY("BORÇ    : " & ToplamBorç.ToString("N"), ToplamBorç)
        ChartTeminat.Series("TEMİNAT").Points.AddXY("ALACAK : " & ToplamAlacak.ToString("N"), ToplamAlacak)
        LBLborçBakiye.Text = ToplamBorç.ToString("N")
        LBLalacakBakiye.Text = ToplamAlacak.ToString("N")
        LBLtoplamBakiye.Text = ToplamBakiye.ToString("N")
    End Sub
    ''' <summary>
    ''' After a Yes/No confirmation, deletes every teminatlar record with the current row's code,
    ''' then reloads. The button is enabled only when rows exist, so CurrentCell has a row.
    ''' </summary>
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        Dim xTeminatKod As String
        With GridTeminatlar
            xTeminatKod = .Rows(.CurrentCell.RowIndex).Cells(1).Value
        End With
        Dim Yanıt As Integer = MsgBox(xTeminatKod & " nolu TEMİNAT KARTI SİLİNECEK. EMİN MİSİNİZ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SİLME ONAYI")
        If Yanıt = vbYes Then
            VeriSil(xTeminatKod)
            TeminatYükle(CBoxFirma.Text)
        End If

    End Sub
    ''' <summary>
    ''' Opening a recordset on a DELETE statement runs it. No rows come back, so the recordset is
    ''' only released, not closed.
    ''' </summary>
    Sub VeriSil(xTeminatKod As String)
        Dim Sorgu = "delete from teminatlar where teminatkod='" & Replace(xTeminatKod, "'", "''") & "'"
        rs = New Recordset
        rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Opens the selected guarantee in the edit dialog. The row is taken from CurrentCell, and the
    ''' firm fields are refreshed from the combo first.
    ''' </summary>
    Private Sub BtnSec_Click(sender As Object, e As EventArgs) Handles BtnSec.Click
        Dim xTeminatKod As String
        With GridTeminatlar
            If .Rows.Count <= 0 Then
                Exit Sub
            End If
            xTeminatKod = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            FirmaKoduAyır(CBoxFirma.Text)
            TeminatGöster(xTeminatKod, FirmaKodu, FirmaAdı)
        End With
    End Sub

    ''' <summary>
    ''' Every firm change reloads the grid, including the selection made in Load.
    ''' </summary>
    Private Sub CBoxFirma_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxFirma.SelectedIndexChanged
        TeminatYükle(CBoxFirma.Text)
    End Sub

    Private Sub GridTeminatlar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridTeminatlar.CellContentClick

    End Sub

    ''' <summary>
    ''' Double-click does the same as DÜZENLE. Clicks with a negative column index (the row header
    ''' area) are ignored, and the row used is CurrentCell's, not e.RowIndex.
    ''' </summary>
    Private Sub GridTeminatlar_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridTeminatlar.CellDoubleClick
        Dim xTeminatKod As String

        With GridTeminatlar
            If .Rows.Count <= 0 Then
                Exit Sub
            End If
            If e.ColumnIndex < 0 Then
                Exit Sub
            End If
            xTeminatKod = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            FirmaKoduAyır(CBoxFirma.Text)
            TeminatGöster(xTeminatKod, FirmaKodu, FirmaAdı)
        End With
    End Sub

    Private Sub BtnÖde_Click(sender As Object, e As EventArgs) Handles BtnÖde.Click

    End Sub
    ''' <summary>
    ''' Writes the current row as a new ödemeler record and marks the guarantee paid. The steps run
    ''' in order: load the firm's IBAN and tax number, delete any payment carrying the row's old
    ''' payment code, take the first free code, insert, then stamp the status and code on the grid
    ''' row and in teminatlar. xDurum picks which amount goes into kdvdahiltutar.
    ''' </summary>
    Sub ÖdemeKartınaGönder(xÖdemeTarihi As String, xDurum As String)
        FirmaKoduAyır(CBoxFirma.Text)
        Firma_İban_Vergi_No(FirmaKodu)
        With GridTeminatlar
            ÖdenmeDurumuSil(.Rows(.CurrentCell.RowIndex).Cells(.ColumnCount - 1).Value & "")
            ' Because this runs after the delete, a code just freed can be handed out again.
            Dim xÖdemeKodu As String = ÖdemeKoduAl()
            Dim Sorgu = "select * from ödemeler"
            rs = New Recordset
            rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' The new payment's type, invoice date and invoice number come from the guarantee's
            ' type, process date and tender number; matrah, damgavergisi and ödenecektutar are set
            ' to "0".
            rs.AddNew()
            rs.Fields("ödemekodu").Value = xÖdemeKodu
            rs.Fields("ödemetürü").Value = .Rows(.CurrentCell.RowIndex).Cells(2).Value & ""
            rs.Fields("ödemetarihi").Value = xÖdemeTarihi
            rs.Fields("firmakod").Value = FirmaKodu
            rs.Fields("firmaadı").Value = FirmaAdı
            rs.Fields("firmaiban").Value = FirmaİbanNo
            rs.Fields("firmavergino").Value = FirmaVergiNo
            rs.Fields("firmafaturatarihi").Value = .Rows(.CurrentCell.RowIndex).Cells(3).Value & ""
            rs.Fields("firmafaturano").Value = .Rows(.CurrentCell.RowIndex).Cells(4).Value & ""
            rs.Fields("matrah").Value = "0"
            rs.Fields("damgavergisi").Value = "0"
            ' BORÇ takes the debit cell, ALACAK the credit cell, and BAKİYE that row's running
            ' balance, not the firm total. The values are the grid's formatted text, and any other
            ' xDurum leaves kdvdahiltutar unset.
            Select Case xDurum
                Case "BORÇ"
                    rs.Fields("kdvdahiltutar").Value = .Rows(.CurrentCell.RowIndex).Cells(5).Value & ""
                Case "ALACAK"
                    rs.Fields("kdvdahiltutar").Value = .Rows(.CurrentCell.RowIndex).Cells(6).Value & ""
                Case "BAKİYE"
                    rs.Fields("kdvdahiltutar").Value = .Rows(.CurrentCell.RowIndex).Cells(7).Value & ""
            End Select
            rs.Fields("ödenecektutar").Value = "0"
            rs.Update()
            rs.Close()
            rs = Nothing
            ÖdenmeDurumuKaydet(.Rows(.CurrentCell.RowIndex).Cells(1).Value & "", xÖdemeTarihi, xÖdemeKodu)
        End With
    End Sub
    ''' <summary>
    ''' Returns the lowest unused code of the form "ÖDM" plus five digits, probing 1, 2, 3 and so on
    ''' with one COUNT query each. With ÖDM00001 and ÖDM00002 taken, the third query finds none and
    ''' ÖDM00003 is returned. Gaps left by deleted payments are reused first.
    ''' </summary>
    Function ÖdemeKoduAl() As String
        Dim vRand As Integer = 1
        Dim vSayi As Integer
        ' The format pads to five digits, so 1 gives "00001"; numbers above 99999 simply grow
        ' longer.
        Dim Format As String = "00000.##"
        Dim vTeminatKodu As String
200:    vSayi = 0
        vTeminatKodu = "ÖDM" & vRand.ToString(Format)
        Dim Sorgu = "SELECT COUNT(*) FROM (SELECT DISTINCT ödemekodu FROM ödemeler where ödemekodu='" & vTeminatKodu & "')"
        rs0 = New Recordset
        rs0.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Val turns the count into a number. Any count above zero means the code is taken, and the
        ' label 200 loop tries the next number.
        vSayi = Val(rs0.Fields(0).Value)
        rs0.Close()
        rs0 = Nothing
        If vSayi > 0 Then
            vRand = vRand + 1
            GoTo 200
        End If
        ÖdemeKoduAl = vTeminatKodu
    End Function
    ''' <summary>
    ''' Removes every ödemeler record whose code equals xÖdemeKodu, running the statement the same
    ''' way VeriSil does.
    ''' </summary>
    Sub ÖdenmeDurumuSil(xÖdemeKodu As String)
        Dim Sorgu = "delete from ödemeler where ödemekodu='" & Replace(xÖdemeKodu, "'", "''") & "'"
        rs = New Recordset
        rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Updates the grid cells in place so the status shows "ÖDENDİ-" plus the date at once, without
    ''' a reload. It then writes the same status and payment code to every teminatlar record with
    ''' the given guarantee code.
    ''' </summary>
    Sub ÖdenmeDurumuKaydet(xCariKod As String, xÖdemeTarihi As String, xÖdemeKodu As String)
        With GridTeminatlar
            .Rows(.CurrentCell.RowIndex).Cells(.ColumnCount - 2).Value = "ÖDENDİ-" & xÖdemeTarihi
            .Rows(.CurrentCell.RowIndex).Cells(.ColumnCount - 1).Value = xÖdemeKodu
        End With
        Dim Sorgu = "select * from teminatlar where teminatkod='" & Replace(xCariKod, "'", "''") & "'"
        rs = New Recordset
        rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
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
    ''' Clears the IBAN and tax number first, so a firm code with no firma record leaves them empty.
    ''' With several matching records, the last one read wins.
    ''' </summary>
    Sub Firma_İban_Vergi_No(xFirmaKodu As String)
        FirmaİbanNo = ""
        FirmaVergiNo = ""
        Dim Sorgu = "select * from firma where kodu='" & Replace(xFirmaKodu, "'", "''") & "'"
        rs0 = New Recordset
        rs0.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            While Not rs0.EOF
                FirmaİbanNo = rs0.Fields("ibanno").Value & ""
                FirmaVergiNo = rs0.Fields("vergino").Value & ""
                rs0.MoveNext()
            End While
        End If
        rs0.Close()
        rs0 = Nothing
    End Sub
    ''' <summary>
    ''' Every close, through KAPAT or the window's X, reports OK to a caller that used ShowDialog.
    ''' </summary>
    Private Sub Frm04TeminatFirma_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnExtre_Click(sender As Object, e As EventArgs) Handles BtnExtre.Click

    End Sub

    ''' <summary>
    ''' A left or right click opens the PDF/XLS menu at the mouse position; the Click handler above
    ''' does nothing.
    ''' </summary>
    Private Sub BtnExtre_MouseClick(sender As Object, e As MouseEventArgs) Handles BtnExtre.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
            MenuYazdir.Show(MousePosition)
        End If
    End Sub
    Private Sub MenuPDF_Click(sender As Object, e As EventArgs) Handles MenuPDF.Click
        YazdırPDF()
    End Sub

    Private Sub MenuXLS_Click(sender As Object, e As EventArgs) Handles MenuXLS.Click
        YazdırXLS()
    End Sub
    ''' <summary>
    ''' These fields are shared by AddHeaderToPDF and PDF_üst_baslik. pdfDoc and pdfyazar are the
    ''' final document and the writer the page header goes into, and YazdırPDF sets pdfKlasörAdi for
    ''' AddHeaderToPDF to read.
    ''' </summary>
    Dim pdfDoc As Document
    Dim pdfyazar As pdf.PdfWriter
    Dim arial As pdf.BaseFont
    Dim font0, font1, font2, font3, font4 As Font
    Dim cb As pdf.PdfContentByte
    Dim txt As Phrase
    Dim pdfKlasörAdi As String
    ''' <summary>
    ''' Two-pass PDF export. The first pass writes only the data rows to a temporary teminatN.pdf.
    ''' AddHeaderToPDF then copies each page under a per-page title block and column header into the
    ''' final file, and the temporary file is deleted.
    ''' </summary>
    Sub YazdırPDF()
        On Error GoTo Hata
        Me.Cursor = Cursors.WaitCursor
        pdfKlasörAdi = "Teminatlar"
        KlasörOlustur(pdfKlasörAdi)
        Dim varSayı As Integer = 0
        Dim vDosya As String = "teminat"
        Dim pdfKayıt As String
10:
        ' Finds the first free name: if teminat0.pdf and teminat1.pdf already exist in the folder
        ' under the startup path, teminat2.pdf is used.
        pdfKayıt = Application.StartupPath & "\" & pdfKlasörAdi & "\" & vDosya & varSayı & ".pdf"
        If System.IO.File.Exists(pdfKayıt) = True Then
            varSayı = varSayı + 1
            GoTo 10
        End If
        ' Landscape A4 with a 115-point top margin. The body rows start that far down, leaving
        ' room for the title block and header row that are drawn above them on the final pages.
        Dim pdfDoc As New Document(PageSize.A4.Rotate, 20, 20, 115, 20)
        Dim pdfAkış As New FileStream(pdfKayıt, FileMode.Create)
        Dim PdfYaz As pdf.PdfWriter = PdfWriter.GetInstance(pdfDoc, pdfAkış)
        Dim bfTimes As pdf.BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        ' ArialFont5, built on Tahoma at 7 points, is the only font used for body cells.
        Dim ArialFont1 As New Font(bfTimes, 9, iTextSharp.text.Font.BOLD)
        Dim ArialFont5 As New Font(bfTimes, 7, iTextSharp.text.Font.NORMAL)
        If pdfDoc.IsOpen() = False Then
            pdfDoc.Open()
        End If
        Dim XSatirMetin As String = ""
        Dim pc1 = New pdf.PdfPCell(New Phrase(XSatirMetin, ArialFont1))
        Dim Ksutunsayisi As Integer = GridTeminatlar.ColumnCount
        Dim Ptablo = New pdf.PdfPTable(Ksutunsayisi)
        Ptablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Ptablo.LockedWidth = True
        ' Relative widths are 2 for SR, 5 for the last-but-one column, 3 for the last and 4 for
        ' all others. With 12 columns the sum is 46, so on the 802-point table SR gets about 35
        ' points and each 4-unit column about 70. PDF_üst_baslik repeats this rule so its header
        ' cells line up with these columns.
        Dim sütunGenişlikleri(Ksutunsayisi - 1) As Integer
        Dim j As Integer
        For j = 0 To Ksutunsayisi - 1
            If j = 0 Then
                sütunGenişlikleri(j) = 2
            ElseIf j = Ksutunsayisi - 2 Then
                sütunGenişlikleri(j) = 5
            ElseIf j = Ksutunsayisi - 1 Then
                sütunGenişlikleri(j) = 3
            Else
                sütunGenişlikleri(j) = 4
            End If
        Next
        Ptablo.SetWidths(sütunGenişlikleri)
        Dim i, k As Integer
        With GridTeminatlar
            For i = 0 To .Rows.Count - 1
                For k = 0 To .ColumnCount - 1
                    ' Amount columns are reparsed, reformatted with two decimals and digit
                    ' grouping, and right-aligned (2). Other cells are copied as text and
                    ' left-aligned (0).
                    If k = 5 Or k = 6 Or k = 7 Then
                        XSatirMetin = FormatNumber(CDbl(.Rows(i).Cells(k).Value), 2, , , TriState.True)
                        pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_RIGHT
                        pc1 = New pdf.PdfPCell(New Phrase(XSatirMetin, ArialFont5))
                        pc1.VerticalAlignment = pdf.PdfPCell.ALIGN_MIDDLE
                        pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_RIGHT
                    Else
                        XSatirMetin = .Rows(i).Cells(k).Value & ""
                        pc1 = New pdf.PdfPCell(New Phrase(XSatirMetin, ArialFont5))
                        pc1.VerticalAlignment = pdf.PdfPCell.ALIGN_MIDDLE
                        pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_LEFT
                    End If

                    pc1.MinimumHeight = 22
                    pc1.BorderWidth = 0.3
                    Ptablo.AddCell(pc1)
                Next
            Next
        End With
        ' The table has no header row of its own. Page breaks fall where iTextSharp splits it, and
        ' each page gets its header in the second pass.
        pdfDoc.Add(Ptablo)
        pdfDoc.Close()
        ' Once the final file is built, the temporary data-only file is deleted.
        AddHeaderToPDF(pdfKayıt)
        If IO.File.Exists(pdfKayıt) Then
            IO.File.Delete(pdfKayıt)
        End If
        Me.Cursor = Cursors.Default
        Exit Sub
' Errors anywhere above jump here: the file is closed, the error passed to RealHata and the
' cursor reset.
Hata:
        If Not pdfAkış Is Nothing Then pdfAkış.Close()
        RealHata(Err.Number, Err.Description)
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Dsy keeps its value between exports for the life of the form, so the search for a free
    ''' teminat-N.pdf name resumes from the last number used.
    ''' </summary>
    Dim Dsy As Integer
    ''' <summary>
    ''' Builds the final statement from the temporary file KayıtDosyaAdi. For each of its n pages it
    ''' writes the header block through PDF_üst_baslik, draws the imported page over the same page,
    ''' then starts a new page. The result is opened either directly or after the image-stamping
    ''' branch.
    ''' </summary>
    Sub AddHeaderToPDF(KayıtDosyaAdi As String)
        Dim i = 0
        Dim r As pdf.PdfReader = Nothing
        Dim n As Integer = 0
        Dim cb As pdf.PdfContentByte = Nothing
        Dim page As pdf.PdfImportedPage = Nothing
        Dim rotation As Integer = 0
        Dim PdfDosya As String = "teminat" & "-"
        Dim pdfKayıt As String
6:
        ' Uses the same name search as YazdırPDF but with a hyphen, so the final teminat-N.pdf
        ' never shares a name with the temporary teminatN.pdf.
        pdfKayıt = Application.StartupPath & "\" & pdfKlasörAdi & "\" & PdfDosya & Dsy & ".pdf"
        If IO.File.Exists(pdfKayıt) = True Then
            Dsy = Dsy + 1
            GoTo 6
        End If
        KurumBilgileriYükleme()
        r = New pdf.PdfReader(KayıtDosyaAdi)
        n = r.NumberOfPages
        ' Margins here are 20 all round. The header tables flow from the top margin, while the
        ' imported page is drawn at the page origin, and its own 115-point top margin keeps its
        ' rows below them.
        pdfDoc = New Document(PageSize.A4.Rotate, 20, 20, 20, 20)
        ' The name search above always picks a name that does not yet exist, so OpenOrCreate
        ' creates a new file here.
        pdfyazar = pdf.PdfWriter.GetInstance(pdfDoc, New FileStream(pdfKayıt, FileMode.OpenOrCreate))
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
        ' cb is the writer's direct content, which is drawn over any flowing content added with
        ' pdfDoc.Add.
        cb = pdfyazar.DirectContent
        For j = 1 To n
            'üst başlık oluşturuluyor

            PDF_üst_baslik(n)

            If (n >= j) Then
                i = j
                page = pdfyazar.GetImportedPage(r, i)
                rotation = r.GetPageRotation(i)
                ' Rotated source pages are placed with a transform matrix that turns them back
                ' upright. Rotation 90 uses the page height as the vertical offset, and 270 uses
                ' width+60 and -30; unrotated pages go at the origin.
                If rotation = 90 Then
                    cb.AddTemplate(page, 0, -1.0F, 1.0F, 0, 0, r.GetPageSizeWithRotation(i).Height)
                ElseIf rotation = 270 Then
                    cb.AddTemplate(page, 0, 1.0F, -1.0F, 0, r.GetPageSizeWithRotation(i).Width + 60, -30)
                Else
                    cb.AddTemplate(page, 0, 0)
                End If
            End If
            ' Starting a new page after each one keeps one source page per output page, and the
            ' next PDF_üst_baslik call writes onto that fresh page.
            pdfDoc.NewPage()
        Next
        r.Close()
        pdfDoc.Close()
        ' When DemoBoolean is False, the result is copied to caridemorapor.pdf with ctk.jpg drawn
        ' beneath the text of every page. Otherwise the teminat-N.pdf file is opened as it is.
        If DemoBoolean = False Then
            Dim DosyaAdı As String
            Dim ctkResimYolu As String = Application.StartupPath & "\ctk.jpg"
            DosyaAdı = Application.StartupPath & "\caridemorapor.pdf"
            ' Without ctk.jpg, a message is shown, the teminat-N.pdf file is deleted and the
            ' export stops before the file is opened for stamping.
            If System.IO.File.Exists(ctkResimYolu) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If System.IO.File.Exists(pdfKayıt) Then
                    System.IO.File.Delete(pdfKayıt)
                End If
                Exit Sub
            End If
            ' Dosyaları belirtilen yollara göre açıyoruz 
            Dim fileMain As pdf.PdfReader = New iTextSharp.text.pdf.PdfReader(pdfKayıt)
            ' Sayfa boyutuna sahibiz 
            Dim mediaBox As iTextSharp.text.Rectangle = fileMain.GetPageSizeWithRotation(1)
            Dim damgaAkış As New System.IO.FileStream(DosyaAdı, System.IO.FileMode.Create)
            Dim writer As pdf.PdfStamper = New iTextSharp.text.pdf.PdfStamper(fileMain, damgaAkış)

            Dim img As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(ctkResimYolu)
            ' An image larger than the page is scaled to fit and centred, with "scale" and "left"
            ' holding the x and y offsets. For an 842x595 page and a 1000x500 image the fit factor
            ' is 0.842, giving 842x421 placed at (0, 87).
            If img.Width > mediaBox.Width OrElse img.Height > mediaBox.Height Then
                Dim scale As Single
                img.ScaleToFit(mediaBox.Width, mediaBox.Height)
                scale = (mediaBox.Width - img.ScaledWidth) / 2
                Dim left As Single = (mediaBox.Height - img.ScaledHeight) / 2
                img.SetAbsolutePosition(scale, left)
            Else
                ' mediabox.GetLeft(Sol) ve (mediabox.GetRight sağ) ikisi arasındaki değeri alıyoruz ,  img.SetAbsolutePosition için.., 
                ' mediabox.GetButtom(alt) ve (mediabox.GetTop üst ) ikisiarasındaki değeri alıyoruz  img.SetAbsolutePosition için..,  
                Dim scale As Single
                ' An image that already fits keeps its size and is centred the same way.
                scale = (mediaBox.Width - img.Width) / 2
                Dim left As Single = (mediaBox.Height - img.Height) / 2
                img.SetAbsolutePosition(scale, left)
            End If
            Dim r1 As Integer
            r1 = fileMain.NumberOfPages
            Dim i1 As Integer
            ' GetUnderContent places the image beneath each page's existing text.
            For i1 = 1 To r1
                ' sayfa sayısı kadar imaj alta eklenir, metinle çakışmayı önler
                Dim cb1 As iTextSharp.text.pdf.PdfContentByte = writer.GetUnderContent(i1)
                cb1.AddImage(img)
            Next
            writer.Close()
            ' The stamper leaves the file it wrote open, and the next report rewrites that file.
            damgaAkış.Close()
            r.Close()

            ' Only caridemorapor.pdf remains, and Process.Start opens it with the default PDF
            ' viewer.
            If System.IO.File.Exists(pdfKayıt) = True Then
                System.IO.File.Delete(pdfKayıt)
            End If
            Process.Start(DosyaAdı)
        Else
            Process.Start(pdfKayıt)
        End If
    End Sub
    ''' <summary>
    ''' Writes the per-page top part onto the current page of pdfDoc: a 5-column summary table, a
    ''' header row matching the body columns, and a "Sayfa p / n" footer. The summary holds the
    ''' title, institution, firm, the three total labels and a chart picture. It reads live control
    ''' text, so the PDF shows what the form shows at export time.
    ''' </summary>
    Private Sub PDF_üst_baslik(xSayfaSayısı As Integer)
        Dim arialBase As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim FontT As Font = New Font(arialBase, 14, iTextSharp.text.Font.BOLD)
        Dim FontK As Font = New Font(arialBase, 8, iTextSharp.text.Font.BOLD)
        Dim FontS As Font = New Font(arialBase, 7, iTextSharp.text.Font.BOLD)
        Dim ilkh As Integer = 20
        Dim renk As BaseColor = New BaseColor(Drawing.Color.LightGreen)
        Dim oMStream As New MemoryStream()
        ' The on-screen pie chart is saved as JPEG into memory and embedded, scaled to fit 99x99
        ' points.
        ChartTeminat.SaveImage(oMStream, DataVisualization.Charting.ChartImageFormat.Jpeg)
        Dim grafik = Image.GetInstance(oMStream.GetBuffer())
        grafik.ScaleToFit(99, 99)
        grafik.Border = iTextSharp.text.Rectangle.BOX
        grafik.BorderColor = BaseColor.BLACK
        Dim Ptablo = New pdf.PdfPTable(5)
        Ptablo.SpacingAfter = 2
        Ptablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Ptablo.SpacingBefore = 3
        Ptablo.LockedWidth = True
        ' Relative widths are 3:14:2:2:2, summing to 23. On the 802-point table that gives about
        ' 105 points for the first column, 488 for the second and 70 for each of the last three.
        Dim FirmaWidths(4) As Single
        FirmaWidths(0) = 3.0
        FirmaWidths(1) = 14.0
        FirmaWidths(2) = 2.0
        FirmaWidths(3) = 2.0
        FirmaWidths(4) = 2.0

        Ptablo.SetWidths(FirmaWidths)
        ' Row one holds the title spanning the first two columns, the debit label and amount, then
        ' the chart cell, which spans the following rows in the last column.
        Dim pc1 = New pdf.PdfPCell(New Phrase("T E M İ N A T     E X T R E", FontT))
        pc1.VerticalAlignment = pdf.PdfPCell.ALIGN_MIDDLE
        pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_CENTER
        pc1.BorderWidth = 0
        pc1.Colspan = 2
        pc1.MinimumHeight = ilkh
        Ptablo.AddCell(pc1)
        pc1 = New pdf.PdfPCell(New Phrase(LBL1.Text, FontK))
        pc1.VerticalAlignment = pdf.PdfPCell.ALIGN_MIDDLE
        pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_LEFT
        pc1.BorderWidth = 0
        pc1.MinimumHeight = ilkh
        Ptablo.AddCell(pc1)
        pc1 = New pdf.PdfPCell(New Phrase(LBLborçBakiye.Text, FontK))
        pc1.VerticalAlignment = pdf.PdfPCell.ALIGN_MIDDLE
        pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_RIGHT
        pc1.BorderWidth = 0
        pc1.MinimumHeight = ilkh
        Ptablo.AddCell(pc1)

        Dim Pc2 As New PdfPCell(grafik)
        Pc2.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        Pc2.HorizontalAlignment = pdf.PdfPCell.ALIGN_RIGHT
        Pc2.Rowspan = 4
        Pc2.BorderWidth = 0
        Pc2.MinimumHeight = ilkh
        Ptablo.AddCell(Pc2)
        ' Row two holds "KURUM :" with KurumAdı, then the credit label and amount; the fifth
        ' column is taken by the chart.
        Yazi = "KURUM :"
        pc1 = New pdf.PdfPCell(New Phrase(Yazi, FontK))
        pc1.VerticalAlignment = pdf.PdfPCell.ALIGN_MIDDLE
        pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_LEFT
        pc1.BorderWidth = 0
        pc1.MinimumHeight = ilkh
        Ptablo.AddCell(pc1)
        Yazi = KurumAdı
        pc1 = New pdf.PdfPCell(New Phrase(Yazi, FontK))
        pc1.VerticalAlignment = pdf.PdfPCell.ALIGN_MIDDLE
        pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_LEFT
        pc1.BorderWidth = 0
        pc1.MinimumHeight = ilkh
        Ptablo.AddCell(pc1)
        pc1 = New pdf.PdfPCell(New Phrase(LBL2.Text, FontK))
        pc1.VerticalAlignment = pdf.PdfPCell.ALIGN_MIDDLE
        pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_LEFT
        pc1.BorderWidth = 0
        pc1.MinimumHeight = ilkh
        Ptablo.AddCell(pc1)
        pc1 = New pdf.PdfPCell(New Phrase(LBLalacakBakiye.Text, FontK))
        pc1.VerticalAlignment = pdf.PdfPCell.ALIGN_MIDDLE
        pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_RIGHT
        pc1.BorderWidth = 0
        pc1.MinimumHeight = ilkh
        Ptablo.AddCell(pc1)
        ' Row three holds the firm's combo text, then the balance label and amount.
        pc1 = New pdf.PdfPCell(New Phrase("AİT OLDUĞU FİRMA : ", FontK))
        pc1.VerticalAlignment = pdf.PdfPCell.ALIGN_MIDDLE
        pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_LEFT
        pc1.BorderWidth = 0
        pc1.MinimumHeight = ilkh
        Ptablo.AddCell(pc1)
        pc1 = New pdf.PdfPCell(New Phrase(CBoxFirma.Text, FontK))
        pc1.VerticalAlignment = pdf.PdfPCell.ALIGN_MIDDLE
        pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_LEFT
        pc1.BorderWidth = 0
        pc1.MinimumHeight = ilkh
        Ptablo.AddCell(pc1)
        pc1 = New pdf.PdfPCell(New Phrase(LBL3.Text, FontK))
        pc1.VerticalAlignment = pdf.PdfPCell.ALIGN_MIDDLE
        pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_LEFT
        pc1.BorderWidth = 0
        pc1.MinimumHeight = ilkh
        Ptablo.AddCell(pc1)
        pc1 = New pdf.PdfPCell(New Phrase(LBLtoplamBakiye.Text, FontK))
        pc1.VerticalAlignment = pdf.PdfPCell.ALIGN_MIDDLE
        pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_RIGHT
        pc1.BorderWidth = 0
        pc1.MinimumHeight = ilkh
        Ptablo.AddCell(pc1)

        pdfDoc.Add(Ptablo)

        Dim i As Integer
        Dim Ksutunsayisi As Integer = GridTeminatlar.ColumnCount
        Dim Ptablo1 = New pdf.PdfPTable(Ksutunsayisi)
        Ptablo1.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Ptablo1.LockedWidth = True
        ' Uses the same width rule as the body table in YazdırPDF, so header cells sit above their
        ' data columns.
        Dim sütunGenişlikleri(Ksutunsayisi - 1) As Integer
        Dim j As Integer
        For j = 0 To Ksutunsayisi - 1
            If j = 0 Then
                sütunGenişlikleri(j) = 2
            ElseIf j = Ksutunsayisi - 2 Then
                sütunGenişlikleri(j) = 5
            ElseIf j = Ksutunsayisi - 1 Then
                sütunGenişlikleri(j) = 3
            Else
                sütunGenişlikleri(j) = 4
            End If
        Next
        Ptablo1.SetWidths(sütunGenişlikleri)
        With GridTeminatlar
            For i = 0 To .ColumnCount - 1
                ' Header text comes from the bound grid columns, which carry the DataTable column
                ' names.
                Yazi = .Columns(i).HeaderText
                pc1 = New pdf.PdfPCell(New Phrase(Yazi, FontS))
                pc1.VerticalAlignment = pdf.PdfPCell.ALIGN_MIDDLE
                pc1.HorizontalAlignment = pdf.PdfPCell.ALIGN_CENTER
                ' Header cells are 28 points high (20 x 1.4) on a light green background.
                pc1.MinimumHeight = ilkh * 1.4
                pc1.BorderWidth = 0.3
                pc1.BackgroundColor = renk
                Ptablo1.AddCell(pc1)
            Next
        End With
        pdfDoc.Add(Ptablo1)
        Dim altsayfamet As String
        ' pdfyazar.PageNumber is the page being written and xSayfaSayısı is the source page count,
        ' e.g. "Sayfa 2 / 3".
        altsayfamet = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        Dim arial As pdf.BaseFont = pdf.BaseFont.CreateFont(pdf.BaseFont.HELVETICA, pdf.BaseFont.CP1252, pdf.BaseFont.NOT_EMBEDDED)
        cb = pdfyazar.DirectContent
        Dim placeHolder As pdf.PdfTemplate = cb.CreateTemplate(100, 100)
        Dim placeHolderCount As pdf.PdfTemplate = cb.CreateTemplate(10, 10)
        ' The footer is written as direct text 60 points in from the right edge and 10 above the
        ' bottom, in 8-point Helvetica.
        Dim x As Single = pdfDoc.PageSize.GetRight(60)
        Dim y As Single = pdfDoc.PageSize.GetBottom(10)
        cb.BeginText()
        cb.SetFontAndSize(arial, 8)
        cb.SetTextMatrix(x, y)
        cb.ShowText(altsayfamet)
        cb.EndText()
        Dim len As Single = arial.GetWidthPoint(altsayfamet, 8)
        cb.AddTemplate(placeHolderCount, x + len, y)
    End Sub
    ''' <summary>
    ''' Builds the statement in a new, visible Excel workbook: three summary rows, a bordered header
    ''' row on row 5, and one row per grid row from row 6. The workbook is left open and unsaved for
    ''' the user.
    ''' </summary>
    Sub YazdırXLS()
        On Error GoTo Hata
        ' When DemoBoolean is False, the export stops with a message before Excel is started.
        If DemoBoolean = False Then
            MsgBox("Programı DEMO olarak çalıştırdığınız için EXCEL' e aktarma işlemi iptal edildi.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If
        Dim xSayfaBasligi As String

        xSayfaBasligi = "cari-extre-"
        Dim txt As String
        Dim DosyaYol As String
        txt = ""

        Me.Cursor = Cursors.WaitCursor
        KurumBilgileriYükleme()
        DosyaYol = Application.StartupPath
        Dim x1app As New Excel.Application
        Dim x1kitap As Excel.Workbook = x1app.Workbooks.Add
        Dim x1sheet As Excel.Worksheet = x1kitap.Worksheets(1)
        x1sheet.Cells.Select()
        x1sheet.Cells.Font.Size = 8
        Dim Ksutunsayisi As Integer = GridTeminatlar.ColumnCount
        With x1sheet.PageSetup
            .LeftHeader = ""
            .CenterHeader = ""
            .RightHeader = ""
            .LeftFooter = ""
            .CenterFooter = ""
            .RightFooter = ""
            ' Margins are in inches, as Excel's PageSetup takes them, and the page is landscape A4
            ' at 100% zoom.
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
        Dim x1satır As Integer = 1
        Dim x1Sutun As Integer = 1
        Dim x1Metin As String
        x1Metin = "T E M İ N A T     E X T R E"
        ' The summary rows keep the last three columns for labels and amounts. With 12 columns the
        ' title spans A to I, the label J to K and the amount L, and rows two and three use the
        ' same split.
        With x1sheet.Range(x1sheet.Cells(x1satır, 1), x1sheet.Cells(x1satır, Ksutunsayisi - 3))
            .Merge()
            .Value = x1Metin
            .WrapText = True
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Font.Bold = True
            .Font.Size = 11
        End With
        With x1sheet.Range(x1sheet.Cells(x1satır, Ksutunsayisi - 2), x1sheet.Cells(x1satır, Ksutunsayisi - 1))
            .Merge()
            .Value = LBL1.Text
            .WrapText = True
            .Font.Size = 8
        End With
        With x1sheet.Range(x1sheet.Cells(x1satır, Ksutunsayisi), x1sheet.Cells(x1satır, Ksutunsayisi))
            .Merge()
            .Value = LBLborçBakiye.Text
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With

        x1satır += 1
        ' Row two puts "Kurum Adı :" in A:B and KurumAdı from C up to the column before the
        ' labels.
        With x1sheet.Range(x1sheet.Cells(x1satır, 1), x1sheet.Cells(x1satır, 2))
            .Merge()
            .Value = "Kurum Adı :"
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With
        x1Metin = KurumAdı
        With x1sheet.Range(x1sheet.Cells(x1satır, 3), x1sheet.Cells(x1satır, Ksutunsayisi - 3))
            .Merge()
            .Value = x1Metin
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With
        With x1sheet.Range(x1sheet.Cells(x1satır, Ksutunsayisi - 2), x1sheet.Cells(x1satır, Ksutunsayisi - 1))
            .Merge()
            .Value = LBL2.Text
            .WrapText = True
            .Font.Size = 8
        End With
        With x1sheet.Range(x1sheet.Cells(x1satır, Ksutunsayisi), x1sheet.Cells(x1satır, Ksutunsayisi))
            .Merge()
            .Value = LBLalacakBakiye.Text
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With

        x1satır += 1
        ' Row three puts the firm text from the combo in the same layout.
        With x1sheet.Range(x1sheet.Cells(x1satır, 1), x1sheet.Cells(x1satır, 2))
            .Merge()
            .Value = "Firma Adı :"
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With
        x1Metin = CBoxFirma.Text
        With x1sheet.Range(x1sheet.Cells(x1satır, 3), x1sheet.Cells(x1satır, Ksutunsayisi - 3))
            .Merge()
            .Value = x1Metin
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With
        With x1sheet.Range(x1sheet.Cells(x1satır, Ksutunsayisi - 2), x1sheet.Cells(x1satır, Ksutunsayisi - 1))
            .Merge()
            .Value = LBL3.Text
            .WrapText = True
            .Font.Size = 8
        End With
        With x1sheet.Range(x1sheet.Cells(x1satır, Ksutunsayisi), x1sheet.Cells(x1satır, Ksutunsayisi))
            .Merge()
            .Value = LBLtoplamBakiye.Text
            .WrapText = True
            .Font.Bold = True
            .Font.Size = 8
        End With
        ' One blank row is left, so the header row is row 5.
        x1satır += 2
        x1Metin = ""
        x1Sutun = 1
        With GridTeminatlar
            For i = 0 To .ColumnCount - 1
                x1Metin = .Columns(i).HeaderText
                With x1sheet.Range(x1sheet.Cells(x1satır, i + 1), x1sheet.Cells(x1satır, i + 1))
                    .Value = x1Metin
                    .Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                    .HorizontalAlignment = Excel.Constants.xlCenter
                    .VerticalAlignment = Excel.Constants.xlCenter
                    .WrapText = True
                    .Font.Bold = True
                    ' Setting RowHeight on a single cell sets the whole header row to 40 points.
                    .RowHeight = 40
                End With
            Next
            x1satır += 1
            For k = 0 To .Rows.Count - 1
                For x1Sutun = 0 To .ColumnCount - 1
                    With x1sheet.Range(x1sheet.Cells(x1satır, x1Sutun + 1), x1sheet.Cells(x1satır, x1Sutun + 1))
                        ' Each value is turned into text before it is written, so dates and
                        ' amounts arrive as the grid's text.
                        x1Metin = GridTeminatlar.Rows(k).Cells(x1Sutun).Value
                        .Value = x1Metin
                        .Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                    End With
                Next
                x1satır += 1
            Next
        End With
        x1satır += 1
        ' Column widths are fitted after all values are in.
        x1sheet.Columns.AutoFit()
        x1satır += 3
50:
        ' Zoom, maximise and visibility are set last so Excel appears only once the sheet is
        ' complete.
        x1app.ActiveWindow.Zoom = 150
        x1app.WindowState = Excel.XlWindowState.xlMaximized
        x1sheet.Range("A1").Select()
        x1kitap.Application.Visible = True
100:
        Me.Cursor = Cursors.Default
        Exit Sub
' Errors jump here, and the cursor is reset after RealHata.
Hata:
        RealHata(Err.Number, Err.Description)
        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' In full-row selection, gives a selected column header the normal header background, so the
    ''' header does not take the selection colour.
    ''' </summary>
    Private Sub GridTeminatlar_ColumnStateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnStateChangedEventArgs) Handles GridTeminatlar.ColumnStateChanged
        Dim grid As DataGridView = CType(sender, DataGridView)

        If grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = grid.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' A left or right click opens the BORÇ/ALACAK/BAKİYE menu at the mouse position.
    ''' </summary>
    Private Sub BtnÖde_MouseClick(sender As Object, e As MouseEventArgs) Handles BtnÖde.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Or e.Button = Windows.Forms.MouseButtons.Right Then
            MenüÖdemeGönder.Show(MousePosition)
        End If
    End Sub

    ''' <summary>
    ''' Refuses a row whose status (last-but-one column) has "ÖDENDİ" as its first six characters.
    ''' Otherwise it asks for a payment date in Frm02ÖdemeKartınaGönder and, on OK, sends the row's
    ''' debit amount.
    ''' </summary>
    Private Sub BORÇToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BORÇToolStripMenuItem.Click
        With GridTeminatlar
            If Mid(.Rows(.CurrentCell.RowIndex).Cells(.ColumnCount - 2).Value, 1, 6) = "ÖDENDİ" Then
                MsgBox("Seçili kart daha önce ÖDEME KARTINA aktarılmış.", MsgBoxStyle.Critical, "UYARI")
                Exit Sub
            End If

            Dim ÖdemeGönderForm As New Frm02ÖdemeKartınaGönder
            Dim result As DialogResult = ÖdemeGönderForm.ShowDialog()
            If result = DialogResult.OK Then
                ÖdemeKartınaGönder(ÖdemeGönderForm.ÖdemeTarihi, "BORÇ")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same check and dialog as BORÇ, but sends the row's credit amount.
    ''' </summary>
    Private Sub ALACAKToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ALACAKToolStripMenuItem.Click
        With GridTeminatlar
            If Mid(.Rows(.CurrentCell.RowIndex).Cells(.ColumnCount - 2).Value, 1, 6) = "ÖDENDİ" Then
                MsgBox("Seçili kart daha önce ÖDEME KARTINA aktarılmış.", MsgBoxStyle.Critical, "UYARI")
                Exit Sub
            End If
            Dim ÖdemeGönderForm As New Frm02ÖdemeKartınaGönder
            Dim result As DialogResult = ÖdemeGönderForm.ShowDialog()
            If result = DialogResult.OK Then
                ÖdemeKartınaGönder(ÖdemeGönderForm.ÖdemeTarihi, "ALACAK")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same check and dialog, but sends the row's running balance from the BAKİYE column.
    ''' </summary>
    Private Sub BAKİYEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BAKİYEToolStripMenuItem.Click
        With GridTeminatlar
            If Mid(.Rows(.CurrentCell.RowIndex).Cells(.ColumnCount - 2).Value, 1, 6) = "ÖDENDİ" Then
                MsgBox("Seçili kart daha önce ÖDEME KARTINA aktarılmış.", MsgBoxStyle.Critical, "UYARI")
                Exit Sub
            End If
            Dim ÖdemeGönderForm As New Frm02ÖdemeKartınaGönder
            Dim result As DialogResult = ÖdemeGönderForm.ShowDialog()
            If result = DialogResult.OK Then
                ÖdemeKartınaGönder(ÖdemeGönderForm.ÖdemeTarihi, "BAKİYE")
            End If
        End With
    End Sub
End Class
