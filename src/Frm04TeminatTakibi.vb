Imports ADODB
Imports PswNET
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports System.Drawing.Imaging

''' <summary>
''' Loads every firm from the firma table into the grid and sums each firm's guarantee debits and
''' credits from teminatlar. The chart is rebuilt from the grid so that chart point index equals
''' grid row index, which is what the highlight colouring relies on. Print choices made in a dialog
''' then drive an Excel export, a table PDF or a chart PDF. Both PDF paths write an intermediate
''' file, then re-import it into a final file that carries the header and page numbers.
''' </summary>
Public Class Frm04TeminatTakibi
    ''' <summary>
    ''' FirmaKodu is set by Düzenle from the current row. FirmaYükle reads it after a reload to
    ''' reselect the same firm. On the first load it is empty, so the first row stays selected.
    ''' </summary>
    Dim FirmaKodu, FirmaAdı As String
    ''' <summary>
    ''' These are copied from the print dialog in BtnYazdır_Click before any export runs.
    ''' RaporTabloSecimi "1" exports all rows, "5" only rows with a debit above zero, and "6" only
    ''' rows with a credit above zero. Any other value produces only headers and zero totals.
    ''' </summary>
    Dim RaporTabloSecimi, RaporSecimi, RaporGrafikSecimi, Durum As String
    ''' <summary>
    ''' When True, every export skips rows whose balance cell converts to zero.
    ''' </summary>
    Dim BakiyeSıfır As Boolean
    Dim Yazi As String
    ''' <summary>
    ''' These fields are used only by AddHeaderToPDF and PDF_üst_baslik. YazdırPDF and
    ''' YazdırPDFgrafik declare locals with the same names, so their intermediate documents never
    ''' touch these fields.
    ''' </summary>
    Dim pdfDoc As Document
    Dim pdfyazar As PdfWriter
    Dim arial As BaseFont
    Dim font0, font1, font2, font3, font4 As iTextSharp.text.Font
    Dim cb As PdfContentByte
    ''' <summary>
    ''' The folder name and numbering counter are set by YazdırPDF and read again by AddHeaderToPDF,
    ''' which continues counting from Dsy when it names the final file.
    ''' </summary>
    Dim pdfKlasörAdi As String
    Dim Dsy As Integer

    ''' <summary>
    ''' Sizes the form from the primary screen, then loads the data and places the search box over
    ''' the name header.
    ''' </summary>
    Private Sub Frm04TeminatTakibi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon

        Dim ekranGenişlik As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Dim ekranYükseklik As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height

        ' The integer conversion rounds the Double results. On a 1920x1080 screen this gives
        ' 1920-213.33=1707 by 1080-216=864, at location (107, 108). The form is maximized right
        ' after, so these bounds only apply once the user restores the window.
        Me.Size = New Size(ekranGenişlik - (ekranGenişlik / 9), ekranYükseklik - (ekranYükseklik / 5))
        Me.Location = New Point(ekranGenişlik / 18, ekranYükseklik / 10)
        ' The chart takes two fifths of the form width; the Resize handler keeps this ratio.
        Chart1.Width = Me.Width * 2 / 5
        WindowState = FormWindowState.Maximized

        ' FirmaYükle must run before TxtDüzenle, because the header rectangle of column 2 is
        ' measured from the filled grid.
        FirmaYükle()
        TxtDüzenle()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lays TxtArama over the header cell of the firm-name column so the header itself works as the
    ''' filter box. The call is repeated on every cell paint, so the box follows column width
    ''' changes.
    ''' </summary>
    Sub TxtDüzenle()
        With GridFirmalar
            Dim Sütun As Integer = 1
            Dim Yer As New Point
            Dim Büyüklük As New Size

            Sütun = 2
            ' GetColumnDisplayRectangle is relative to the grid, so the grid's own location is
            ' added. For example, a header starting at x=110 in a grid placed at (0,58) puts the
            ' box at (110,60).
            Yer = .GetColumnDisplayRectangle(Sütun, False).Location
            Yer.X = Yer.X + .Location.X
            Yer.Y = Yer.Y + .Location.Y + 2

            ' The box is 4 points shorter than the header and moved down by 2, so it sits inside
            ' the header borders rather than covering them.
            Büyüklük.Height = .Columns(Sütun).HeaderCell.Size.Height - 4
            Büyüklük.Width = .Columns(Sütun).HeaderCell.Size.Width

            With TxtArama
                .Location = Yer
                .Size = Büyüklük
                .Visible = True
            End With
        End With

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the firma table. For each firm it queries debit and credit totals,
    ''' then derives the balance and sorts by name. After sorting it renumbers the rows, rebuilds
    ''' the chart and restores the selection.
    ''' </summary>
    Sub FirmaYükle()
        With GridFirmalar
            .Rows.Clear()
            ' The show button stays disabled until at least one row exists, so Düzenle is never
            ' reached from it with no current cell.
            BtnDüzenle.Enabled = False
            Dim Sorgu As String = "select * from firma"
            rs = New ADODB.Recordset
            rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' EOF and BOF both true means an empty table: the grid stays empty and the chart ends
            ' with no points.
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Dim NSıra As Integer
                While rs.EOF = False
                    NSıra = .Rows.Count + 1
                    .Rows.Add(NSıra.ToString)
                    .Rows(NSıra - 1).Cells(1).Value = rs.Fields("kodu").Value & ""
                    .Rows(NSıra - 1).Cells(2).Value = rs.Fields("adi").Value & ""
                    ' The code in column 1 is passed to two separate parameterized queries, one
                    ' summing debits and one summing credits. Both results are stored as
                    ' "N"-formatted text.
                    .Rows(NSıra - 1).Cells(3).Value = BorcGöster(.Rows(NSıra - 1).Cells(1).Value & "").ToString("N")
                    .Rows(NSıra - 1).Cells(4).Value = AlacakGöster(.Rows(NSıra - 1).Cells(1).Value & "").ToString("N")
                    ' The balance is debit minus credit, recovered from the formatted text with
                    ' the current culture. For example, a debit of 1,500.00 and a credit of 400.00
                    ' give 1,100.00. A negative result means credits exceed debits.
                    .Rows(NSıra - 1).Cells(5).Value = (CDbl(.Rows(NSıra - 1).Cells(3).Value & "") - CDbl(.Rows(NSıra - 1).Cells(4).Value & "")).ToString("N")
                    NSıra = NSıra + 1
                    rs.MoveNext()
                End While
            End If
            rs.Close() : rs = Nothing
            ' Sorting by firm name moves rows away from their load order, so the SR numbers
            ' written during the load are rewritten below.
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)

            For I As Integer = 0 To .Rows.Count - 1
                .Rows(I).Cells(0).Value = I + 1
            Next
            GrafikYükle()
            If .Rows.Count > 0 Then
                BtnDüzenle.Enabled = True
                .CurrentCell = .Rows(0).Cells(1)
                GrafikRenklendir(.CurrentCell.RowIndex)
                ' After an edit dialog returns OK, this reselects the firm that was edited. If its
                ' code is no longer present, the first row stays selected.
                If FirmaKodu <> "" Then
                    For I As Integer = 0 To .Rows.Count - 1
                        If .Rows(I).Cells(1).Value = FirmaKodu Then
                            .CurrentCell = .Rows(I).Cells(1)
                            GrafikRenklendir(.CurrentCell.RowIndex)
                            Exit For
                        End If
                    Next
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Refills the only chart series with one bar per grid row, in grid order. The X value is the
    ''' firm code and the Y value is the balance. The legend title shows the sum of all balances.
    ''' </summary>
    Sub GrafikYükle()
        Dim TutGenelToplam As Double = 0
        With Chart1
            ' Points are cleared first, so repeated calls never stack duplicate bars.
            .Series(0).Points.Clear()
            With .Series(0)
                .LabelFormat = "###,###,###.00##"
                .IsValueShownAsLabel = True
                .LabelBackColor = Color.Transparent
                .LabelBorderColor = Color.Transparent
                .Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold)
            End With
        End With
        With GridFirmalar
            ' Rows hidden by the name filter are still included here, so the chart and its total
            ' always cover every loaded firm.
            For I As Integer = 0 To .Rows.Count - 1
                Dim FirmaKodu As String = .Rows(I).Cells(1).Value.ToString
                ' The formatted balance text is converted back to a Double with the current
                ' culture before it is summed.
                Dim Tutar As Double = .Rows(I).Cells(5).Value.ToString
                With Chart1.Series(0)
                    .Points.AddXY(FirmaKodu, Tutar.ToString("N"))
                    TutGenelToplam = TutGenelToplam + Tutar
                End With
            Next
            ' Balances of 1,100.00 and -250.00 give a legend title of "TEMİNAT BAKİYE: 850,00" in
            ' the current culture's "N" format.
            Chart1.Legends(0).Title = "TEMİNAT BAKİYE: " + TutGenelToplam.ToString("N")
            Chart1.ChartAreas(0).AxisY.LabelStyle.Format = "###,###,###.##"
            ' An interval of 1 requests a label for every firm; DecreaseFont shrinks the labels
            ' instead of staggering them when space runs short.
            Chart1.ChartAreas("ChartArea1").AxisX.Interval = 1
            Chart1.ChartAreas("ChartArea1").AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
            Chart1.ChartAreas("ChartArea1").AxisX.LabelStyle.IsStaggered = False
            Chart1.ChartAreas("ChartArea1").AxisX.LabelAutoFitStyle = DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
        End With
    End Sub

    ''' <summary>
    ''' Sums borçtutarı over all teminatlar rows for one firm code and returns 0 when the firm has
    ''' no rows. Rows with values 1000, null and 500 give 1500.
    ''' </summary>
    Function BorcGöster(FirmaKodu As String) As Double
        BorcGöster = 0
        Dim Sorgu As String = "select * from teminatlar where firmakod=?"
        Dim Komut As New ADODB.Command
        Komut.ActiveConnection = conn
        Komut.CommandText = Sorgu
        ' The firm code is bound as a parameter, not concatenated into the SQL, and may be up to
        ' 255 characters.
        Komut.Parameters.Append(Komut.CreateParameter("firmakod", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, FirmaKodu))
        rs0 = New ADODB.Recordset
        rs0.Open(Komut, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            While rs0.EOF = False
                ' Appending "" turns a database Null into an empty string, so null amounts are
                ' skipped instead of failing in CDbl.
                If (rs0.Fields("borçtutarı").Value & "") <> "" Then
                    BorcGöster = BorcGöster + CDbl(rs0.Fields("borçtutarı").Value & "")
                End If
                rs0.MoveNext()
            End While
        End If
        ' rs0 is closed and released on every call, so BorcGöster and AlacakGöster can run back to
        ' back on the same variable.
        rs0.Close() : rs0 = Nothing
    End Function

    ''' <summary>
    ''' Works exactly like BorcGöster, but sums the alacaktutarı column instead.
    ''' </summary>
    Function AlacakGöster(FirmaKodu As String) As Double
        AlacakGöster = 0
        Dim Sorgu As String = "select * from teminatlar where firmakod=?"
        Dim Komut As New ADODB.Command
        Komut.ActiveConnection = conn
        Komut.CommandText = Sorgu
        Komut.Parameters.Append(Komut.CreateParameter("firmakod", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, FirmaKodu))
        rs0 = New ADODB.Recordset
        rs0.Open(Komut, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            While rs0.EOF = False
                If (rs0.Fields("alacaktutarı").Value & "") <> "" Then
                    AlacakGöster = AlacakGöster + CDbl(rs0.Fields("alacaktutarı").Value & "")
                End If
                rs0.MoveNext()
            End While
        End If
        rs0.Close() : rs0 = Nothing
    End Function

    Private Sub BtnDüzenle_Click(sender As Object, e As EventArgs) Handles BtnDüzenle.Click
        Düzenle()
    End Sub

    ''' <summary>
    ''' Opens the firm detail dialog for the current row. The grid is reloaded only when the dialog
    ''' returns OK, and the stored FirmaKodu then reselects that firm.
    ''' </summary>
    Sub Düzenle()
        With GridFirmalar
            ' A header double-click on an empty grid, or a search that hides every row, leaves no
            ' current cell, and then nothing is edited.
            If .CurrentCell Is Nothing Then Exit Sub
            FirmaKodu = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            FirmaAdı = .Rows(.CurrentCell.RowIndex).Cells(2).Value
            Dim Frm As New Frm04TeminatFirma(FirmaKodu, FirmaAdı)
            Dim Sonuç As DialogResult = Frm.ShowDialog()
            If Sonuç = Windows.Forms.DialogResult.OK Then
                FirmaYükle()
            End If
        End With
    End Sub

    Private Sub GridFirmalar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridFirmalar.CellContentClick

    End Sub

    Private Sub GridFirmalar_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridFirmalar.CellDoubleClick
        Düzenle()
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A header click passes row index -1, which GrafikRenklendir ignores.
    ''' </summary>
    Private Sub GridFirmalar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridFirmalar.CellClick
        GrafikRenklendir(e.RowIndex)
    End Sub

    ''' <summary>
    ''' Colours every bar light salmon and the bar at the given row index light green. The index
    ''' matches a bar only while the chart is in grid order.
    ''' </summary>
    Sub GrafikRenklendir(xRowİnd As Integer)
        ' Header rows report -1 as their index, so nothing is recoloured for them.
        If xRowİnd < 0 Then Exit Sub
        With Chart1
            ' This series colour is overridden for the bars below by the per-point colours.
            .Series(0).Color = Color.LightPink
            For I As Integer = 0 To .Series(0).Points.Count - 1
                .Series(0).Points(I).Color = Color.LightSalmon
            Next
            ' An index past the last point leaves every bar salmon rather than failing.
            If xRowİnd < .Series(0).Points.Count Then
                .Series(0).Points(xRowİnd).Color = Color.LightGreen
            End If
        End With
    End Sub

    ''' <summary>
    ''' Builds a new Excel workbook from the grid and leaves it open and unsaved for the user. The
    ''' title block takes rows 1 to 4, the headers row 5, data starts on row 6, and a TOPLAM row
    ''' follows the last data row.
    ''' </summary>
    Sub YazdırXLS()
        ' The export only continues when DemoBoolean is True; when it is False, the message says
        ' the program runs as a demo.
        If ihaleModülPssw.DemoBoolean = False Then
            MsgBox("Programı DEMO olarak çalıştırdığınız için EXCEL' e aktarma işlemi iptal edildi.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If

        ' Any runtime error from here on jumps to H0, which reports it and restores the cursor.
        On Error GoTo H0

        Cursor = Cursors.WaitCursor
        KurumBilgileriYükleme()
        Dim excel As Microsoft.Office.Interop.Excel.Application
        Dim WB As Microsoft.Office.Interop.Excel.Workbook
        Dim WS As Microsoft.Office.Interop.Excel.Worksheet
        Dim dblTgenelborc As Double = 0
        Dim dblTgenelalacak As Double = 0
        Dim dblTBakiye As Double = 0
        excel = New Microsoft.Office.Interop.Excel.Application
        WB = excel.Workbooks.Add
        ' The first worksheet of the new workbook receives all output; font size 8 is applied to
        ' the whole sheet before any cell is written.
        WS = WB.Worksheets(1)
        WS.Cells.Select()
        WS.Cells.Font.Size = 8

        Dim ns As Integer
        Dim rng As Microsoft.Office.Interop.Excel.Range

        With GridFirmalar
            Dim ss As Integer = .ColumnCount

            Dim Dizi As String
            Dim x As String
            Dim Sutun As Integer

            With WS.PageSetup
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

            ns = 1

            Dizi = KurumAdı
            With WS
                ' With six grid columns, this merges A1:F2 for the organisation name and then
                ' A3:F4 for the report title.
                rng = .Range(WS.Cells(ns, 1), WS.Cells(ns + 1, ss))
                rng.Merge()
                rng.Value = Dizi
                rng.WrapText = True
                rng.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
                rng.VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
                rng.Font.Bold = True
                rng.Font.Size = 10
            End With
            ns = ns + 2
            Dizi = "T E M İ N A T L A R     F İ R M A     L İ S T E S İ"
            With WS
                rng = .Range(WS.Cells(ns, 1), WS.Cells(ns + 1, ss))
                rng.Merge()
                rng.Value = Dizi
                rng.WrapText = True
                rng.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
                rng.VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
                rng.Font.Bold = True
                rng.Font.Size = 11
            End With
            ns = ns + 2
            x = ""
            Dim lngSıra As Integer = 1
            ' Each grid header text goes into row 5, one column per grid column, with borders.
            For Sutun = 0 To .ColumnCount - 1
                x = .Columns(Sutun).HeaderText

                With WS
                    rng = .Range(WS.Cells(ns, Sutun + 1), WS.Cells(ns, Sutun + 1))
                    rng.Value = x
                    rng.Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    rng.RowHeight = 15
                End With
            Next
            ' From here on, ns points to the next free data row, starting at 6.
            ns = ns + 1

            ' The three cases differ only in the filter: all rows, rows with a debit above zero,
            ' or rows with a credit above zero. Row numbering and totals work the same way in
            ' each.
            Select Case RaporTabloSecimi
                Case "1"
                    For J As Integer = 0 To .Rows.Count - 1

                        ' Rows are skipped when the zero-balance option is on and the balance text
                        ' compares equal to 0, such as "0,00".
                        If BakiyeSıfır AndAlso .Rows(J).Cells(5).Value.ToString = 0 Then

                        Else
                            With WS
                                rng = .Range(WS.Cells(ns, 1), WS.Cells(ns, 1))
                                rng.Value = lngSıra
                                rng.Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                            End With
                            For Sutun = 0 To .ColumnCount - 1

                                With WS
                                    rng = .Range(WS.Cells(ns, Sutun + 1), WS.Cells(ns, Sutun + 1))
                                    ' Column 0 receives the running lngSıra instead of the grid
                                    ' SR, so the exported numbers stay consecutive after
                                    ' filtering. For example, if rows 1 and 3 pass, they are
                                    ' numbered 1 and 2.
                                    If Sutun = 0 Then
                                        x = lngSıra
                                        lngSıra = lngSıra + 1
                                    Else
                                        x = GridFirmalar.Rows(J).Cells(Sutun).Value.ToString
                                    End If
                                    rng.Value = x

                                    rng.Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous

                                End With

                                ' Totals are accumulated from the same text that is written to the
                                ' cell, converted with CDbl in the current culture.
                                If Sutun = 3 Then dblTgenelborc = dblTgenelborc + CDbl(x)
                                If Sutun = 4 Then dblTgenelalacak = dblTgenelalacak + CDbl(x)
                                If Sutun = 5 Then dblTBakiye = dblTBakiye + CDbl(x)

                            Next
                            ns = ns + 1
                        End If
10:
                    Next

                Case "5"
                    For J As Integer = 0 To .Rows.Count - 1
                        If BakiyeSıfır AndAlso .Rows(J).Cells(5).Value.ToString = 0 Then

                        Else
                            ' The debit text is compared with 0 numerically by late-bound
                            ' conversion, so "0,00" fails the test and "15,00" passes.
                            If .Rows(J).Cells(3).Value & "" > 0 Then
                                With WS
                                    rng = .Range(WS.Cells(ns, 1), WS.Cells(ns, 1))
                                    rng.Value = lngSıra
                                    rng.Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                                End With
                                For Sutun = 0 To .ColumnCount - 1

                                    With WS
                                        rng = .Range(WS.Cells(ns, Sutun + 1), WS.Cells(ns, Sutun + 1))
                                        If Sutun = 0 Then
                                            x = lngSıra
                                            lngSıra = lngSıra + 1
                                        Else
                                            x = GridFirmalar.Rows(J).Cells(Sutun).Value
                                        End If
                                        rng.Value = x

                                        rng.Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous

                                    End With

                                    If Sutun = 3 Then dblTgenelborc = dblTgenelborc + CDbl(x)
                                    If Sutun = 4 Then dblTgenelalacak = dblTgenelalacak + CDbl(x)
                                    If Sutun = 5 Then dblTBakiye = dblTBakiye + CDbl(x)
                                Next
                                ns = ns + 1
                            End If
                        End If
20:
                    Next

                Case "6"

                    For J As Integer = 0 To .Rows.Count - 1

                        If BakiyeSıfır AndAlso .Rows(J).Cells(5).Value.ToString = 0 Then

                        Else
                            ' The same test as case "5", applied to the credit column (index 4).
                            If .Rows(J).Cells(4).Value & "" > 0 Then
                                With WS
                                    rng = .Range(WS.Cells(ns, 1), WS.Cells(ns, 1))
                                    rng.Value = lngSıra
                                    rng.Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                                End With
                                For Sutun = 0 To .ColumnCount - 1

                                    With WS
                                        rng = .Range(WS.Cells(ns, Sutun + 1), WS.Cells(ns, Sutun + 1))
                                        If Sutun = 0 Then
                                            x = lngSıra
                                            lngSıra = lngSıra + 1
                                        Else
                                            x = GridFirmalar.Rows(J).Cells(Sutun).Value
                                        End If
                                        rng.Value = x

                                        rng.Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous

                                    End With

                                    If Sutun = 3 Then dblTgenelborc = dblTgenelborc + CDbl(x)
                                    If Sutun = 4 Then dblTgenelalacak = dblTgenelalacak + CDbl(x)
                                    If Sutun = 5 Then dblTBakiye = dblTBakiye + CDbl(x)
                                Next
                                ns = ns + 1
                            End If
                        End If
30:
                    Next

            End Select
        End With
        With WS
            ' The TOPLAM label is merged across columns A to C, so the three totals land under the
            ' debit, credit and balance headers in D, E and F.
            rng = .Range(WS.Cells(ns, 1), WS.Cells(ns, 3))
            rng.Merge()
            rng.Value = "TOPLAM"
            rng.WrapText = True
            rng.HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            rng.VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            rng.Font.Bold = True
            rng.Font.Size = 11
            rng.Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous

        End With

        With WS
            rng = .Range(WS.Cells(ns, 4), WS.Cells(ns, 4))
            ' Totals are written as "N"-formatted text, like the data cells above them.
            rng.Value = dblTgenelborc.ToString("N")
            rng.Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
        End With
        With WS
            rng = .Range(WS.Cells(ns, 5), WS.Cells(ns, 5))
            rng.Value = dblTgenelalacak.ToString("N")
            rng.Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
        End With

        With WS
            rng = .Range(WS.Cells(ns, 6), WS.Cells(ns, 6))
            rng.Value = dblTBakiye.ToString("N")
            rng.Borders.LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
        End With
        ' Autofit runs only after every value is written, so column widths match the longest text,
        ' including the totals.
        WS.Columns.AutoFit()
50:
        excel.ActiveWindow.Zoom = 150
        excel.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
        WS.Range("A1").Select()
        ' Making the application visible hands the workbook to the user; this method never saves
        ' or closes it.
        WB.Application.Visible = True
100:    Cursor = Cursors.Default

        Exit Sub
' Any error above ends up here: Excel is quit, the error is reported through RealHata and the
' cursor is reset.
H0:
        If Not excel Is Nothing Then excel.Quit()
        RealHata(Err.Number, Err.Description)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes the filtered grid rows and a totals row into an intermediate PDF, then passes that
    ''' file to AddHeaderToPDF. That method produces the final file with headers and page numbers,
    ''' after which the intermediate file is deleted.
    ''' </summary>
    Sub YazdırPDF()
        On Error GoTo H0

        Cursor = Cursors.WaitCursor
        ' These two values are shared with AddHeaderToPDF, which uses the same folder and
        ' continues from the same counter for the final file name.
        pdfKlasörAdi = "Teminatlar"
        KlasörOlustur(pdfKlasörAdi)
        Dsy = 0
        Dim KayıtDosyaAdi As String = "teminat_listesi"
5:
        Dim KayıtTamAdı As String = Application.StartupPath & "\" & pdfKlasörAdi & "\" & KayıtDosyaAdi & Dsy & ".pdf"

        ' Finds the first free number. If teminat_listesi0.pdf and teminat_listesi1.pdf exist, the
        ' file becomes teminat_listesi2.pdf.
        If File.Exists(KayıtTamAdı) Then
            Dsy += 1
            GoTo 5
        End If

        ' The 98-point top margin keeps the body clear of the area where AddHeaderToPDF later
        ' draws the title and column headers. That method draws each imported page at the origin
        ' of a same-size A4 page.
        Dim pdfDoc As Document = New Document(iTextSharp.text.PageSize.A4, 20.0F, 20.0F, 98.0F, 20.0F)
        Dim pdfAkış As New FileStream(KayıtTamAdı, FileMode.Create)
        Dim pdfyazar As PdfWriter = PdfWriter.GetInstance(pdfDoc, pdfAkış)

        Dim arial As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, True)

        Dim Font01 As Font = New iTextSharp.text.Font(arial, 9, iTextSharp.text.Font.BOLD)
        Dim Font3_1 As Font = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.NORMAL)

        If pdfDoc.IsOpen() = False Then
            pdfDoc.Open()
        End If

        Dim tarih00 As String = ""
        Dim pdfhucre As New PdfPCell(New Phrase(tarih00, Font01))

        Dim ss As Integer = GridFirmalar.ColumnCount

        ' Relative widths 2,3,15,4,4,4 add up to 32 units. On A4 (595 points wide, 555 after
        ' margins), the name column gets about 260 points and SR about 35 points. PDF_üst_baslik
        ' uses the same widths, so its header row lines up with this body.
        Dim pdftb As PdfPTable = New PdfPTable(ss)
        pdftb.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        pdftb.LockedWidth = True
        Dim Genişlik() As Single = {2.0F, 3.0F, 15.0F, 4.0F, 4.0F, 4.0F}
        pdftb.SetWidths(Genişlik)

        Dim ns As Integer
        Dim Dizi As String
        Dim Sutun As Integer

        Dim dblTgenelborc As Double = 0
        Dim dblTgenelalacak As Double = 0
        Dim dblTBakiye As Double = 0

        With GridFirmalar
            ' ns numbers the exported rows from 1, independent of the grid SR, so numbering stays
            ' consecutive after filtering.
            ns = 1
            Select Case RaporTabloSecimi
                Case "1"


                    For J As Integer = 0 To .Rows.Count - 1

                        ' The same zero-balance test as in the Excel export; rows that convert to
                        ' zero are skipped when BakiyeSıfır is on.
                        If BakiyeSıfır AndAlso .Rows(J).Cells(5).Value.ToString = 0 Then

                        Else

                            For Sutun = 0 To .ColumnCount - 1

                                If Sutun = 0 Then
                                    Dizi = ns
                                    ns = ns + 1
                                Else
                                    Dizi = .Rows(J).Cells(Sutun).Value & ""

                                End If

                                pdfhucre = New PdfPCell(New Phrase(Dizi, Font3_1))
                                pdfhucre.VerticalAlignment = PdfCell.ALIGN_MIDDLE
                                pdfhucre.HorizontalAlignment = PdfCell.ALIGN_LEFT

                                ' Debit, credit and balance cells (indexes 3 to 5) are
                                ' right-aligned; all other cells stay left-aligned.
                                If Sutun = 3 Or Sutun = 4 Or Sutun = 5 Then
                                    pdfhucre.HorizontalAlignment = PdfCell.ALIGN_RIGHT
                                End If

                                If Sutun = 6 Or Sutun = 7 Then
                                    pdfhucre.HorizontalAlignment = PdfCell.ALIGN_CENTER
                                End If

                                pdfhucre.MinimumHeight = 18
                                pdfhucre.BorderWidth = 0.3

                                pdftb.AddCell(pdfhucre)
                                ' Totals are summed from the same cell text placed in the PDF.
                                If Sutun = 3 Then dblTgenelborc = dblTgenelborc + CDbl(Dizi)
                                If Sutun = 4 Then dblTgenelalacak = dblTgenelalacak + CDbl(Dizi)
                                If Sutun = 5 Then dblTBakiye = dblTBakiye + CDbl(Dizi)
                            Next
                        End If
10:
                    Next
                Case "5"

                    For J As Integer = 0 To .Rows.Count - 1 'satır

                        If BakiyeSıfır AndAlso .Rows(J).Cells(5).Value.ToString = 0 Then

                        Else
                            ' Case "5" keeps only rows whose debit text converts to more than
                            ' zero.
                            If .Rows(J).Cells(3).Value & "" > 0 Then
                                For Sutun = 0 To .ColumnCount - 1
                                    If Sutun = 0 Then
                                        Dizi = ns
                                        ns = ns + 1
                                    Else
                                        Dizi = .Rows(J).Cells(Sutun).Value & ""
                                    End If

                                    pdfhucre = New PdfPCell(New Phrase(Dizi, Font3_1))
                                    pdfhucre.VerticalAlignment = PdfCell.ALIGN_MIDDLE
                                    pdfhucre.HorizontalAlignment = PdfCell.ALIGN_LEFT

                                    If Sutun = 3 Or Sutun = 4 Or Sutun = 5 Then
                                        pdfhucre.HorizontalAlignment = PdfCell.ALIGN_RIGHT
                                    End If

                                    If Sutun = 6 Or Sutun = 7 Then
                                        pdfhucre.HorizontalAlignment = PdfCell.ALIGN_CENTER
                                    End If

                                    pdfhucre.MinimumHeight = 18
                                    pdfhucre.BorderWidth = 0.3
                                    pdftb.AddCell(pdfhucre)
                                    If Sutun = 3 Then dblTgenelborc = dblTgenelborc + CDbl(Dizi)
                                    If Sutun = 4 Then dblTgenelalacak = dblTgenelalacak + CDbl(Dizi)
                                    If Sutun = 5 Then dblTBakiye = dblTBakiye + CDbl(Dizi)
                                Next
                            End If
                        End If
20:
                    Next

                Case "6"

                    For J As Integer = 0 To .Rows.Count - 1 'satır

                        If BakiyeSıfır AndAlso .Rows(J).Cells(5).Value.ToString = 0 Then

                        Else
                            ' Case "6" keeps only rows whose credit text converts to more than
                            ' zero.
                            If .Rows(J).Cells(4).Value & "" > 0 Then
                                For Sutun = 0 To .ColumnCount - 1
                                    If Sutun = 0 Then
                                        Dizi = ns
                                        ns = ns + 1
                                    Else
                                        Dizi = .Rows(J).Cells(Sutun).Value & ""

                                    End If
                                    pdfhucre = New PdfPCell(New Phrase(Dizi, Font3_1))
                                    pdfhucre.VerticalAlignment = PdfCell.ALIGN_MIDDLE
                                    pdfhucre.HorizontalAlignment = PdfCell.ALIGN_LEFT

                                    If Sutun = 3 Or Sutun = 4 Or Sutun = 5 Then
                                        pdfhucre.HorizontalAlignment = PdfCell.ALIGN_RIGHT
                                    End If

                                    If Sutun = 6 Or Sutun = 7 Then
                                        pdfhucre.HorizontalAlignment = PdfCell.ALIGN_CENTER
                                    End If
                                    pdfhucre.MinimumHeight = 18
                                    pdfhucre.BorderWidth = 0.3
                                    pdftb.AddCell(pdfhucre)

                                    If Sutun = 3 Then dblTgenelborc = dblTgenelborc + CDbl(Dizi)
                                    If Sutun = 4 Then dblTgenelalacak = dblTgenelalacak + CDbl(Dizi)
                                    If Sutun = 5 Then dblTBakiye = dblTBakiye + CDbl(Dizi)
                                Next

                            End If
                        End If
30:
                    Next

            End Select
        End With

        ' The body table is added in one piece, so iTextSharp splits it across pages as needed.
        pdfDoc.Add(pdftb)

        Dim pdftbt As PdfPTable = New PdfPTable(4)
        pdftbt.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        pdftbt.SpacingBefore = 1
        pdftbt.LockedWidth = True
        ' The first width, 20, equals 2+3+15, so the TOPLAM cell spans SR, code and name, and the
        ' three totals sit under the debit, credit and balance columns.
        Dim Genişlikt() As Single = {20.0F, 4.0F, 4.0F, 4.0F}
        pdftbt.SetWidths(Genişlikt)

        tarih00 = "TOPLAM"
        pdfhucre = New PdfPCell(New Phrase(tarih00, Font3_1))
        pdfhucre.VerticalAlignment = PdfCell.ALIGN_MIDDLE
        pdfhucre.HorizontalAlignment = PdfCell.ALIGN_CENTER
        pdfhucre.MinimumHeight = 18
        pdfhucre.BorderWidth = 0.3
        pdftbt.AddCell(pdfhucre)

        tarih00 = dblTgenelborc.ToString("N")
        pdfhucre = New PdfPCell(New Phrase(tarih00, Font3_1))
        pdfhucre.VerticalAlignment = PdfCell.ALIGN_MIDDLE
        pdfhucre.HorizontalAlignment = PdfCell.ALIGN_RIGHT
        pdfhucre.MinimumHeight = 18
        pdfhucre.BorderWidth = 0.3
        pdftbt.AddCell(pdfhucre)

        tarih00 = dblTgenelalacak.ToString("N")
        pdfhucre = New PdfPCell(New Phrase(tarih00, Font3_1))
        pdfhucre.VerticalAlignment = PdfCell.ALIGN_MIDDLE
        pdfhucre.HorizontalAlignment = PdfCell.ALIGN_RIGHT
        pdfhucre.MinimumHeight = 18
        pdfhucre.BorderWidth = 0.3
        pdftbt.AddCell(pdfhucre)

        tarih00 = dblTBakiye.ToString("N")
        pdfhucre = New PdfPCell(New Phrase(tarih00, Font3_1))
        pdfhucre.VerticalAlignment = PdfCell.ALIGN_MIDDLE
        pdfhucre.HorizontalAlignment = PdfCell.ALIGN_RIGHT
        pdfhucre.MinimumHeight = 18
        pdfhucre.BorderWidth = 0.3
        pdftbt.AddCell(pdfhucre)

        pdfDoc.Add(pdftbt)

        ' The document must be closed before AddHeaderToPDF reads it, because closing is what
        ' completes the file.
        pdfDoc.Close()

        AddHeaderToPDF(KayıtTamAdı, "TABLO")
        ' Only the final file from AddHeaderToPDF remains; the intermediate file is removed.
        If File.Exists(KayıtTamAdı) Then
            File.Delete(KayıtTamAdı)
        End If
        Cursor = Cursors.Default
        Exit Sub
' Errors close the file, are reported through RealHata and reset the wait cursor set above.
H0:
        If Not pdfAkış Is Nothing Then pdfAkış.Close()
        RealHata(Err.Number, Err.Description)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Renders the chart as a PNG into a one-page intermediate PDF in the startup folder. It then
    ''' passes the file to AddHeaderToPDF with "GRAFİK" and deletes the intermediate file.
    ''' </summary>
    Sub YazdırPDFgrafik(xDurum As String)
        Cursor = Cursors.WaitCursor
        Dim Kontrol As Boolean
        Dim x As Integer = 0
        Dim KayıtDosyaAdi As String = "teminat_grafik"
10:
        ' The name starts as teminat_grafik0.pdf. If handling an existing file with that name
        ' throws, the counter rises and the next name is tried.
        Dim KayıtTamAdı As String = Application.StartupPath & "\" & KayıtDosyaAdi & x & ".pdf"
        ' Any exception while an existing file is handled moves on to the next numbered name, so
        ' the loop ends at the first name that is free or can be deleted.
        Try
            Kontrol = File.Exists(KayıtTamAdı)
            If Kontrol Then
                Dim app As System.Diagnostics.Process
                app = System.Diagnostics.Process.Start(KayıtTamAdı)
                app.Kill()
                System.IO.File.Delete(KayıtTamAdı)
            End If
        Catch ex As Exception
            x = x + 1
            GoTo 10
        End Try

        ' Same page setup as the table PDF, so the reserved top area again stays clear for the
        ' header drawn later.
        Dim pdfDoc As Document = New Document(iTextSharp.text.PageSize.A4, 20.0F, 20.0F, 98.0F, 20.0F)
        Dim pdfyazar As PdfWriter = PdfWriter.GetInstance(pdfDoc, New FileStream(KayıtTamAdı, FileMode.Create))


        If pdfDoc.IsOpen() = False Then
            pdfDoc.Open()
        End If

        Dim pdftb As PdfPTable = New PdfPTable(1)
        pdftb.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        pdftb.LockedWidth = True

        Dim InnerWidth As Double = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        ' The image may use at most the area inside the margins, less another 100 points. On A4
        ' that is 555 by 842-98-20-100=624 points.
        Dim innerHeight As Double = pdfDoc.PageSize.Height - pdfDoc.TopMargin - pdfDoc.BottomMargin - 100
        Dim mStr As New MemoryStream
        ' The chart is captured as it is currently drawn, including the green highlight of the
        ' selected firm.
        Chart1.SaveImage(mStr, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
        Dim Resim As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(mStr.GetBuffer)
        ' ScaleToFit keeps the aspect ratio, so the image is limited by whichever of the two
        ' bounds is reached first.
        Resim.ScaleToFit(InnerWidth, innerHeight)

        Dim hucre0 As New PdfPCell(Resim)
        hucre0.HorizontalAlignment = Element.ALIGN_CENTER
        hucre0.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre0.BorderWidth = 0
        pdftb.AddCell(hucre0)

        pdfDoc.Add(pdftb)

        pdfDoc.Close()

        ' AddHeaderToPDF names its output from pdfKlasörAdi and Dsy as they were last set by
        ' YazdırPDF.
        AddHeaderToPDF(KayıtTamAdı, "GRAFİK")

        Kontrol = File.Exists(KayıtTamAdı)
        If Kontrol Then
            System.IO.File.Delete(KayıtTamAdı)
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Copies every page of the given intermediate PDF onto a new A4 document. Before each copy it
    ''' draws the organisation name, report title, column headers (for the table) and page number.
    ''' When DemoBoolean is False it also stamps a background image on every page.
    ''' </summary>
    Sub AddHeaderToPDF(KayıtDosyaAdi As String, xRaporSecimi As String)
        Dim oreader As PdfReader = Nothing
        Dim pagescont As Integer = 0
        Dim pdfcb As PdfContentByte = Nothing
        Dim pdfimport As PdfImportedPage = Nothing
        Dim rotation As Integer = 0

        ' Final files are named teminat_listesi-N.pdf inside pdfKlasörAdi. N starts at the current
        ' Dsy and rises until a name is free.
        Dim KayıtDosyaAdi0 As String = "teminat_listesi-"
5:
        Dim KayıtTamAdı0 As String = Application.StartupPath & "\" & pdfKlasörAdi & "\" & KayıtDosyaAdi0 & Dsy & ".pdf"

        If File.Exists(KayıtTamAdı0) Then
            Dsy += 1
            GoTo 5
        End If

        KurumBilgileriYükleme()
        ' The page count of the intermediate file becomes the total shown in every "Sayfa n /
        ' total" label.
        oreader = New PdfReader(KayıtDosyaAdi)
        pagescont = oreader.NumberOfPages
        ' This goes into the class fields, not locals, because PDF_üst_baslik writes through
        ' pdfDoc and pdfyazar.
        pdfDoc = New Document(iTextSharp.text.PageSize.A4, 20.0F, 20.0F, 20.0F, 20.0F)
        pdfyazar = PdfWriter.GetInstance(pdfDoc, New FileStream(KayıtTamAdı0, FileMode.OpenOrCreate))
        arial = iTextSharp.text.pdf.BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\arial.ttf", BaseFont.IDENTITY_H, True)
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
        ' Imported pages are drawn on the direct content layer at absolute positions, independent
        ' of the document margins.
        pdfcb = pdfyazar.DirectContent

        For i As Integer = 1 To pagescont
            ' The header is added before the imported page is drawn, so both end up on the same
            ' output page.
            PDF_üst_baslik(pagescont, xRaporSecimi)

            If pagescont >= i Then
                Dim spage As Integer = i
                pdfimport = pdfyazar.GetImportedPage(oreader, spage)
                rotation = oreader.GetPageRotation(spage)
                ' A page stored with a rotation of 90 is drawn through a quarter-turn matrix and
                ' shifted up by its rotated height, so it appears upright.
                If rotation = 90 Then
                    pdfcb.AddTemplate(pdfimport, 0, -1.0F, 1.0F, 0, 0, oreader.GetPageSizeWithRotation(spage).Height)
                ElseIf rotation = 270 Then
                    pdfcb.AddTemplate(pdfimport, 0, 1.0F, -1.0F, 0, oreader.GetPageSizeWithRotation(spage).Width + 60, -30)
                Else
                    ' Unrotated pages are placed at the origin, so the intermediate file's own
                    ' margins decide where the body lands.
                    pdfcb.AddTemplate(pdfimport, 0, 0)
                End If
            End If
            ' Each pass ends the current page, so output page i holds header i and imported page
            ' i.
            pdfDoc.NewPage()
        Next i

        oreader.Close()
        ' The final file must be complete before it is reopened below for the background stamp.
        pdfDoc.Close()

        ' With DemoBoolean False, every page is stamped onto caridemorapor.pdf in the startup
        ' folder. The unstamped final file is deleted and the stamped copy is opened.
        If ihaleModülPssw.DemoBoolean = False Then
            Dim oreader1 As PdfReader = Nothing
            Dim opdfstamp As PdfStamper = Nothing
            Dim oimages As iTextSharp.text.Image = Nothing
            Dim oPdfContentByte As PdfContentByte = Nothing
            Dim oPageSize As Rectangle = Nothing
            Dim xvar As Single
            Dim yvar As Single
            Dim nop As Integer = 0

            Dim dosya As String = Application.StartupPath + "\ctk.jpg"
            Dim demoKayıt As String = Application.StartupPath + "\caridemorapor.pdf"
            ' Without ctk.jpg, the report is refused: the unstamped final file is deleted and
            ' nothing is opened, before the file is opened for stamping.
            If File.Exists(dosya) Then
            Else
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If File.Exists(KayıtTamAdı0) Then File.Delete(KayıtTamAdı0)
                Exit Sub
            End If
            oreader1 = New PdfReader(KayıtTamAdı0)
            oPageSize = oreader1.GetPageSizeWithRotation(1)
            Dim damgaAkış As New FileStream(demoKayıt, FileMode.Create)
            opdfstamp = New PdfStamper(oreader1, damgaAkış)

            oimages = iTextSharp.text.Image.GetInstance(dosya)

            ' An image larger than the first page is scaled down to fit, then centred on the page.
            ' A 300x200 image on an A4 page (595x842) is placed at (147.5, 321).
            If (oimages.Width > oPageSize.Width) OrElse (oimages.Height > oPageSize.Height) Then
                oimages.ScaleToFit(oPageSize.Width, oPageSize.Height)
                xvar = (oPageSize.Width - oimages.ScaledWidth) / 2
                yvar = (oPageSize.Height - oimages.ScaledHeight) / 2
            Else
                xvar = ((oPageSize.Width - oimages.Width) / 2)
                yvar = ((oPageSize.Height - oimages.Height) / 2)
            End If

            oimages.SetAbsolutePosition(xvar, yvar)
            nop = oreader1.NumberOfPages

            For J As Integer = 1 To nop
                ' The image goes on the under-content layer of every page, so it sits behind the
                ' page text.
                oPdfContentByte = opdfstamp.GetUnderContent(J)
                oPdfContentByte.AddImage(oimages)
            Next

            opdfstamp.Close()
            ' The stamper leaves the file it wrote open, and the next report rewrites that file.
            damgaAkış.Close()
            oreader1.Close()
            If File.Exists(KayıtTamAdı0) Then
                File.Delete(KayıtTamAdı0)
            End If
            Process.Start(demoKayıt)

        Else
            ' When DemoBoolean is True, the final file is opened directly with no stamp.
            Process.Start(KayıtTamAdı0)

        End If
    End Sub

    ''' <summary>
    ''' Adds the page header to the current page of the pdfDoc field: the organisation name, then
    ''' the report title. For "TABLO" it also adds a shaded row of grid header texts, and it always
    ''' writes "Sayfa n / total" near the bottom-right corner.
    ''' </summary>
    Private Sub PDF_üst_baslik(xSayfaSayısı As Integer, xRaporSecimi As String)
        Dim arial As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, True)
        Dim pFont0 As Font = New iTextSharp.text.Font(arial, 14, iTextSharp.text.Font.BOLD)
        Dim Font01 As Font = New iTextSharp.text.Font(arial, 9, iTextSharp.text.Font.BOLD)
        Dim pFont2 As Font = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.BOLD)
        Dim pdfboslukiki As Integer = 25
        Dim BC_1 As iTextSharp.text.BaseColor = New BaseColor(System.Drawing.Color.LightBlue)

        ' A single-column table holds the name and title lines, filling the width inside the
        ' margins.
        Dim pdftb As PdfPTable = New PdfPTable(1)
        pdftb.SpacingAfter = 2
        pdftb.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        pdftb.SpacingBefore = 3
        pdftb.LockedWidth = True

        Yazi = KurumAdı
        Dim pdfhucre As New PdfPCell(New Phrase(Yazi, Font01))
        pdfhucre.VerticalAlignment = PdfCell.ALIGN_MIDDLE
        pdfhucre.HorizontalAlignment = PdfCell.ALIGN_CENTER
        pdfhucre.BorderWidth = 0.0
        pdfhucre.MinimumHeight = pdfboslukiki
        pdftb.AddCell(pdfhucre)

        If xRaporSecimi = "TABLO" Then
            pdfhucre = New PdfPCell(New Phrase("T E M İ N A T L A R      T  A B L O", pFont0))
            pdfhucre.VerticalAlignment = PdfCell.ALIGN_MIDDLE
            pdfhucre.HorizontalAlignment = PdfCell.ALIGN_CENTER
            pdfhucre.BorderWidth = 0.0
            pdfhucre.MinimumHeight = pdfboslukiki
            pdftb.AddCell(pdfhucre)
            pdfDoc.Add(pdftb)

            With GridFirmalar
                Dim ss As Integer = .ColumnCount

                ' The header row uses the same 2,3,15,4,4,4 widths as the body table in YazdırPDF,
                ' so each header sits over its column.
                Dim pdftb2 As PdfPTable = New PdfPTable(ss)
                pdftb2.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
                pdftb2.LockedWidth = True
                Dim Genişlik() As Single = {2.0F, 3.0F, 15.0F, 4.0F, 4.0F, 4.0F}
                pdftb2.SetWidths(Genişlik)

                With GridFirmalar
                    For Sirlok As Integer = 0 To .ColumnCount - 1
                        Yazi = .Columns(Sirlok).HeaderText
                        pdfhucre = New PdfPCell(New Phrase(Yazi, pFont2))
                        pdfhucre.VerticalAlignment = PdfCell.ALIGN_MIDDLE
                        pdfhucre.HorizontalAlignment = PdfCell.ALIGN_CENTER
                        pdfhucre.MinimumHeight = pdfboslukiki

                        pdfhucre.BorderWidth = 0.3

                        pdfhucre.BackgroundColor = BC_1
                        pdftb2.AddCell(pdfhucre)
                    Next
                End With
                pdfDoc.Add(pdftb2)
            End With
        Else
            ' Any report choice other than "TABLO" gets the chart title and no column header row.
            pdfhucre = New PdfPCell(New Phrase("T E M İ N A T L A R      G R A F İ K", pFont0))
            pdfhucre.VerticalAlignment = PdfCell.ALIGN_MIDDLE
            pdfhucre.HorizontalAlignment = PdfCell.ALIGN_CENTER
            pdfhucre.BorderWidth = 0.0
            pdfhucre.MinimumHeight = pdfboslukiki
            pdftb.AddCell(pdfhucre)

            pdfDoc.Add(pdftb)
        End If

        Dim sayfaYazıSize As Single
        ' pdfyazar.PageNumber is the page being written, and xSayfaSayısı is the page count of the
        ' intermediate file, for example "Sayfa 2 / 3".
        Dim SayfaYazı As String = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        sayfaYazıSize = arial.GetWidthPoint(SayfaYazı, 8)
        Dim bf As BaseFont = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
        cb = pdfyazar.DirectContent
        Dim template As PdfTemplate = cb.CreateTemplate(100, 100)
        Dim sayfano As PdfTemplate = cb.CreateTemplate(10, 10)
        ' GetRight(60) and GetBottom(10) give x=535 and y=10 on A4, so the page label starts 60
        ' points from the right edge and 10 points above the bottom.
        Dim x As Single = pdfDoc.PageSize.GetRight(60)
        Dim y As Single = pdfDoc.PageSize.GetBottom(10)
        cb.BeginText()
        cb.SetFontAndSize(bf, 8)
        cb.SetTextMatrix(x, y)
        cb.ShowText(SayfaYazı)
        cb.EndText()
        sayfaYazıSize = bf.GetWidthPoint(SayfaYazı, 8)
        cb.AddTemplate(sayfano, (x + sayfaYazıSize), y)
    End Sub

    ''' <summary>
    ''' Shows the print options dialog and, on OK, copies its choices into the report fields before
    ''' calling the matching export. Cancel leaves the fields unchanged and does nothing.
    ''' </summary>
    Private Sub BtnYazdır_Click(sender As Object, e As EventArgs) Handles BtnYazdır.Click
        Dim Frm As New Frm02CariAlisListeYazdır
        Dim Sonuç As DialogResult = Frm.ShowDialog()
        If Sonuç = Windows.Forms.DialogResult.OK Then

            RaporGrafikSecimi = Frm.GrafikSecimi
            RaporSecimi = Frm.RaporSecimi
            RaporTabloSecimi = Frm.TabloSecimi
            BakiyeSıfır = Frm.BakiyeSıfır

            ' With "TABLO" chosen, "pdf" builds the table PDF and "xls" the Excel list; any other
            ' format shows a warning.
            If RaporGrafikSecimi = "TABLO" Then
                If RaporSecimi = "pdf" Then
                    YazdırPDF()
                ElseIf RaporSecimi = "xls" Then
                    YazdırXLS()
                Else
                    MsgBox("Rapor türünü seçiniz.", MsgBoxStyle.Critical, "UYARI")
                End If
            Else
                ' For the chart choice, "pdf" prints the chart, while "xls" still exports the
                ' table, since no chart export to Excel exists here.
                If RaporSecimi = "pdf" Then
                    YazdırPDFgrafik(Durum)
                ElseIf RaporSecimi = "xls" Then
                    YazdırXLS()
                Else
                    MsgBox("Rapor türünü seçiniz.", MsgBoxStyle.Critical, "UYARI")
                End If
            End If
        Else

        End If
    End Sub

    Private Sub BtnYazdır_MouseClick(sender As Object, e As MouseEventArgs) Handles BtnYazdır.MouseClick
    End Sub

    ''' <summary>
    ''' In full-row-select mode, a column header would take the selection highlight; this keeps its
    ''' selection colour equal to the normal header background.
    ''' </summary>
    Private Sub GridFirmalar_ColumnStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnStateChangedEventArgs) Handles GridFirmalar.ColumnStateChanged
        Dim grid As DataGridView = sender
        If grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = grid.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' A header click can reorder the rows, so the chart is rebuilt in the new grid order and the
    ''' current row highlighted again.
    ''' </summary>
    Private Sub GridFirmalar_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GridFirmalar.ColumnHeaderMouseClick
        GrafikYükle()
        If GridFirmalar.CurrentCell Is Nothing Then Exit Sub
        GrafikRenklendir(GridFirmalar.CurrentCell.RowIndex)
    End Sub

    Private Sub TxtArama_TextChanged(sender As Object, e As EventArgs) Handles TxtArama.TextChanged
        FirmaAdıArama(2)
    End Sub

    ''' <summary>
    ''' Hides every row whose cell in the given column does not start with the search text, ignoring
    ''' case. For example, "ak" keeps "Akdeniz" and hides "Mak". An empty box shows every row,
    ''' because IndexOf of an empty string returns 0.
    ''' </summary>
    Sub FirmaAdıArama(xSütunno As Integer)
        Try
            For Each row As DataGridViewRow In GridFirmalar.Rows
                Dim SatırFirmaAdı As String = row.Cells(xSütunno).Value

                ' IndexOf equal to 0 means a prefix match; a match later in the name counts as no
                ' match.
                If SatırFirmaAdı.IndexOf(TxtArama.Text, StringComparison.InvariantCultureIgnoreCase) = 0 Then
                    row.Visible = True
                Else
                    row.Visible = False
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Painting runs whenever the grid redraws, which keeps the search box aligned with the name
    ''' header after resizing or scrolling.
    ''' </summary>
    Private Sub GridFirmalar_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridFirmalar.CellPainting
        TxtDüzenle()
    End Sub

    ''' <summary>
    ''' The button text serves as the state: "&gt;" means the chart is shown and "&lt;" means it is
    ''' hidden.
    ''' </summary>
    Private Sub BtnGrafikGizle_Click(sender As Object, e As EventArgs) Handles BtnGrafikGizle.Click
        If BtnGrafikGizle.Text = ">" Then
            Chart1.Visible = False
            BtnGrafikGizle.Text = "<"
        Else
            Chart1.Visible = True
            BtnGrafikGizle.Text = ">"
        End If
    End Sub

    ''' <summary>
    ''' Keeps the chart at two fifths of the form width on every resize; a 1700-point-wide form
    ''' gives a 680-point chart.
    ''' </summary>
    Private Sub Frm04TeminatTakibi_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Chart1.Width = Me.Width * 2 / 5
    End Sub
End Class
