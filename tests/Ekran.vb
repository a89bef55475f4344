Public Class Ekran
    <Fact>
    Sub Goruntu()
        TazeVeritabanı()
        FirmaEkle("S1", "Alfa", "SATICI") : FirmaEkle("S2", "Beta", "SATICI")
        CariEkle("CK00001", "S1", "Alfa", "100", "") : CariEkle("CK00002", "S2", "Beta", "", "250,5")
        Dim frm As New Frm02CariKartlar
        frm.Show()
        Dim t = Now.AddSeconds(3)
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(20) : End While
        Process.Start("import", "-window root /tmp/ekran1.png").WaitForExit()
        frm.Close()
        Dim kart As New Frm02CariKart0("S1", "Alfa", "ALIŞ")
        kart.Show()
        t = Now.AddSeconds(2)
        While Now < t : Application.DoEvents() : Threading.Thread.Sleep(20) : End While
        Process.Start("import", "-window root /tmp/ekran2.png").WaitForExit()
        kart.Close()
    End Sub
End Class
