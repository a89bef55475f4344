''' <summary>
''' Restores the live database from a backup the user picks in an open-file dialog. The connection
''' is released, the file at mdbYolu is deleted and replaced by a copy of the backup, and then the
''' connection is reopened and TablolarınKontrolü runs against the restored data. An error from any
''' step jumps to Hata and is passed to RealHata with its number and description.
''' </summary>
Public Class Frm11GeriYükleme
    Dim Bugün As Date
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
            Exit Sub
        End If

        Call BaglantıKapat()
        IO.File.Delete(mdbYolu)
        IO.File.Copy(YedekYolu, mdbYolu)
        Call BaglantıAc()

        Call TablolarınKontrolü()

        MsgBox("Veritabanı geri yükleme işlemi tamamlandı.", vbInformation, "BİLGİ")
        Exit Sub
Hata:
        Call RealHata(Err.Number, Err.Description)
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
End Class
