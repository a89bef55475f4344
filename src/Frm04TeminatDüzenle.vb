''' <summary>
''' Both GBoxBorc and GBoxAlacak sit at the same spot on the form, so exactly one is shown at a
''' time; the BORÇ/ALACAK radio buttons pick which, and only the visible group's fields are saved.
''' </summary>
Public Class Frm04TeminatDüzenle
    Dim TeminatKod As String
    Dim FirmaKodu As String
    Dim FirmaAdı As String
    Dim SonTeminatKod As String
    ''' <summary>
    ''' Pass an empty xTeminatKod to open the form for a new record, or an existing code to edit it.
    ''' xSonTeminatKod is the code the next free guarantee code is counted up from.
    ''' </summary>
    Public Sub New(xTeminatKod As String, xFirmaKod As String, xFirmaAdı As String, xSonTeminatKod As String)
        InitializeComponent()
        TeminatKod = xTeminatKod
        FirmaKodu = xFirmaKod
        FirmaAdı = xFirmaAdı
        SonTeminatKod = xSonTeminatKod
    End Sub
    Private Sub Frm04TeminatDüzenle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The fields passed to the constructor are applied here rather than in New, because the
        ' controls are only ready to show values once the form loads.
        Me.Icon = AnaFrm.Icon
        TxtFirmaKodu.Text = FirmaKodu
        TxtFirmaAdı.Text = FirmaAdı
        TxtİslemTarihi.Value = Now()
        TxtTeminatKod.Enabled = False
        TxtAlacakTutarı.Text = 0
        TxtBorçTutarı.Text = 0
        TxtAciklama.Text = ""
        TxtBankaFisNo.Text = ""
        If TeminatKod = "" Then
            Me.Text = "YENİ TEMİNAT GİRİŞİ"
            ' TxtTemizle runs before TeminatKodAl because it blanks TxtTeminatKod, which would
            ' otherwise wipe the code just generated.
            TxtTemizle()
            TeminatKodAl()
        Else
            Me.Text = "TEMİNAT DÜZENLEME"
            TeminatGöster(TeminatKod)
        End If
        ' This runs after TeminatGöster, which may have checked RBtnAlacak, so the visible amount
        ' group matches the loaded record; later changes are handled by the radio Click handlers.
        If RBtnBorc.Checked = True Then
            GBoxBorc.Visible = True
            GBoxAlacak.Visible = False
        Else
            GBoxBorc.Visible = False
            GBoxAlacak.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Loads every row with the given code into the controls; if several rows share the code, the
    ''' last one read wins. If no row matches, the controls keep the defaults set in Load.
    ''' </summary>
    Sub TeminatGöster(xTeminatKod As String)
        Dim xSql As String
        xSql = "select * from teminatlar where teminatkod='" _
            & Replace(xTeminatKod, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(xSql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                TxtFirmaKodu.Text = rs.Fields("firmakod").Value & ""  'firma kayıt defterinden gelen kod
                TxtFirmaAdı.Text = rs.Fields("firmaadı").Value & ""
                TxtTeminatKod.Text = rs.Fields("teminatkod").Value & ""
                ' The date is read as text and then assigned to a DateTimePicker, so it relies on
                ' VB's implicit string-to-date conversion under the current culture.
                TxtİslemTarihi.Value = rs.Fields("islemtarihi").Value & ""
                If rs.Fields("islemtürü").Value & "" = "BORÇ" Then
                    RBtnBorc.Checked = True
                    CBoxÖdemeTürüBorc.Text = rs.Fields("ödemetürü").Value & ""
                    TxtİhaleNoBorc.Text = rs.Fields("ihaleno").Value & ""
                    TxtBorçTutarı.Text = rs.Fields("borçtutarı").Value & ""
                    If TxtBorçTutarı.Text = "" Then TxtBorçTutarı.Text = "0"
                    ' Shows the amount with thousands separators and two decimals, for example
                    ' 1500 becomes 1,500.00, or 1.500,00 under Turkish culture.
                    TxtBorçTutarı.Text = Format(Convert.ToDouble(TxtBorçTutarı.Text), "N")
                Else
                    RBtnAlacak.Checked = True
                    CBoxÖdemeTürüAlacak.Text = rs.Fields("ödemetürü").Value & ""
                    TxtİhaleNoAlacak.Text = rs.Fields("ihaleno").Value & ""
                    TxtAlacakTutarı.Text = rs.Fields("alacaktutarı").Value & ""
                    If TxtAlacakTutarı.Text = "" Then TxtAlacakTutarı.Text = "0"
                    TxtAlacakTutarı.Text = Format(Convert.ToDouble(TxtAlacakTutarı.Text), "N")
                End If
                TxtAciklama.Text = rs.Fields("açıklama").Value & ""
                TxtBankaFisNo.Text = rs.Fields("bankafisno").Value & ""
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Starts from the digits at positions 3 to 7 of SonTeminatKod, for example "TM00042" gives 42,
    ''' or 0 if SonTeminatKod is empty. The first pass tests TM00042 itself. If that code exists,
    ''' the count is above 0, so the number goes up to 43, control jumps back to label 25, and
    ''' TM00043 is built and tested. This repeats until a code with no rows is found.
    ''' </summary>
    Sub TeminatKodAl()
        Dim xKod As Integer
        Dim xKod1 As String
        Dim xBicim As String
        Dim xSayi As Integer
        xKod = Val(Mid(SonTeminatKod, 3, 5))
        ' With this pattern an integer prints zero-padded to five digits with no decimal point, so
        ' 42 becomes "00042".
        xBicim = "00000.##"
25:     xSayi = 0
        xKod1 = "TM" & xKod.ToString(xBicim)
        'toplam sayı tespiti ****************
        Dim SorguStr0 As String = "SELECT COUNT(*) FROM (SELECT DISTINCT teminatkod FROM teminatlar where " _
                & "teminatkod='" & xKod1 & "')"
        rs0 = New ADODB.Recordset
        rs0.Open(SorguStr0, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        xSayi = Val(rs0.Fields(0).Value)
        rs0.Close()
        rs0 = Nothing
        If xSayi > 0 Then
            xKod = xKod + 1
            GoTo 25
        End If
        TxtTeminatKod.Text = xKod1
    End Sub

    Sub TxtTemizle()
        CBoxÖdemeTürüBorc.SelectedIndex = 0
        CBoxÖdemeTürüAlacak.SelectedIndex = 0
        TxtTeminatKod.Text = ""
        TxtİslemTarihi.Value = Now()
        TxtİhaleNoBorc.Text = ""
        TxtİhaleNoAlacak.Text = ""
        TxtAlacakTutarı.Text = 0
        TxtBorçTutarı.Text = 0
        TxtAciklama.Text = ""
        TxtBankaFisNo.Text = ""
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saving an edit first deletes every row with this code and then adds one new row, in one
    ''' transaction: on an error the delete is rolled back and the error shown. Any column not
    ''' written below is left empty on that new row, including the amount of the side that is not
    ''' selected.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        If TxtTeminatKod.Text = "" Then
            MsgBox("Teminat Kodu Girilmeli.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If
        TeminatKod = TxtTeminatKod.Text
        On Error GoTo Hata
        conn.BeginTrans()
        VeriSil(TeminatKod)
        Dim xSql As String
        xSql = "select * from teminatlar where teminatkod='" _
            & Replace(TeminatKod, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(xSql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Opening the select just before AddNew gives an updatable recordset on the teminatlar
        ' table. The matching rows were already deleted, so the new row is the only one with this
        ' code.
        rs.AddNew()
        rs.Fields("firmakod").Value = TxtFirmaKodu.Text & ""
        rs.Fields("firmaadı").Value = TxtFirmaAdı.Text & ""
        rs.Fields("teminatkod").Value = TxtTeminatKod.Text & ""
        ' Only the short date text is stored, so the time part of the picker's value is dropped.
        rs.Fields("islemtarihi").Value = TxtİslemTarihi.Value.ToShortDateString & ""
        If RBtnBorc.Checked = True Then
            rs.Fields("islemtürü").Value = "BORÇ"
            rs.Fields("teminattürü").Value = CBoxÖdemeTürüBorc.Text & ""
            rs.Fields("ödemetürü").Value = CBoxÖdemeTürüBorc.Text & ""
            rs.Fields("ihaleno").Value = TxtİhaleNoBorc.Text
            rs.Fields("borçtutarı").Value = SayiyaDönüstür(TxtBorçTutarı.Text & "").ToString
        Else
            rs.Fields("islemtürü").Value = "ALACAK"
            rs.Fields("teminattürü").Value = CBoxÖdemeTürüAlacak.Text & ""
            rs.Fields("ödemetürü").Value = CBoxÖdemeTürüAlacak.Text & ""
            rs.Fields("ihaleno").Value = TxtİhaleNoAlacak.Text
            rs.Fields("alacaktutarı").Value = SayiyaDönüstür(TxtAlacakTutarı.Text & "").ToString
        End If
        rs.Fields("açıklama").Value = TxtAciklama.Text & ""
        rs.Fields("bankafisno").Value = TxtBankaFisNo.Text & ""
        rs.Update()
        rs.Close()
        rs = Nothing
        conn.CommitTrans()
        ' Setting DialogResult closes the form when it was shown with ShowDialog, and tells the
        ' caller that a record was saved.
        Me.DialogResult = DialogResult.OK
        Exit Sub
Hata:
        conn.RollbackTrans()
        rs = Nothing
        RealHata(Err.Number, Err.Description)
    End Sub

    ''' <summary>
    ''' Opening a recordset on a DELETE statement runs the statement; it returns no rows, so there
    ''' is nothing to read or close.
    ''' </summary>
    Sub VeriSil(xTeminatKod As String)
        Dim xSql As String
        xSql = "delete from teminatlar where teminatkod='" _
            & Replace(xTeminatKod, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(xSql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs = Nothing
    End Sub

    Private Sub TxtBorçTutarı_TextChanged(sender As Object, e As EventArgs) Handles TxtBorçTutarı.TextChanged, TxtBankaFisNo.TextChanged

    End Sub

    ''' <summary>
    ''' Formats the amount when the box is left, as the credit box does below; text that is not a
    ''' number is left as typed, and saving reports it.
    ''' </summary>
    Private Sub TxtBorçTutarı_LostFocus(sender As Object, e As EventArgs) Handles TxtBorçTutarı.LostFocus, TxtBankaFisNo.LostFocus
        If TxtBorçTutarı.Text = "" Then TxtBorçTutarı.Text = "0"
        If IsNumeric(TxtBorçTutarı.Text) Then TxtBorçTutarı.Text = Format(Convert.ToDouble(TxtBorçTutarı.Text), "N")
    End Sub
    Private Sub TxtAlacakTutarı_TextChanged(sender As Object, e As EventArgs) Handles TxtAlacakTutarı.TextChanged

    End Sub
    Private Sub TxtAlacakTutarı_LostFocus(sender As Object, e As EventArgs) Handles TxtAlacakTutarı.LostFocus
        If TxtAlacakTutarı.Text = "" Then TxtAlacakTutarı.Text = "0"
        If IsNumeric(TxtAlacakTutarı.Text) Then TxtAlacakTutarı.Text = Format(Convert.ToDouble(TxtAlacakTutarı.Text), "N")
    End Sub

    Private Sub RBtnBorc_CheckedChanged(sender As Object, e As EventArgs) Handles RBtnBorc.CheckedChanged
    End Sub

    ''' <summary>
    ''' Click is used rather than CheckedChanged, so setting Checked in code, as TeminatGöster does,
    ''' does not switch the groups; Load does that instead.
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
    Private Sub RBtnAlacak_CheckedChanged(sender As Object, e As EventArgs) Handles RBtnAlacak.CheckedChanged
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

End Class
