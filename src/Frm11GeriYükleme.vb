''' <summary>
''' Restores the live database from a backup the user picks in an open-file dialog. The connection
''' is released, the backup is copied beside the file at mdbYolu and then put in its place, and then
''' the connection is reopened and TablolarınKontrolü runs against the restored data. An error from
''' any step jumps to Hata, which reopens the connection and passes the error to RealHata with its
''' number and description.
''' </summary>
Public Class Frm11GeriYükleme
    Dim YedekYolu As String
    Private ConnYedek As New ADODB.Connection
    Private rsYedek As New ADODB.Recordset

    Private Sub Frm11GeriYükleme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
    End Sub

    Private Sub BtnYedekle_Click(sender As Object, e As EventArgs) Handles BtnYedekle.Click
        On Error GoTo Hata
        Dim Filtre As String
        Dim Dosya As New OpenFileDialog()
        Dosya.Title = "YEDEK VERİ TABANI AÇ"
        Dosya.Filter = "CARİ-TAKİP veri tabanı dosyası(*.ctk)|*.ctk|Tüm Dosyalar(*.*)|*.*"
TekrarAl:
        ' Cancel exits before the connection or the database file is touched, and an empty file
        ' name shows the dialog again.
        If Dosya.ShowDialog() <> DialogResult.Cancel Then
            Filtre = Dosya.FileName
            If Filtre = "" Then
                GoTo TekrarAl
            Else
                YedekYolu = Filtre
            End If
        Else
            Dosya.Dispose()
            Exit Sub
        End If
        Dosya.Dispose()

        Call BaglantıKapat()
        ' A copy that fails stops before the live file is touched; the backup may be that file.
        IO.File.Copy(YedekYolu, mdbYolu & ".gy", True)
        IO.File.Delete(mdbYolu)
        IO.File.Move(mdbYolu & ".gy", mdbYolu)
        Call BaglantıAc()

        Call TablolarınKontrolü()

        MsgBox("Veritabanı geri yükleme işlemi tamamlandı.", vbInformation, "BİLGİ")
        Exit Sub
Hata:
        If conn Is Nothing Then Call BaglantıAc()
        Call RealHata(Err.Number, Err.Description)
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
End Class
