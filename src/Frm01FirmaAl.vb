Imports System.Windows.Forms
Imports System.ComponentModel

''' <summary>
''' Lets the user pick a tender-program backup file, lists its firma table in a grid with a checkbox
''' per row, and copies each checked company into the firma table reached through conn. BtnAc opens
''' the backup through conni, fills the grid and closes the connection again; BtnBilgiAl reopens it
''' from the path kept in TxtDosyaYolu. For each checked row, İhaledenFirmaBilgiAl loads the source
''' record into the ix fields and VeriTabanınaAktar writes those fields out, updating rows with the
''' same kodu or adding one. SeçimKontrol keeps the transfer button enabled only while at least one
''' row is checked.
''' </summary>
Public Class Frm01FirmaAl
    ''' <summary>
    ''' The ix fields carry one company at a time: İhaledenFirmaBilgiAl fills them and
    ''' VeriTabanınaAktar reads them, so the two must run in that order for each code.
    ''' </summary>
    Dim ixFirmaKodu As String
    Dim ixFirmaAdı As String
    Dim ixFirmaili As String
    Dim ixFirmailçe As String
    Dim ixFirmaAdres As String
    Dim ixFirmaemail As String
    Dim ixFirmaibanno As String
    Dim ixFirmaVDairesi As String
    Dim ixFirmaVNo As String
    Dim ixFirmaYetkili1 As String
    Dim ixFirmaYetkili2 As String
    Dim ixFirmaTelNo1 As String
    Dim ixFirmaTelNo2 As String
    ''' <summary>
    ''' Connection to the backup database; Baglanİhale creates it and BaglantiKapatİhale closes it
    ''' and sets it to Nothing.
    ''' </summary>
    Dim conni As ADODB.Connection
    Dim rsi As ADODB.Recordset
    ''' <summary>
    ''' Both action buttons stay disabled until a backup has been loaded; SeçimKontrol runs on an
    ''' empty grid here, so it leaves BtnBilgiAl off.
    ''' </summary>
    Private Sub Frm01FirmaAl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        BtnBilgiAl.Enabled = False
        BtnSec.Enabled = False
        SeçimKontrol()
    End Sub

#Region "Metodlar"

    Private Sub BtnKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAc.Click
        On Error GoTo Hata
        Dim xDosyaYolu As String
        Dim fDosyaAc As New OpenFileDialog
        With fDosyaAc
            .Title = "VERİ TABANI AÇ"
            .Filter = "İHALE-TAKİP veri tabanı dosyası(*.itk)|*.itk|Tüm Dosyalar(*.*)|*.*"
            ' The loop shows the dialog again only when it returns an empty file name; Cancel
            ' leaves without touching the grid or the path box. A file that cannot be read as a
            ' database is reported, and the path box keeps the last good path.
            Do
                If fDosyaAc.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Do
                xDosyaYolu = fDosyaAc.FileName
                If xDosyaYolu = "" Then Continue Do

                Baglanİhale(xDosyaYolu)

                ' The backup is only held open while the grid is filled; the transfer later
                ' reopens it from TxtDosyaYolu.
                İhalePrgFirmaYükle()
                TxtDosyaYolu.Text = xDosyaYolu
                BaglantiKapatİhale()
                Exit Do
            Loop
        End With
        Exit Sub
Hata:
        If Not conni Is Nothing AndAlso conni.State = ADODB.ObjectStateEnum.adStateOpen Then BaglantiKapatİhale()
        RealHata(Err.Number, Err.Description)
    End Sub

    Public Sub Baglanİhale(ByVal xDosyaYolu As String)
        Dim xcon As String
        ' Each call creates a new Connection, so a connection left in conni is replaced rather
        ' than reused.
        conni = New ADODB.Connection
        vtSifre = "<DB_PASSWORD>"
        xcon = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password= " & vtSifre & " ;Data Source=" & xDosyaYolu
        ' Open throws if the file is not a Jet database or the password does not match; the
        ' callers report it.
        conni.Open(xcon)
    End Sub
    Public Sub BaglantiKapatİhale()
        ' Must follow Baglanİhale, because conni is Nothing before the first open and after every
        ' close.
        conni.Close()
        conni = Nothing
    End Sub
    Public Sub İhalePrgFirmaYükle()
        With GridFirmalar
            .Rows.Clear()
            Dim xSql As String
            xSql = "select * from firma"
            rs = New ADODB.Recordset
            rs.Open(xSql, conni, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Dim xSira As Integer

            If (rs.EOF And rs.BOF) Then
            Else
                rs.MoveFirst()
                Do Until rs.EOF
                    ' The row number comes from the grid's current row count, so the first record
                    ' gets 1, the second 2, and so on.
                    xSira = .Rows.Count + 1
                    .Rows.Add(xSira.ToString)
                    ' Cell 1 is the checkbox column; every company starts unchecked.
                    .Rows(xSira - 1).Cells(1).Value = False
                    .Rows(xSira - 1).Cells(2).Value = rs.Fields("kodu").Value & "" ' Firma kodu  01
                    .Rows(xSira - 1).Cells(3).Value = rs.Fields("adi").Value & "" ' Firma Adı  02
                    xSira = xSira + 1
                    rs.MoveNext()
                Loop
            End If


            rs.Close()
            rs = Nothing


            ' Sorting by the code column reorders rows, so the SR numbers are rewritten
            ' afterwards. Codes are sorted as text: codes C, A, B end up as A, B, C numbered 1, 2,
            ' 3, and "10" sorts before "9".
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
            ' Select-all is enabled only when the backup contained at least one company.
            If .Rows.Count > 0 Then BtnSec.Enabled = True
        End With
    End Sub
    Private Sub BtnSec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSec.Click
        With GridFirmalar
            ' The button caption doubles as the toggle state; checking rows one at a time does not
            ' change it.
            If BtnSec.Text = "TÜMÜNÜ SEÇ" Then
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = True
                Next
                BtnSec.Text = "SEÇİMİ TEMİZLE"
            Else
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                Next
                BtnSec.Text = "TÜMÜNÜ SEÇ"
            End If
        End With
        ' Refreshes BtnBilgiAl after all boxes are set or cleared.
        SeçimKontrol()
    End Sub

    Sub SeçimKontrol()
        Dim xx As Integer = 0
        BtnBilgiAl.Enabled = False
        With GridFirmalar
            For ix = 0 To .Rows.Count - 1
                ' Counts checked rows; one checked row is enough to enable the transfer.
                If .Rows(ix).Cells(1).Value = True Then
                    xx = xx + 1
                End If
            Next
        End With
        If xx > 0 Then BtnBilgiAl.Enabled = True
    End Sub

    Private Sub GridFirmalar_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridFirmalar.CellContentClick
    End Sub

    ''' <summary>
    ''' The grid is read-only, so the checkbox cannot be edited directly; clicking column 1 flips
    ''' its value here instead. Header clicks carry RowIndex -1 and are ignored.
    ''' </summary>
    Private Sub GridFirmalar_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridFirmalar.CellClick
        With GridFirmalar
            If e.RowIndex < 0 Then Exit Sub
            If e.ColumnIndex = 1 Then
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then
                End If
            End If
        End With
        SeçimKontrol()
    End Sub

    Private Sub BtnBilgiAl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBilgiAl.Click
        Dim xMsg As String = "(Önceki veriler değiştirilir.)"

        ' The user confirms before anything is checked or opened; any answer other than Yes stops
        ' the transfer.
        If MsgBox("Seçili Firmlara ait bilgiler veritabanına aktarılacak." & vbCrLf & vbCrLf & " EMİN MİSİNİZ?" & vbCrLf & vbCrLf & xMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ONAY") <> MsgBoxResult.Yes Then Return

        ' The path box is filled only by BtnAc, so an empty box means no backup has been chosen.
        If TxtDosyaYolu.Text = "" Then
            MsgBox("İHALE TAKİP PROGRAMINA AİT YEDEK VERİTABANI YOLUNU BELİRYENİZ." & vbCrLf & "İŞLEM İPTAL EDİLDİ.", MsgBoxStyle.Critical, "UYARI")
            Return
        End If

        Baglanİhale(TxtDosyaYolu.Text)

        Try
            With GridFirmalar
                For ix = 0 To .Rows.Count - 1
                    ' Each checked row is read from the backup and then written out before the next
                    ' row is handled, because both steps share the ix fields.
                    If .Rows(ix).Cells(1).Value = True Then
                        ixFirmaKodu = .Rows(ix).Cells(2).Value
                        İhaledenFirmaBilgiAl(ixFirmaKodu)
                        VeriTabanınaAktar(ixFirmaKodu)
                    End If
                Next
            End With
        Finally
            BaglantiKapatİhale()
        End Try
        ' Sets OK so a caller that showed the form modally can tell that the transfer ran.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        MsgBox("FİRMA BİLGİ AKTARIMI TAMAMLANDI.", MsgBoxStyle.Information, "BİLGİ")
        Me.Close()
    End Sub

    Public Sub VeriTabanınaAktar(ByVal xFirmaKodu As String)
        Dim xSql As String
        ' Single quotes in the code are doubled so they stay inside the SQL literal: O'Net becomes
        ' 'O''Net'.
        xSql = "select * from firma where kodu='" & Replace(xFirmaKodu & "", "'", "''") & "'"
        rs = New ADODB.Recordset
        ' Opens the destination through conn, while the read side uses conni.
        rs.Open(xSql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' No row with this kodu exists yet, so one is added from the ix fields.
        If (rs.EOF And rs.BOF) Then
            rs.AddNew()
            rs.Fields("kodu").Value = ixFirmaKodu
            rs.Fields("adi").Value = ixFirmaAdı
            rs.Fields("il").Value = ixFirmaili
            rs.Fields("ilce").Value = ixFirmailçe
            rs.Fields("adres").Value = ixFirmaAdres
            rs.Fields("email").Value = ixFirmaemail
            rs.Fields("ibanno").Value = ixFirmaibanno
            rs.Fields("vergidairesi").Value = ixFirmaVDairesi
            rs.Fields("vergino").Value = ixFirmaVNo
            rs.Fields("yetkili1").Value = ixFirmaYetkili1
            rs.Fields("tel1").Value = ixFirmaTelNo1
            rs.Fields("yetkili2").Value = ixFirmaYetkili2
            rs.Fields("tel2").Value = ixFirmaTelNo2
            rs.Update()
        Else
            ' Every destination row with this kodu is overwritten with the same values, replacing
            ' any earlier data.
            rs.MoveFirst()
            Do Until rs.EOF
                rs.Fields("kodu").Value = ixFirmaKodu
                rs.Fields("adi").Value = ixFirmaAdı
                rs.Fields("il").Value = ixFirmaili
                rs.Fields("ilce").Value = ixFirmailçe
                rs.Fields("adres").Value = ixFirmaAdres
                rs.Fields("email").Value = ixFirmaemail
                rs.Fields("ibanno").Value = ixFirmaibanno
                rs.Fields("vergidairesi").Value = ixFirmaVDairesi
                rs.Fields("vergino").Value = ixFirmaVNo
                rs.Fields("yetkili1").Value = ixFirmaYetkili1
                rs.Fields("tel1").Value = ixFirmaTelNo1
                rs.Fields("yetkili2").Value = ixFirmaYetkili2
                rs.Fields("tel2").Value = ixFirmaTelNo2
                rs.Update()
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Clears the ix fields so that a code missing from the backup yields empty strings rather than
    ''' the previous company's data.
    ''' </summary>
    Public Sub FirmaBilgiTemizle()
        ixFirmaKodu = ""
        ixFirmaAdı = ""
        ixFirmaili = ""
        ixFirmailçe = ""
        ixFirmaAdres = ""
        ixFirmaemail = ""
        ixFirmaibanno = ""
        ixFirmaVDairesi = ""
        ixFirmaVNo = ""
        ixFirmaYetkili1 = ""
        ixFirmaYetkili2 = ""
        ixFirmaTelNo1 = ""
        ixFirmaTelNo2 = ""
    End Sub

    Public Sub İhaledenFirmaBilgiAl(ByVal xFirmaKodu As String)
        ' Clearing also empties ixFirmaKodu, so when the backup has no row for this code every
        ' field, the code included, stays empty.
        FirmaBilgiTemizle()

        Dim xSql As String
        xSql = "select * from firma where kodu='" & Replace(xFirmaKodu & "", "'", "''") & "'"
        rsi = New ADODB.Recordset
        rsi.Open(xSql, conni, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If (rsi.EOF And rsi.BOF) Then
        Else

            rsi.MoveFirst()
            ' If several backup rows share the code, the last one read supplies the values.
            ' Appending "" turns Null fields into empty strings.
            Do Until rsi.EOF
                ixFirmaKodu = rsi.Fields("kodu").Value & ""
                ixFirmaAdı = rsi.Fields("adi").Value & ""
                ixFirmaili = rsi.Fields("il").Value & ""
                ixFirmailçe = rsi.Fields("ilce").Value & ""
                ixFirmaAdres = rsi.Fields("adres").Value & ""
                ixFirmaemail = rsi.Fields("email").Value & ""
                ixFirmaibanno = rsi.Fields("ibanno").Value & ""
                ixFirmaVDairesi = rsi.Fields("vergidairesi").Value & ""
                ixFirmaVNo = rsi.Fields("vergino").Value & ""
                ixFirmaYetkili1 = rsi.Fields("yetkili1").Value & ""
                ixFirmaTelNo1 = rsi.Fields("tel1").Value & ""
                ixFirmaYetkili2 = rsi.Fields("yetkili2").Value & ""
                ixFirmaTelNo2 = rsi.Fields("tel2").Value & ""
                rsi.MoveNext()
            Loop
        End If
        rsi.Close()
        rsi = Nothing
    End Sub


#End Region

    ''' <summary>
    ''' In full-row selection the header cells would otherwise show the selection colour; this sets
    ''' their selection background to the normal header background.
    ''' </summary>
    Private Sub GridFirmalar_ColumnStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnStateChangedEventArgs) Handles GridFirmalar.ColumnStateChanged
        Dim dataGridView As DataGridView = DirectCast(sender, DataGridView)
        If dataGridView.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dataGridView.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub
End Class
