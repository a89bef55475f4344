Imports ADODB

''' <summary>
''' Edits one company record in the firma table, keyed by its code of at most five characters. The
''' constructor takes the code, the name, a title choice and the buyer/seller status, and Load reads
''' the stored row over those values. Saving copies the text boxes into the form's fields with
''' FirmaVeriAl, then updates every row with that code or adds a new row when none exists. It then
''' writes the name into carikartlar, Teminatlar and Ödemeler through Degiştir. Both database
''' methods use the recordset held in rs and must close it before they return.
''' </summary>
Public Class Frm01FirmaKartı

    ''' <summary>
    ''' Holds the code used to look up the row when saving. It is overwritten from the code box by
    ''' FirmaVeriAl, so a code the user edited is saved as a new record.
    ''' </summary>
    Public FirmaKodu As String

    ''' <summary>
    ''' These fields are filled only by FirmaVeriAl and read by the save routine.
    ''' </summary>
    Dim FirmaAdı, Firmaili, Firmailçe As String
    Dim FirmaAdres As String
    Dim Firmaemail As String
    Dim Firmaibanno, FirmaVDairesi, FirmaVNo As String
    Dim FirmaYetkili1 As String
    Dim FirmaYetkili2 As String
    Dim FirmaTelNo1 As String
    Dim FirmaTelNo2 As String
    Dim FirmaDurumu As String

    ''' <summary>
    ''' Only the exact string "YENİ" selects the new-card title; any other value selects the edit
    ''' title.
    ''' </summary>
    Public Sub New(ByVal xFirmaKodu As String, ByVal xFirmaAdi As String, xFrmBaslik As String, ByVal xFrmDurumu As String)
        InitializeComponent()
        If xFrmBaslik = "YENİ" Then
            Me.Text = "YENİ FİRMA KARTI"
        Else
            Me.Text = "FİRMA BİLGİ DÜZENLE"
        End If


        Me.TxtFirmaKodu.Text = xFirmaKodu
        Me.TxtFirmaAdi.Text = xFirmaAdi
        ' Sets the colours on Load. FirmaVeriAl replaces it with the radio choice before any save.
        FirmaDurumu = xFrmDurumu

    End Sub

    Private Sub Frm01FirmaKartı_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon

        Me.BackColor = Color.LightGoldenrodYellow
        Me.GroupBox1.BackColor = Color.LightGoldenrodYellow
        Me.GroupBox2.BackColor = Color.LightGoldenrodYellow
        Me.GroupBox3.BackColor = Color.LightGoldenrodYellow
        ' Starts yellow and switches to blue only for "ALICI", so any other status, including an
        ' empty one, stays yellow.
        If FirmaDurumu = "ALICI" Then
            Me.BackColor = Color.AliceBlue
            Me.GroupBox1.BackColor = Color.AliceBlue
            Me.GroupBox2.BackColor = Color.AliceBlue
            Me.GroupBox3.BackColor = Color.AliceBlue
        End If
        ' Runs after the constructor has filled the code box, so a stored row overwrites the name
        ' passed in.
        Call FirmaBilgiAl(TxtFirmaKodu.Text)
    End Sub
    Public Sub FirmaBilgiAl(ByVal xFirmakodu As String)
        Dim sql1 As String
        On Error GoTo L0
        ' Doubling single quotes keeps the code inside the SQL literal: a code of A'B becomes
        ' 'A''B'.
        sql1 = "select * from firma where kodu='" & Replace(xFirmakodu, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(sql1, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Both EOF and BOF are true only for an empty result. Then the boxes keep the values from
        ' the constructor.
        If rs.EOF And rs.BOF = True Then
        Else
            rs.MoveFirst()
            Do Until rs.EOF
                ' Resets to buyer for each row, so a status other than ALICI or SATICI shows as
                ' ALICI. If several rows share the code, the last one read fills the boxes.
                RBtnAlici.Checked = True
                If rs.Fields("durumu").Value & "" = "ALICI" Then
                    Me.RBtnAlici.Checked = True
                End If
                If rs.Fields("durumu").Value & "" = "SATICI" Then
                    Me.RBtnSatici.Checked = True
                End If
                TxtFirmaKodu.Text = rs.Fields("kodu").Value & ""
                TxtFirmaAdi.Text = rs.Fields("adi").Value & ""
                Txtil.Text = rs.Fields("il").Value & ""
                Txtilçe.Text = rs.Fields("ilce").Value & ""
                TxtAdres.Text = rs.Fields("adres").Value & ""
                TxtMail.Text = rs.Fields("email").Value & ""
                TxtibanNo.Text = rs.Fields("ibanno").Value & ""
                TxtVergiDairesi.Text = rs.Fields("vergidairesi").Value & ""
                TxtVergiNo.Text = rs.Fields("vergino").Value & ""
                TxtYetkili1.Text = rs.Fields("yetkili1").Value & ""
                TxtTelno1.Text = rs.Fields("tel1").Value & ""
                TxtYetkili2.Text = rs.Fields("yetkili2").Value & ""
                TxtTelNo2.Text = rs.Fields("tel2").Value & ""
                rs.MoveNext()
            Loop
        End If
10:
        rs.Close()
        rs = Nothing
        Exit Sub
' On failure the recordset is closed if it was opened, and the error is shown.
L0:
        If Not rs Is Nothing AndAlso rs.State = ObjectStateEnum.adStateOpen Then rs.Close()
        rs = Nothing
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "HATA UYARISI ...")
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        Dim sql1 As String
        On Error GoTo L1
        ' Trimming first means surrounding spaces neither count toward the five-character limit
        ' nor get saved.
        TxtFirmaKodu.Text = Trim(TxtFirmaKodu.Text)
        If TxtFirmaKodu.TextLength > 5 Then
            MsgBox("Firma Kodu en fazla 5 karakter olmalı.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If

        ' Must run before the query because the query reads FirmaKodu, which this call sets from
        ' the code box.
        Call FirmaVeriAl()
        sql1 = "select * from firma where kodu='" & Replace(FirmaKodu, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(sql1, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF = True Then
        Else
            rs.MoveFirst()
            Do Until rs.EOF
                ' Every row with the matching code is rewritten with the same values, including
                ' the status chosen by the radio buttons.
                rs.Fields("durumu").Value = FirmaDurumu
                rs.Fields("kodu").Value = FirmaKodu
                rs.Fields("adi").Value = FirmaAdı
                rs.Fields("il").Value = Firmaili
                rs.Fields("ilce").Value = Firmailçe
                rs.Fields("adres").Value = FirmaAdres
                rs.Fields("email").Value = Firmaemail
                rs.Fields("ibanno").Value = Firmaibanno
                rs.Fields("vergidairesi").Value = FirmaVDairesi
                rs.Fields("vergino").Value = FirmaVNo
                rs.Fields("yetkili1").Value = FirmaYetkili1
                rs.Fields("tel1").Value = FirmaTelNo1
                rs.Fields("yetkili2").Value = FirmaYetkili2
                rs.Fields("tel2").Value = FirmaTelNo2
                rs.Update()
                rs.MoveNext()
            Loop
            ' Skips the insert that follows, which is reached only when the query returned no
            ' rows.
            GoTo 100
        End If
10:
        ' Adds the row to the same empty recordset, which is still bound to the firma table.
        rs.AddNew()
        rs.Fields("durumu").Value = FirmaDurumu
        rs.Fields("kodu").Value = FirmaKodu
        rs.Fields("adi").Value = FirmaAdı
        rs.Fields("il").Value = Firmaili
        rs.Fields("ilce").Value = Firmailçe
        rs.Fields("adres").Value = FirmaAdres
        rs.Fields("email").Value = Firmaemail
        rs.Fields("ibanno").Value = Firmaibanno
        rs.Fields("vergidairesi").Value = FirmaVDairesi
        rs.Fields("vergino").Value = FirmaVNo
        rs.Fields("yetkili1").Value = FirmaYetkili1
        rs.Fields("tel1").Value = FirmaTelNo1
        rs.Fields("yetkili2").Value = FirmaYetkili2
        rs.Fields("tel2").Value = FirmaTelNo2
        rs.Update()
100:
        rs.Close()
        rs = Nothing
        ' Runs after every successful save, even when the name is unchanged, so the other tables
        ' always end up with the current name.
        Call Degiştir(FirmaKodu, FirmaAdı)
        ' Set before Close so the calling form can tell that a save happened.
        Me.DialogResult = DialogResult.OK
        MsgBox("KAYIT TAMAMLANDI.", MsgBoxStyle.Information, "BİLGİ")
        Me.Close()
        Exit Sub
' Any failure, including in Degiştir, lands here, closes the recordset if it is still open and
' leaves the form open.
L1:
        If Not rs Is Nothing AndAlso rs.State = ObjectStateEnum.adStateOpen Then rs.Close()
        rs = Nothing
        MsgBox(Err.Description, MsgBoxStyle.MsgBoxHelp, "Hata Uyarısı")
    End Sub

    ''' <summary>
    ''' Each UPDATE runs through Recordset.Open and changes the name on every row with the given
    ''' code. Codes with no rows are left as they are, and no rows are added.
    ''' </summary>
    Public Sub Degiştir(ByVal xFirmaKod As String, ByVal xYeniFirmaAdi As String)
        Dim sql0 As String

        sql0 = "update carikartlar set firmaadı='" & Replace(xYeniFirmaAdi, "'", "''") & "' where firmakod='" & Replace(xFirmaKod, "'", "''") & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(sql0, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


        sql0 = "update Teminatlar set firmaadı='" & Replace(xYeniFirmaAdi, "'", "''") & "' where firmakod='" & Replace(xFirmaKod, "'", "''") & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(sql0, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        sql0 = "update Ödemeler set firmaadı='" & Replace(xYeniFirmaAdi, "'", "''") & "' where firmakod='" & Replace(xFirmaKod, "'", "''") & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(sql0, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

    End Sub

    Public Sub FirmaVeriAl()
        FirmaKodu = TxtFirmaKodu.Text
        FirmaAdı = TxtFirmaAdi.Text
        Firmaili = Txtil.Text
        Firmailçe = Txtilçe.Text
        FirmaAdres = TxtAdres.Text
        Firmaemail = TxtMail.Text
        Firmaibanno = TxtibanNo.Text
        FirmaVDairesi = TxtVergiDairesi.Text
        FirmaVNo = TxtVergiNo.Text
        FirmaYetkili1 = TxtYetkili1.Text
        FirmaTelNo1 = TxtTelno1.Text
        FirmaYetkili2 = TxtYetkili2.Text
        FirmaTelNo2 = TxtTelNo2.Text

        ' Defaults to SATICI, so the stored status is always either ALICI or SATICI.
        FirmaDurumu = "SATICI"
        If RBtnAlici.Checked Then
            FirmaDurumu = "ALICI"
        End If

    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub RBtnAlici_CheckedChanged(sender As Object, e As EventArgs) Handles RBtnAlici.CheckedChanged
        Call GBoxRenk()
    End Sub

    Private Sub RBtnSatici_CheckedChanged(sender As Object, e As EventArgs) Handles RBtnSatici.CheckedChanged
        Call GBoxRenk()
    End Sub
    ''' <summary>
    ''' Called whenever either radio button changes, so both handlers fire on one switch and the
    ''' colours follow the last checked state.
    ''' </summary>
    Public Sub GBoxRenk()
        If RBtnSatici.Checked = True Then
            Me.BackColor = Color.LightGoldenrodYellow
            Me.GroupBox1.BackColor = Color.LightGoldenrodYellow
            Me.GroupBox2.BackColor = Color.LightGoldenrodYellow
            Me.GroupBox3.BackColor = Color.LightGoldenrodYellow
        End If
        If RBtnAlici.Checked = True Then
            Me.BackColor = Color.AliceBlue
            Me.GroupBox1.BackColor = Color.AliceBlue
            Me.GroupBox2.BackColor = Color.AliceBlue
            Me.GroupBox3.BackColor = Color.AliceBlue
        End If

    End Sub
End Class
