''' <summary>
''' Copies the live database file at mdbYolu to a path the user picks in a save dialog, and
''' VeriTabanıYedekle does all of the work. It closes the connection, copies the file beside that
''' path and then puts the copy in place of any file already there. It then reopens the connection,
''' also after an error from any step, which goes to RealHata.
''' </summary>
Public Class Frm11Yedekleme
    Dim YedekYolu As String
    Private ConnYedek As New ADODB.Connection
    Private rsYedek As New ADODB.Recordset

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnYedekle_Click(sender As Object, e As EventArgs) Handles BtnYedekle.Click
        Call VeriTabanıYedekle()
    End Sub

    Sub VeriTabanıYedekle()
TekrarAl:
        On Error GoTo Hata

        Dim Filtre As String
        Dim Dosya As New SaveFileDialog()
        Dosya.Title = "YEDEK VERİ TABANI KAYDET"
        Dosya.Filter = "CARİ-TAKİP veri tabanı dosyası(*.ctk)|*.ctk|Tüm Dosyalar(*.*)|*.*"

        Dim varMı As Boolean

        If Dosya.ShowDialog() <> DialogResult.Cancel Then
            Filtre = Dosya.FileName
        Else
            ' Cancel returns before the connection is closed, so nothing changes.
            Exit Sub
        End If

        varMı = False
        varMı = IO.File.Exists(Filtre)

        YedekYolu = Filtre

        Call BaglantıKapat()

        ' The copy is made beside the target first, so a target that is the live file itself is
        ' read before it is deleted. File.Move does not overwrite, so a backup file with the same
        ' name is deleted just before it.
TKR:    IO.File.Copy(mdbYolu, YedekYolu & ".gy", True)
        If varMı = True Then
            IO.File.Delete(Filtre)
        End If
        IO.File.Move(YedekYolu & ".gy", YedekYolu)
        Call BaglantıAc()

        MsgBox("Veritabanı Yedekleme İşlemi Tamamlandı.", vbInformation, "BİLGİ")

        Exit Sub
Hata:
        If conn Is Nothing Then Call BaglantıAc()
        Call RealHata(Err.Number, Err.Description)
    End Sub

    Private Sub Frm11Yedekleme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
    End Sub
End Class
