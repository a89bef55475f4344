Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: a fresh copy of the shipped database for each test, direct SQL for setting data up
''' and reading it back, and answers to the program's modal message boxes and file dialogs.
''' </summary>
Public Module Yardımcı
    ''' <summary>The texts of the message boxes answered by Cevapla, in order.</summary>
    Public ReadOnly Mesajlar As New List(Of String)

    Public Function Yol(ByVal ad As String) As String
        Return IO.Path.Combine(Application.StartupPath, ad)
    End Function

    ''' <summary>Puts a fresh copy of the shipped database in place and opens the program's connection on it.</summary>
    Public Sub TazeVeritabanı()
        If conn IsNot Nothing Then BaglantıKapat()
        IO.File.Copy(Yol("bos.mdb"), Yol("datacari.mdb"), True)
        BaglantıAc()
    End Sub

    Public Sub Sql(ByVal komut As String, ParamArray değerler() As Object)
        Using b As New SqliteConnection("Data Source=" & Yol("datacari.mdb")), k As New SqliteCommand(komut, b)
            b.Open()
            For Each d In değerler
                k.Parameters.Add(New SqliteParameter With {.Value = d})
            Next
            k.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The rows of a query as lists of text, NULL as Nothing.</summary>
    Public Function Satırlar(ByVal sorgu As String, Optional ByVal dosya As String = "datacari.mdb") As List(Of String())
        Dim liste As New List(Of String())
        Using b As New SqliteConnection("Data Source=" & Yol(dosya)), k As New SqliteCommand(sorgu, b)
            b.Open()
            Using r = k.ExecuteReader()
                While r.Read()
                    Dim s(r.FieldCount - 1) As String
                    For i = 0 To r.FieldCount - 1
                        s(i) = If(r.IsDBNull(i), Nothing, r.GetValue(i).ToString())
                    Next
                    liste.Add(s)
                End While
            End Using
        End Using
        Return liste
    End Function

    Public Sub FirmaEkle(ByVal kodu As String, ByVal adi As String, ByVal durumu As String)
        Sql("insert into firma (kodu, adi, durumu) values (?, ?, ?)", kodu, adi, durumu)
    End Sub

    ''' <summary>
    ''' Runs iş while a timer answers each modal dialog it opens: a message box with the button
    ''' whose text is yanıt (its first button when yanıt is Nothing), a file dialog once with the path
    ''' dosya, and any other modal form once with diyalog.
    ''' </summary>
    Public Sub Cevapla(ByVal iş As Action, Optional ByVal yanıt As String = Nothing, Optional ByVal dosya As String = Nothing, Optional ByVal diyalog As Action(Of Form) = Nothing)
        Dim zamanlayıcı As New Timer With {.Interval = 50}
        Dim görülen As New HashSet(Of Form)
        AddHandler zamanlayıcı.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    Dim düğmeler = f.Controls.OfType(Of Button)().ToList()
                    If f.GetType().Name = "MessageBoxForm" Then
                        Dim metin = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                        Mesajlar.Add(CStr(metin))
                        Dim düğme = If(düğmeler.FirstOrDefault(Function(d) d.Text = yanıt), düğmeler.First())
                        düğme.PerformClick()
                    ElseIf f.GetType().Name = "DialogForm" AndAlso f.Visible AndAlso görülen.Add(f) Then
                        If dosya Is Nothing Then
                            düğmeler.First(Function(d) d.Text = "Cancel").PerformClick()
                        Else
                            f.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = dosya
                            f.BeginInvoke(Sub() düğmeler.First(Function(d) d.Text = "Save" OrElse d.Text = "Open").PerformClick())
                        End If
                    ElseIf f.Modal AndAlso f.Visible AndAlso diyalog IsNot Nothing AndAlso görülen.Add(f) Then
                        f.BeginInvoke(Sub() diyalog(f))
                    End If
                Next
            End Sub
        Mesajlar.Clear()
        zamanlayıcı.Start()
        Try
            iş()
        Finally
            zamanlayıcı.Stop()
            zamanlayıcı.Dispose()
        End Try
    End Sub

    ''' <summary>Runs a report that writes its PDF and then opens it; Mono refuses the opening with "Access denied".</summary>
    Public Sub PdfYaz(ByVal iş As Action)
        Try
            iş()
        Catch ex As ComponentModel.Win32Exception
        End Try
    End Sub

    ''' <summary>Makes current the row of a grid whose code, in column 1, is kod.</summary>
    Public Sub Seç(ByVal grid As DataGridView, ByVal kod As String)
        grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = kod).Cells(1)
    End Sub

    ''' <summary>Answers the send-to-payment-card dialog with the payment date 15.03.2026.</summary>
    Public Sub ÖdemeTarihiGir(ByVal f As Form)
        Dim d As Frm02ÖdemeKartınaGönder = f
        d.DTödemeTarihi.Value = New Date(2026, 3, 15)
        d.BtnOK.PerformClick()
    End Sub

    ''' <summary>Watches a chart on screen: the function returned gives its first series' values as they were when it last asked to be redrawn.</summary>
    Public Function Grafikİzle(ByVal grafik As DataVisualization.Charting.Chart) As Func(Of Double())
        Dim son As Double() = Nothing
        AddHandler grafik.Invalidated, Sub() son = grafik.Series(0).Points.Select(Function(p) p.YValues(0)).ToArray()
        Return Function() son
    End Function

    ''' <summary>Makes a cell current and raises a grid's cell event for it (OnCellClick, OnCellEndEdit, ...), as the user's action does.</summary>
    Public Sub HücreOlayı(ByVal grid As DataGridView, ByVal olay As String, ByVal sütun As Integer, ByVal satır As Integer)
        grid.CurrentCell = grid.Rows(satır).Cells(sütun)
        OlayıTetikle(grid, olay, New DataGridViewCellEventArgs(sütun, satır))
    End Sub

    ''' <summary>Raises a control's event through its protected On... method (OnLostFocus, OnColumnHeaderMouseClick, ...).</summary>
    Public Sub OlayıTetikle(ByVal denetim As Control, ByVal olay As String, ByVal e As EventArgs)
        denetim.GetType().GetMethod(olay, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(denetim, {e})
    End Sub

    ''' <summary>A click on a grid's column header.</summary>
    Public Sub BaşlığaTıkla(ByVal grid As DataGridView)
        OlayıTetikle(grid, "OnColumnHeaderMouseClick", New DataGridViewCellMouseEventArgs(2, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
    End Sub

    Public Sub CariEkle(ByVal carikod As String, ByVal firmakod As String, ByVal firmaadı As String, ByVal borç As String, ByVal alacak As String, Optional ByVal faturatarihi As String = "01.01.2026")
        Sql("insert into CariKartlar (carikod, firmakod, firmaadı, islemtürü, islemtarihi, faturatarihi, borçtutarı, alacaktutarı, ödenmedurumu, ödemekodu) values (?, ?, ?, ?, ?, ?, ?, ?, '', '')",
            carikod, firmakod, firmaadı, If(borç <> "", "BORÇ", "ALACAK"), faturatarihi, faturatarihi, borç, alacak)
    End Sub

    ''' <summary>The text of a PDF file, read by pdftotext.</summary>
    Public Function PdfMetni(ByVal dosya As String) As String
        Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & dosya & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim metin = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return metin
    End Function
End Module
