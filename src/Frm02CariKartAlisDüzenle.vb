Imports ADODB
''' <summary>
''' Shows one ledger entry for a firm, either new or being edited. The constructor stores the values
''' passed in. Load then uses them to choose the mode and fill the controls. Saving writes the entry
''' back through the rs recordset and the conn connection, which every method here uses in turn.
''' </summary>
Public Class Frm02CariKartAlisDüzenle
    ''' <summary>
    ''' An empty CariKod means a new entry. SonCariKod is the starting point for finding a free
    ''' code. An İslemTürü of "BORÇ" selects debit, and any other value selects credit.
    ''' </summary>
    Dim CariKod, FirmaKodu, FirmaAdı, SonCariKod, İslemTürü As String

    ''' <summary>
    ''' InitializeComponent has to run before Load, because Load writes into the controls it
    ''' creates.
    ''' </summary>
    Sub New(ByVal xCariKod As String, ByVal xFirmaKod As String, ByVal xFirmaAdı As String, ByVal xSonCariKod As String, ByVal xİslemTürü As String)
        MyBase.New()
        InitializeComponent()
        CariKod = xCariKod
        FirmaKodu = xFirmaKod
        FirmaAdı = xFirmaAdı
        SonCariKod = xSonCariKod
        İslemTürü = xİslemTürü
    End Sub


    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub Frm02CariKartAlisDüzenle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form takes its icon from AnaFrm.
        Me.Icon = AnaFrm.Icon


        TxtFirmaKodu.Text = FirmaKodu
        TxtFirmaAdı.Text = FirmaAdı
        TxtİslemTarihi.Value = Now
        GBoxAlacak.Visible = False
        TxtCariKod.Enabled = False
        ' This is only the default side. If CariKartGöster loads a stored record, it can switch
        ' the radio buttons.
        If İslemTürü = "BORÇ" Then RBtnBorc.Checked = True Else RBtnAlacak.Checked = True
        ' In the new-entry path the fields are cleared first, so the code that CariKodAl writes
        ' into TxtCariKod is the last value left there.
        If CariKod = "" Then
            Me.Text = "YENİ CARİ KART GİRİŞİ"
            TxtTemizle()
            CariKodAl()
        Else
            Me.Text = "CARİ KART DÜZENLEME"
            CariKartGöster(CariKod)
        End If

        ' Visibility is set after loading because the record may have changed the radio choice.
        ' GBoxBorc and GBoxAlacak sit at the same location, so exactly one of them must be
        ' visible.
        If RBtnBorc.Checked = True Then
            GBoxBorc.Visible = True
            GBoxAlacak.Visible = False
        Else
            GBoxBorc.Visible = False
            GBoxAlacak.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Fills the controls from every row with this code. If there are several rows, the last row's
    ''' values remain. If there are none, the controls keep their current contents.
    ''' </summary>
    Sub CariKartGöster(ByVal xCariKod As String)
        Dim Sorgu As String
        Sorgu = "select * from carikartlar where carikod='" & Replace(xCariKod, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While rs.EOF <> True

                TxtFirmaKodu.Text = rs.Fields.Item("firmakod").Value & ""
                TxtFirmaAdı.Text = rs.Fields.Item("firmaadı").Value & ""
                TxtCariKod.Text = rs.Fields.Item("carikod").Value & ""
                ' The stored text is converted to a Date implicitly when it is assigned to Value.
                TxtİslemTarihi.Value = rs.Fields.Item("islemtarihi").Value & ""

                If rs.Fields.Item("islemtürü").Value & "" = "BORÇ" Then
                    RBtnBorc.Checked = True
                    CBoxFaturaTürüBorc.Text = rs.Fields.Item("faturatürü").Value & ""
                    ' A missing invoice date falls back to today so that the picker always holds a
                    ' valid value.
                    If rs.Fields.Item("faturatarihi").Value & "" = "" Then
                        TxtFaturaTarihiBorc.Value = Now
                    Else
                        TxtFaturaTarihiBorc.Value = rs.Fields.Item("faturatarihi").Value & ""
                    End If
                    TxtFaturaNoBorc.Text = rs.Fields.Item("faturano").Value & ""
                    TxtBorçTutarı.Text = rs.Fields.Item("borçtutarı").Value & ""
                    CBoxÖdemeTürüBorc.Text = rs.Fields.Item("ödemetürü").Value & ""
                    If TxtBorçTutarı.Text = "" Then TxtBorçTutarı.Text = "0"
                    TxtBorçTutarı.Text = Format(Convert.ToDouble(TxtBorçTutarı.Text), "N")
                Else
                    RBtnAlacak.Checked = True
                    CBoxFaturaTürüAlacak.Text = rs.Fields.Item("faturatürü").Value & ""
                    If rs.Fields.Item("faturatarihi").Value & "" = "" Then
                        TxtFaturaTarihiAlacak.Value = Now
                    Else
                        TxtFaturaTarihiAlacak.Value = rs.Fields.Item("faturatarihi").Value & ""
                    End If
                    TxtFaturaNoAlacak.Text = rs.Fields.Item("faturano").Value & ""
                    TxtAlacakTutarı.Text = rs.Fields.Item("alacaktutarı").Value & ""
                    CBoxÖdemeTürüAlacak.Text = rs.Fields.Item("ödemetürü").Value & ""
                    If TxtAlacakTutarı.Text = "" Then TxtAlacakTutarı.Text = "0"
                    TxtAlacakTutarı.Text = Format(Convert.ToDouble(TxtAlacakTutarı.Text), "N")

                End If
                ' The bank slip number applies to both sides, so it is read outside the branch.
                TxtBankaFisNo.Text = rs.Fields.Item("bankafisno").Value & ""

                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Takes five characters from position 3 of SonCariKod, after the "CK" prefix. Val turns them
    ''' into a number, for example "CK00041" gives 41. It tries "CK00041" first, then counts rows
    ''' with that code. If a row exists, it tries "CK00042", and so on, stopping at the first code
    ''' with no rows. An empty SonCariKod starts the search at "CK00000".
    ''' </summary>
    Sub CariKodAl()
        Dim SonCariNo As Integer = Val(Mid(SonCariKod, 3, 5))
        Dim Sayi As String = "00000.##"
        Dim Sorgu As String
        Dim icerik As Integer
        Dim yenikod As String
        Do
            icerik = 0
            yenikod = "CK" + (SonCariNo).ToString(Sayi)
            ' yenikod holds only "CK" and digits, so it is put into the query without quote
            ' escaping.
            Sorgu = "SELECT COUNT(*) FROM (SELECT DISTINCT carikod FROM CariKartlar where carikod='" & yenikod & "')"
            rs0 = New ADODB.Recordset
            rs0.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            icerik = Val(rs0.Fields(0).Value)
            rs0.Close()
            rs0 = Nothing
            If icerik <= 0 Then
                Exit Do

            End If
            SonCariNo = SonCariNo + 1
        Loop
        TxtCariKod.Text = yenikod
    End Sub
    ''' <summary>
    ''' Index 0 is the empty first item in each combo box. Clearing an amount box fires its
    ''' TextChanged handler, which puts "0" back.
    ''' </summary>
    Sub TxtTemizle()
        TxtCariKod.Text = ""
        CBoxFaturaTürüBorc.SelectedIndex = 0
        TxtFaturaTarihiBorc.Value = Now
        TxtFaturaNoBorc.Text = ""
        TxtBorçTutarı.Text = ""
        CBoxÖdemeTürüBorc.SelectedIndex = 0

        CBoxFaturaTürüAlacak.SelectedIndex = 0
        TxtFaturaTarihiAlacak.Value = Now
        TxtFaturaNoAlacak.Text = ""
        TxtAlacakTutarı.Text = ""
        CBoxÖdemeTürüAlacak.SelectedIndex = 0

        TxtBankaFisNo.Text = ""

    End Sub

    ''' <summary>
    ''' Picks the next free code again, searching from SonCariKod.
    ''' </summary>
    Private Sub BtnYeniCariKod_Click(sender As Object, e As EventArgs)
        CariKodAl()
    End Sub

    ''' <summary>
    ''' Saves by replacing the entry. All rows with this code are deleted, then one new row is
    ''' added, in one transaction: on an error the delete is rolled back and the error shown. Only
    ''' the selected side's fields are written, so the other side's amount is left to whatever the
    ''' table supplies.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        Dim Sorgu As String
        ' TxtCariKod is disabled, so it is normally filled by CariKodAl or CariKartGöster.
        If TxtCariKod.Text = "" Then
            MsgBox("Cari Kod Girilmeli.", vbCritical, "UYARI")
            Exit Sub
        End If

        CariKod = TxtCariKod.Text
        On Error GoTo Hata
        conn.BeginTrans()
        VeriSil(CariKod)
        ' The code was just deleted, so this query returns no rows. It only serves as a target
        ' with the table's columns for AddNew.
        Sorgu = "select * from carikartlar where carikod='" & Replace(CariKod, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        rs.Fields.Item("firmakod").Value = TxtFirmaKodu.Text & ""
        rs.Fields.Item("firmaadı").Value = TxtFirmaAdı.Text & ""
        rs.Fields.Item("carikod").Value = TxtCariKod.Text & ""
        ' Dates are stored as short-date text in the current culture. CariKartGöster parses them
        ' back into dates when the entry is opened again.
        rs.Fields.Item("islemtarihi").Value = TxtİslemTarihi.Value.ToShortDateString() & ""
        If RBtnBorc.Checked = True Then
            rs.Fields.Item("islemtürü").Value = "BORÇ"
            rs.Fields.Item("faturatürü").Value = CBoxFaturaTürüBorc.Text & ""
            rs.Fields.Item("faturatarihi").Value = TxtFaturaTarihiBorc.Value.ToShortDateString() & ""
            rs.Fields.Item("faturano").Value = TxtFaturaNoBorc.Text
            rs.Fields.Item("ödemetürü").Value = CBoxÖdemeTürüBorc.Text & ""
            ' The amount passes through SayiyaDönüstür and is stored as the string form of its
            ' result.
            rs.Fields.Item("borçtutarı").Value = SayiyaDönüstür(TxtBorçTutarı.Text & "").ToString
            rs.Fields.Item("açıklama").Value = "BORÇ"
        Else
            rs.Fields.Item("islemtürü").Value = "ALACAK"
            rs.Fields.Item("faturatürü").Value = CBoxFaturaTürüAlacak.Text & ""
            rs.Fields.Item("faturatarihi").Value = TxtFaturaTarihiAlacak.Value.ToShortDateString() & ""
            rs.Fields.Item("faturano").Value = TxtFaturaNoAlacak.Text
            rs.Fields.Item("ödemetürü").Value = CBoxÖdemeTürüAlacak.Text & ""
            rs.Fields.Item("alacaktutarı").Value = SayiyaDönüstür(TxtAlacakTutarı.Text & "").ToString
            rs.Fields.Item("açıklama").Value = "ALACAK"
        End If
        rs.Fields.Item("bankafisno").Value = TxtBankaFisNo.Text & ""
        rs.Update()
        rs.Close()
        rs = Nothing
        conn.CommitTrans()
        ' Setting DialogResult tells the caller that the save succeeded.
        Me.DialogResult = DialogResult.OK
        Exit Sub
Hata:
        conn.RollbackTrans()
        rs = Nothing
        RealHata(Err.Number, Err.Description)
    End Sub
    ''' <summary>
    ''' A delete returns no rows, so the recordset is only released afterwards.
    ''' </summary>
    Sub VeriSil(ByVal xCariKod As String)
        Dim Sorgu As String
        Sorgu = "delete from carikartlar where carikod='" & Replace(xCariKod, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Keeps the credit amount from ever being empty. Clearing the box fires this handler again,
    ''' this time with "0".
    ''' </summary>
    Private Sub TxtAlacakTutarı_TextChanged(sender As Object, e As EventArgs) Handles TxtAlacakTutarı.TextChanged
        If TxtAlacakTutarı.Text = "" Then TxtAlacakTutarı.Text = "0"
    End Sub

    Private Sub RBtnBorc_CheckedChanged(sender As Object, e As EventArgs) Handles RBtnBorc.CheckedChanged
    End Sub
    Private Sub RBtnAlacak_CheckedChanged(sender As Object, e As EventArgs) Handles RBtnAlacak.CheckedChanged
    End Sub

    ''' <summary>
    ''' The two group boxes overlap, so a click shows the debit box and hides the credit box, or the
    ''' other way around.
    ''' </summary>
    Private Sub RBtnBorc_Click(sender As Object, e As EventArgs) Handles RBtnBorc.Click
        If RBtnBorc.Checked = True Then
            GBoxBorc.Visible = True
            GBoxAlacak.Visible = False
        Else
            GBoxBorc.Visible = False
            GBoxAlacak.Visible = True
        End If
    End Sub

    Private Sub RBtnAlacak_Click(sender As Object, e As EventArgs) Handles RBtnAlacak.Click
        If RBtnAlacak.Checked = True Then
            GBoxAlacak.Visible = True
            GBoxBorc.Visible = False
        Else
            GBoxAlacak.Visible = False
            GBoxBorc.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Selecting everything lets typing replace the formatted amount instead of adding to it.
    ''' </summary>
    Private Sub TxtAlacakTutarı_GotFocus(sender As Object, e As EventArgs) Handles TxtAlacakTutarı.GotFocus
        TxtAlacakTutarı.SelectAll()
    End Sub

    ''' <summary>
    ''' Keeps the debit amount from ever being empty, in the same way as the credit box.
    ''' </summary>
    Private Sub TxtBorçTutarı_TextChanged(sender As Object, e As EventArgs) Handles TxtBorçTutarı.TextChanged
        If TxtBorçTutarı.Text = "" Then TxtBorçTutarı.Text = "0"
    End Sub

    Private Sub TxtBorçTutarı_GotFocus(sender As Object, e As EventArgs) Handles TxtBorçTutarı.GotFocus
        TxtBorçTutarı.SelectAll()
    End Sub

End Class
