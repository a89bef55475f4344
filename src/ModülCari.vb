Module ModülCari

    ''' <summary>
    ''' rs0 and rs1 are module-wide recordsets that nothing in this module opens; rs2 below is
    ''' replaced and then released on every KolonKontrolEt_Ekle call, so it cannot hold a result
    ''' between column checks.
    ''' </summary>
    Public rs0 As New ADODB.Recordset
    Public rs1 As New ADODB.Recordset
    Public rs2 As New ADODB.Recordset

    ''' <summary>
    ''' The one shared connection that every query, schema check and ALTER/CREATE in this module
    ''' goes through; BaglantıAc creates it, while BaglantıKapat and TabloSil set it to Nothing, so
    ''' it must be reopened before further use.
    ''' </summary>
    Public conn As ADODB.Connection
    Public connKUL As ADODB.Connection
    Public mdbYoluKUL As String

    Public KulKontrol As Boolean
    Public KullanıcıTipi As String
    Public KulAdı As String
    Public KulSifre As String

    ''' <summary>
    ''' KurumBilgileriYükleme, TabloKontrol and RealHata all assign this recordset, and the first
    ''' two leave it Nothing when they finish, so a caller cannot keep a result in it across calls
    ''' to them.
    ''' </summary>
    Public rs As ADODB.Recordset

    Public mdbYolu As String
    Public YöneticiSifre As String
    Public VTsifre As String
    Public bClose As Boolean

    ''' <summary>
    ''' Company details filled from the kurum table by KurumBilgileriYükleme and reset to empty
    ''' strings by KurumBilgiTemizle; all are kept as text, DVOrani included.
    ''' </summary>
    Public KurumAdı As String
    Public KurumKodu As String
    Public Kurumili As String
    Public Kurumilçe As String
    Public KurumTelNo As String
    Public KurumAdres As String
    Public KurumMüdür As String
    Public KurumVergiDairesi As String
    Public KurumVergiNo As String
    Public KurumMail As String
    Public DVOrani As String

    Public intInputBoxCancel As Integer


    ''' <summary>
    ''' Strips everything except digits, comma, dot and minus, keeps the first comma as the decimal
    ''' mark and drops any comma or dot after it. For example "1.234,56 TL" becomes "1.234,56", and
    ''' "1,2,3" becomes "1,23". The string is then turned into a Double by Visual Basic's implicit
    ''' conversion under the current culture.
    ''' </summary>
    Function SayiyaDönüstür(ByVal xMetin As String) As Double
        Dim sSayi As String = System.Text.RegularExpressions.Regex.Replace(xMetin, "[^0-9,.\-]", "")

        Dim iVirgül As Integer = sSayi.IndexOfAny(",")

        If iVirgül >= 0 Then
            Dim sTamsayı As String = sSayi.Substring(0, iVirgül + 1)
            Dim sOndalık As String = sSayi.Substring(iVirgül + 1).Replace(",", "").Replace(".", "")

            sSayi = sTamsayı + sOndalık
        End If

        ' A minus sign anywhere but the first character removes every minus sign, so "12-" gives
        ' "12" while "-12" keeps its sign.
        If sSayi.LastIndexOf("-") > 0 Then sSayi = sSayi.Replace("-", "")

        SayiyaDönüstür = sSayi
    End Function

    ''' <summary>
    ''' Creates the named subfolder under the application's startup folder only when it does not
    ''' already exist, so repeated calls are harmless.
    ''' </summary>
    Public Sub KlasörOlustur(ByVal xKlasörAdi As String)
        If My.Computer.FileSystem.DirectoryExists(Application.StartupPath + "\" + xKlasörAdi) = False Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\" + xKlasörAdi)
        End If
    End Sub

    ''' <summary>
    ''' Copies any Image into a Bitmap so the Bitmap overload below does the scaling.
    ''' </summary>
    Public Function ResizeImage(ByVal SourceImage As Image, ByVal TargetWidth As Integer, ByVal TargetHeight As Integer) As Bitmap
        Using bmSource As New Bitmap(SourceImage)
            Return ResizeImage(bmSource, TargetWidth, TargetHeight)
        End Using
    End Function

    ''' <summary>
    ''' Fits the source inside a TargetWidth × TargetHeight canvas while keeping its aspect ratio
    ''' and centring it; the unused bands stay transparent because the new 32-bit ARGB bitmap starts
    ''' with all pixels zero. For example, 400×200 into 100×100 takes the Else branch: NewHeight =
    ''' 50 and NewY = 25, so the image is drawn at (0,25) with size 100×50.
    ''' </summary>
    Public Function ResizeImage(ByVal bmSource As Bitmap, ByVal TargetWidth As Integer, ByVal TargetHeight As Integer) As Bitmap
        Dim bmDest As New Bitmap(TargetWidth, TargetHeight, Imaging.PixelFormat.Format32bppArgb)

        Dim nSourceAspectRatio As Double = bmSource.Width / bmSource.Height
        Dim nDestAspectRatio As Double = bmDest.Width / bmDest.Height

        Dim NewX As Integer = 0
        Dim NewY As Integer = 0
        Dim NewWidth As Integer = bmDest.Width
        Dim NewHeight As Integer = bmDest.Height

        ' Equal ratios need no adjustment, so the image fills the whole canvas.
        If nDestAspectRatio = nSourceAspectRatio Then

        ElseIf nDestAspectRatio > nSourceAspectRatio Then
            NewWidth = Convert.ToInt32(Math.Floor(nSourceAspectRatio * NewHeight))
            NewX = Convert.ToInt32(Math.Floor((bmDest.Width - NewWidth) / 2))
        Else
            NewHeight = Convert.ToInt32(Math.Floor((1 / nSourceAspectRatio) * NewWidth))
            NewY = Convert.ToInt32(Math.Floor((bmDest.Height - NewHeight) / 2))
        End If

        Using grDest As Graphics = Graphics.FromImage(bmDest)
            With grDest
                .CompositingQuality = Drawing2D.CompositingQuality.HighQuality
                .InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                .PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
                .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

                .CompositingMode = Drawing2D.CompositingMode.SourceOver
                .DrawImage(bmSource, NewX, NewY, NewWidth, NewHeight)
            End With
        End Using

        Return bmDest
    End Function

    ''' <summary>
    ''' Opens conn on datacari.mdb in the startup folder with the Jet 4.0 provider and the database
    ''' password. Any failure is shown through RealHata and the Sub returns with conn created but
    ''' not open.
    ''' </summary>
    Public Sub BaglantıAc()
        On Error GoTo Hata


        conn = New ADODB.Connection

        mdbYolu = Application.StartupPath + "\datacari.mdb"
        YöneticiSifre = "<ADMIN_PASSWORD>"
        VTsifre = "<DB_PASSWORD>"

        Dim sConnectionString As String
        sConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Jet OLEDB:Database Password= " & VTsifre & " ;" & "Data Source=" & mdbYolu
        conn.Open(sConnectionString)
        Exit Sub

Hata:
        RealHata(Err.Number, Err.Description)
    End Sub

    ''' <summary>
    ''' Closes and drops the shared connection; any later query needs BaglantıAc first.
    ''' </summary>
    Public Sub BaglantıKapat()
        conn.Close()
        conn = Nothing


    End Sub

    ''' <summary>
    ''' Requires an open conn. Clearing first means an empty kurum table leaves every company field
    ''' as an empty string. When the table has several rows, each row overwrites the fields, so the
    ''' last row read wins.
    ''' </summary>
    Public Sub KurumBilgileriYükleme()
        On Error GoTo Hata

        Dim Sorgu As String

        Call KurumBilgiTemizle()

        Sorgu = "select * from kurum"

        rs = New ADODB.Recordset
        rs.Open(Sorgu, ModülCari.conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF And rs.BOF Then
        Else


            rs.MoveFirst()
            Do While rs.EOF <> True

                ' Appending "" turns a DBNull column value into an empty string instead of failing
                ' the assignment.
                KurumAdı = rs.Fields("kurumadi").Value & ""
                KurumKodu = rs.Fields("kurumkodu").Value & ""
                Kurumili = rs.Fields("kurumil").Value & ""
                Kurumilçe = rs.Fields("kurumilce").Value & ""
                KurumMüdür = rs.Fields("kurummüdür").Value & ""
                KurumTelNo = rs.Fields("kurumtelno").Value & ""
                KurumAdres = rs.Fields("kurumadres").Value & ""
                KurumVergiDairesi = rs.Fields("kurumvergidairesi").Value & ""
                KurumVergiNo = rs.Fields("kurumvergino").Value & ""
                KurumMail = rs.Fields("kurummail").Value & ""
                DVOrani = rs.Fields("dvorani").Value & ""

                rs.MoveNext()
            Loop
        End If

10:
        rs.Close()
        rs = Nothing

        Exit Sub
' The error path closes rs if it was opened and then reports only the error text in a message box.
Hata:
        If Not rs Is Nothing AndAlso rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
        rs = Nothing
        MsgBox(Err.Description, MsgBoxStyle.MsgBoxHelp, "Hata Uyarısı")
    End Sub

    Public Sub KurumBilgiTemizle()
        KurumAdı = ""
        KurumKodu = ""
        Kurumili = ""
        Kurumilçe = ""
        KurumTelNo = ""
        KurumAdres = ""
        KurumMüdür = ""
        KurumVergiDairesi = ""
        KurumVergiNo = ""
        KurumMail = ""
        DVOrani = ""
    End Sub

    ''' <summary>
    ''' After the DROP, the shared connection is closed and replaced with a new one from BaglantıAc,
    ''' so any reference a caller kept to the old conn object is closed.
    ''' </summary>
    Public Sub TabloSil(ByRef Ad As String)
        conn.Execute("Drop TABLE " & Ad)

        conn.Close()
        conn = Nothing

        BaglantıAc()
    End Sub
    ''' <summary>
    ''' Brings the database up to the expected schema without touching existing data, and requires
    ''' an open conn. Each missing table is created with a single Text column named sıra, and each
    ''' missing column is added as Text. Running it again adds nothing, so it can be called at every
    ''' start-up, and a new column can be added just by appending another KolonKontrolEt_Ekle call.
    ''' </summary>
    Public Sub TablolarınKontrolü()


        Dim Tabloadi, KolonAdi As String

        Tabloadi = "kurum"
        If TabloKontrol(ModülCari.conn, Tabloadi) = False Then
            ModülCari.conn.Execute("Create TABLE " & Tabloadi & " (sıra Text)")
        End If
        KolonAdi = "kurumadi"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "kurumkodu"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "kurumil"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "kurumilce"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "kurummüdür"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "kurumtelno"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "kurumadres"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "kurumvergidairesi"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "kurumvergino"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "kurummail"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        ' The column-name comparison in KolonKontrolEt_Ekle is done in code against the stored
        ' name, so this spelling must stay the same each run or the check will not find the
        ' existing column.
        KolonAdi = "DVorani"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)

        Tabloadi = "firma"
        If TabloKontrol(ModülCari.conn, Tabloadi) = False Then
            ModülCari.conn.Execute("Create TABLE " & Tabloadi & " (sıra Text)")
        End If
        KolonAdi = "kodu"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "adi"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "il"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "ilce"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "adres"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "email"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "ibanno"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "vergidairesi"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "vergino"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "yetkili1"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "tel1"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "yetkili2"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "tel2"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "borcuyoktur"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "tkysonay"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "durumu"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)

        Tabloadi = "CariKartlar"
        If TabloKontrol(ModülCari.conn, Tabloadi) = False Then
            ModülCari.conn.Execute("Create TABLE " & Tabloadi & " (sıra Text)")
        End If
        KolonAdi = "carikod"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "firmakod"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "firmaadı"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "islemtürü"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "islemtarihi"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "ödemetürü"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "faturatürü"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "faturano"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "faturatarihi"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "borçtutarı"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "alacaktutarı"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "açıklama"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "ödenmedurumu"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "ödemekodu"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "bankafisno"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)

        Tabloadi = "ödemeler"
        If TabloKontrol(ModülCari.conn, Tabloadi) = False Then
            ModülCari.conn.Execute("Create TABLE " & Tabloadi & " (sıra Text)")
        End If
        KolonAdi = "ödemekodu"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "ödemetürü"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "ödemetarihi"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "firmakod"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "firmaadı"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "firmaiban"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "firmavergino"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "firmafaturatarihi"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "firmafaturano"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "matrah"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "damgavergisi"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "kdvdahiltutar"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "ödenecektutar"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)

        Tabloadi = "Teminatlar"
        If TabloKontrol(ModülCari.conn, Tabloadi) = False Then
            ModülCari.conn.Execute("Create TABLE " & Tabloadi & " (sıra Text)")
        End If
        KolonAdi = "teminatkod"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "firmakod"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "firmaadı"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "teminattürü"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "islemtarihi"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "ödemetürü"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "ihaleno"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "borçtutarı"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "alacaktutarı"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "açıklama"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "ödenmedurumu"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "islemtürü"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "ödemekodu"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)
        KolonAdi = "bankafisno"
        Call KolonKontrolEt_Ekle(ModülCari.conn, Tabloadi, KolonAdi)

    End Sub

    ''' <summary>
    ''' Searches the provider's table schema row set for an exact name match and stops at the first
    ''' hit. It reuses the module-level rs, which is left Nothing afterwards.
    ''' </summary>
    Public Function TabloKontrol(ByVal xCon As ADODB.Connection, ByVal Ad As String) As Boolean

        TabloKontrol = False

        ' The schema row set lists every table the provider reports, not only those created by
        ' TablolarınKontrolü.
        rs = xCon.OpenSchema(ADODB.SchemaEnum.adSchemaTables)

        Do While rs.EOF = False

            If rs.Fields("TABLE_NAME").Value = Ad Then
                TabloKontrol = True
                Exit Do
            End If

            rs.MoveNext()
        Loop

        rs.Close()
        rs = Nothing

    End Function

    ''' <summary>
    ''' Opens the whole table only to read its Fields collection, compares each field name with
    ''' KolonAdi, and when none matches adds the column as Text. Both the table and column names are
    ''' placed directly into the SQL text.
    ''' </summary>
    Public Sub KolonKontrolEt_Ekle(ByRef Baglantiadi As ADODB.Connection, ByRef TabloAdi As String, ByRef KolonAdi As String)

        Dim EkleSorgusu As String
        Dim Sorgu As String
        Dim Sonuc As Boolean = False

        Sorgu = "select * from " & TabloAdi

        rs2 = New ADODB.Recordset
        rs2.Open(Sorgu, Baglantiadi, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        For i = 0 To rs2.Fields.Count - 1
            If rs2.Fields(i).Name = KolonAdi Then
                Sonuc = True
                Exit For
            End If
        Next i

        rs2.Close()
        rs2 = Nothing

        If Sonuc = False Then
            EkleSorgusu = "alter table " & TabloAdi & " add " & KolonAdi & " Text"
            Baglantiadi.Execute(EkleSorgusu)
        End If

    End Sub

    ''' <summary>
    ''' Shows the error number and description in a message box; for error number 3705 only, it also
    ''' drops the shared rs.
    ''' </summary>
    Public Sub RealHata(ByRef HataNo As Double, ByRef HataAdi As String)

        MsgBox("HATA OLUŞTU: " & vbCrLf & "Hata kodu: " & HataNo & vbCrLf & "Hata Adı: " & HataAdi, MsgBoxStyle.MsgBoxHelp, "HATA UYARISI")

        If HataNo = 3705 Then rs = Nothing


    End Sub

    ''' <summary>
    ''' Writes an amount in Turkish words with lira and kuruş. A whole number gives cevir(para)
    ''' followed by "  TL ". Otherwise the whole part and the fraction × 100 are converted
    ''' separately. For example, 12.5 gives "OnIki  TL Elli  KR". For 12.35, the fraction times 100
    ''' is about 34.999…, which cevir rounds to 35.
    ''' </summary>
    Public Function ParaCevir(ByVal para As Double)
        If IsNumeric(para) = False Then

        Else
            Dim para1, para2 As String
            ' normal sayılar
            If para - Int(para) = 0 Then
                ParaCevir = cevir(para) + "  TL "
                Exit Function
            Else
                ' Fix cuts toward zero, so -2.5 gives the whole part -2 and the fraction 50. Only
                ' two decimal places survive, because cevir rounds the scaled fraction to a whole
                ' number.
                para1 = cevir(Fix(para))
                para2 = cevir(Math.Abs(para - Fix(para)) * 100)
                ParaCevir = para1 + "  TL " + para2 + "  KR"
                Exit Function
            End If
        End If
        ParaCevir = "Hata"

    End Function

    ''' <summary>
    ''' Same split as ParaCevir but without currency words and with "Virgül" between the parts, so
    ''' 3.25 gives "ÜçVirgülYirmiBeş".
    ''' </summary>
    Public Function YaziyaCevir(ByVal para As Double)
        If IsNumeric(para) = False Then

        Else
            Dim para1, para2 As String
            ' normal sayılar
            If para - Int(para) = 0 Then
                YaziyaCevir = cevir(para)
                Exit Function
            Else
                para1 = cevir(Fix(para))
                para2 = cevir(Math.Abs(para - Fix(para)) * 100)
                YaziyaCevir = para1 + "Virgül" + para2
                Exit Function
            End If
        End If

        YaziyaCevir = "Hata"
    End Function

    ''' <summary>
    ''' Converts a whole number to concatenated Turkish words with no spaces. The number is rounded,
    ''' then padded to 15 digits and read as five three-digit groups, which take the scale words
    ''' Trilyon, Milyar, Milyon, Bin and none in that order. For example, 1250 pads to
    ''' 000000000001250, and its groups give "Bin" and "İkiYüzElli", so the result is
    ''' "BinİkiYüzElli".
    ''' </summary>
    Private Function cevir(ByVal sayi As Double)

        Dim birler(9), onlar(9), yuzler(4) As String
        Dim sayilar(15)
        Dim fragman(3)

        birler(0) = ""
        birler(1) = "Bir"
        birler(2) = "İki"
        birler(3) = "Üç"
        birler(4) = "Dört"
        birler(5) = "Beş"
        birler(6) = "Altı"
        birler(7) = "Yedi"
        birler(8) = "Sekiz"
        birler(9) = "Dokuz"

        onlar(0) = ""
        onlar(1) = "On"
        onlar(2) = "Yirmi"
        onlar(3) = "Otuz"
        onlar(4) = "Kırk"
        onlar(5) = "Elli"
        onlar(6) = "Altmış"
        onlar(7) = "Yetmiş"
        onlar(8) = "Seksen"
        onlar(9) = "Doksan"

        yuzler(0) = "Trilyon"
        yuzler(1) = "Milyar"
        yuzler(2) = "Milyon"
        yuzler(3) = "Bin"
        yuzler(4) = ""

        Dim i, j As Integer
        Dim yazi, yzlk As String
        Dim sayi2 As String
        Dim eksipozitif As Integer

        ' Math.Round with no mode rounds halves to even, so 2.5 becomes 2. Str puts a leading
        ' space before a non-negative number and "-" before a negative one, and that first
        ' character records the sign.
        sayi2 = Str(Math.Round(sayi, 0))
        If Left(sayi2, 1) = " " Then
            eksipozitif = 1
        Else
            eksipozitif = 0
        End If

        ' Removes the sign character; more than 15 digits would not fit the five groups, so such
        ' numbers return "HATA".
        sayi2 = Right(sayi2, Len(sayi2) - 1)
        If Len(sayi2) > 15 Then
            GoTo hata
        End If

        sayi2 = sayi2.PadLeft(15, "0")
        For j = 1 To 15
            sayilar(j) = Val(Mid(sayi2, j, 1))
        Next j

        yazi = ""
        yzlk = ""

        For i = 0 To 4
            fragman(1) = sayilar((i * 3) + 1)
            fragman(2) = sayilar((i * 3) + 2)
            fragman(3) = sayilar((i * 3) + 3)

            ' A hundreds digit of 1 is written as "Yüz" rather than "BirYüz", as Turkish requires.
            If fragman(1) = 0 Then
                yzlk = ""
            ElseIf fragman(1) = 1 Then
                yzlk = "Yüz"
            Else
                yzlk = birler(fragman(1)) + "Yüz"
            End If

            yzlk = yzlk + onlar(fragman(2)) + birler(fragman(3))

            ' The scale word is attached only when the group is not all zeros, so 1000000 gives
            ' "BirMilyon" with no empty groups in between.
            If yzlk <> "" Then
                yzlk = yzlk + yuzler(i)
            End If

            ' In the thousands group, "BirBin" is shortened to "Bin", so 1000 reads "Bin". Groups
            ' such as 101 thousand keep their "Bir" ("YüzBirBin").
            If i = 3 And yzlk = "BirBin" Then
                yzlk = "Bin"
            End If

            yazi = yazi + yzlk
        Next i


        ' Zero produces no words from the groups, so "sıfır" is used and capitalised below to
        ' "Sıfır".
        If yazi = "" Then
            yazi = "sıfır"
        End If

        If eksipozitif = 0 Then
            yazi = "eksi" + yazi
        End If

        ' Only the first letter is upper-cased; for a negative number this gives "Eksi…".
        cevir = UCase(Mid(yazi, 1, 1)) + Mid(yazi, 2, (Len(yazi) - 1))
        Exit Function
hata:
        cevir = "HATA"

    End Function

End Module
