Imports ADODB
Imports System.Math

Partial Public Class Frm02CariKartlar

#Region "ONAY DURUMUNU KAYDET"
    ''' <summary>
    ''' Writes the two approval flags of each grid row back to every firma record whose kodu matches
    ''' the row's code. Column 6 drives borcuyoktur and column 7 drives tkysonay, and a ticked box
    ''' stores "EVET" while an unticked one stores an empty string.
    ''' </summary>
    Sub OnayKaydet(ByVal GridAdi As DataGridView)
        With GridAdi
            For i As Integer = 0 To .Rows.Count - 1
                Dim sorgu As String = "select * from firma where kodu=?"
                Dim cmd As New Command
                cmd.ActiveConnection = conn
                cmd.CommandText = sorgu
                ' Appending an empty string turns a null code cell into text, so the parameter
                ' always gets a string value.
                cmd.Parameters.Append(cmd.CreateParameter("kodu", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, .Rows(i).Cells(1).Value & ""))
                rs = New Recordset
                rs.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' EOF and BOF both true means no record has this code, so the row is skipped and
                ' nothing is written.
                If rs.EOF And rs.BOF Then
                Else
                    rs.MoveFirst()
                    ' Every matching record gets the same flags, so if a code appears twice, both
                    ' records change together.
                    While rs.EOF = False

                        If .Rows(i).Cells(6).Value = True Then
                            rs.Fields!borcuyoktur.Value = "EVET"
                        Else
                            rs.Fields!borcuyoktur.Value = ""
                        End If

                        If .Rows(i).Cells(7).Value = True Then
                            rs.Fields!tkysonay.Value = "EVET"
                        Else
                            rs.Fields!tkysonay.Value = ""
                        End If
                        ' Each record is updated before moving on, because the optimistic lock
                        ' only covers the current record.
                        rs.Update()
                        rs.MoveNext()
                    End While
                End If
                ' The shared recordset is closed and released for every row, so the next row opens
                ' it fresh.
                rs.Close()
                rs = Nothing
            Next i
        End With
    End Sub
#End Region

#Region "CARİ BAKİYE TABLO YAZDIR"
    ''' <summary>
    ''' Opens the report dialog and copies its choices into the form fields before anything is
    ''' printed. Cancel leaves those fields unchanged.
    ''' </summary>
    Private Sub BtnYazdır_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnYazdır.Click

        Dim Rapor As New Frm02CariAlisListeYazdır()
        Dim Sonuc As DialogResult
        Sonuc = Rapor.ShowDialog

        If Sonuc = DialogResult.OK Then
            RaporGrafikSecimi = Rapor.GrafikSecimi
            RaporSecimi = Rapor.RaporSecimi
            RaporTabloSecimi = Rapor.TabloSecimi
            BakiyeSıfır = Rapor.BakiyeSıfır

            ' The table path first checks for data and then prints the grid that matches Durum.
            ' "ALIŞ" uses the seller grid, and any other value falls to the buyer grid.
            If RaporGrafikSecimi = "TABLO" Then

                If Durum = "ALIŞ" Then
                    If RaporVeriKontrol(GridSatıcılar) = False Then
                        MsgBox("Geçerli seçim için yazdırılacak veri yok.", MsgBoxStyle.Critical, "UYARI")
                        Exit Sub
                    End If
                ElseIf Durum = "SATIŞ" Then
                    If RaporVeriKontrol(GridAlıcılar) = False Then
                        MsgBox("Geçerli seçim için yazdırılacak veri yok.", MsgBoxStyle.Critical, "UYARI")
                        Exit Sub
                    End If
                End If

                ' Only "pdf" and "xls" produce output. Any other choice shows a warning and stops.
                If RaporSecimi = "pdf" Then
                    If Durum = "ALIŞ" Then
                        YazdırPDF(GridSatıcılar)
                    Else
                        YazdırPDF(GridAlıcılar)
                    End If
                ElseIf RaporSecimi = "xls" Then
                    If Durum = "ALIŞ" Then
                        YazdırXLS(GridSatıcılar)
                    Else
                        YazdırXLS(GridAlıcılar)
                    End If
                Else
                    MsgBox("Rapor türünü seçiniz.", MsgBoxStyle.Critical, "UYARI")
                    Exit Sub
                End If
            Else 'GRAFİK İÇİN
                ' The chart path skips the data check. PDF charts receive only the Durum text,
                ' while Excel exports the same grid the table path would.
                If RaporSecimi = "pdf" Then
                    YazdırPDFgrafik(Durum)

                ElseIf RaporSecimi = "xls" Then
                    If Durum = "ALIŞ" Then
                        YazdırXLS(GridSatıcılar)
                    Else
                        YazdırXLS(GridAlıcılar)
                    End If
                Else
                    MsgBox("Rapor türünü seçiniz.", MsgBoxStyle.Critical, "UYARI")
                    Exit Sub
                End If

            End If
        ElseIf Sonuc = DialogResult.Cancel Then
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Reports whether the chosen table selection has anything to print. Selections "1", "5" and
    ''' "6" always pass, and "2", "3" and "4" need at least one row with a ticked box. An empty grid
    ''' or an unknown selection returns False.
    ''' </summary>
    Public Function RaporVeriKontrol(ByVal GridAdi As DataGridView) As Boolean
        ' This local Durum hides the form's Durum field inside this function.
        Dim Durum As Boolean = False

        With GridAdi
            Select Case RaporTabloSecimi
                Case "1"
                    Durum = True
                Case "5"
                    Durum = True
                Case "6"
                    Durum = True
                Case "2"
                    For i As Integer = 0 To .Rows.Count - 1
                        For col As Integer = 0 To .ColumnCount - 1
                            ' Selection "2" passes as soon as any row has column 6 ticked.
                            If .Rows(i).Cells(6).Value & "" = True Then
                                Durum = True
                            End If
                        Next
                    Next
                Case "3"

                    For i As Integer = 0 To .Rows.Count - 1
                        ' Selection "3" passes as soon as any row has column 7 ticked.
                        If .Rows(i).Cells(7).Value & "" = True Then
                            Durum = True
                        End If
                    Next
                Case "4"
                    For i As Integer = 0 To .Rows.Count - 1
                        ' Selection "4" needs both boxes ticked on the same row. For example, one
                        ' row with only column 6 ticked and another with only column 7 ticked
                        ' still returns False.
                        If .Rows(i).Cells(6).Value & "" = True And .Rows(i).Cells(7).Value & "" = True Then
                            Durum = True
                        End If
                    Next

            End Select
        End With
        Return Durum
    End Function
#End Region

End Class
