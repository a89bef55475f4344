''' <summary>
''' Collects print choices in public fields that the calling form reads once the dialog returns OK.
''' Only the OK handler writes them: TabloSecimi gets "1" to "6" for the chosen record filter,
''' RaporSecimi "pdf" or "xls", GrafikSecimi "TABLO" or "GRAFİK", and BakiyeSıfır the zero-balance
''' checkbox. The CheckedChanged handlers keep the panels consistent, so picking a PDF chart
''' disables the record filter, the zero-balance option and the Excel choice.
''' </summary>
Public Class Frm02CariAlisListeYazdır

    Public TabloSecimi As String
    Public RaporSecimi As String
    Public GrafikSecimi As String
    Public BakiyeSıfır As Boolean


    Private Sub Frm02CariAlisListeYazdır_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GroupBox6.Enabled = False
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click

        If RbtnTBL1.Checked = True Then
            TabloSecimi = "1"
        ElseIf RbtnTBL2.Checked = True Then
            TabloSecimi = "2"
        ElseIf RbtnTBL3.Checked = True Then
            TabloSecimi = "3"
        ElseIf RbtnTBL4.Checked = True Then
            TabloSecimi = "4"
        ElseIf RbtnTBL5.Checked = True Then
            TabloSecimi = "5"
        ElseIf RbtnTBL6.Checked = True Then
            TabloSecimi = "6"
        End If

        If RbtnRPRpdf.Checked = True Then
            RaporSecimi = "pdf"
            If RbtnPDFtablo.Checked = True Then GrafikSecimi = "TABLO" Else GrafikSecimi = "GRAFİK"
        Else 'EXCEL İŞARETLİDİR
            If RbtnRPRxls.Checked = True Then
                RaporSecimi = "xls"
                GrafikSecimi = "GRAFİK" 'Böyle bir durum söz konusu değildir.
            End If
        End If

        BakiyeSıfır = False : If CboxBakiyeSıfır.Checked = True Then BakiyeSıfır = True

        ' Setting DialogResult closes a modal form and tells the caller that the fields are ready.
        DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub BtnCNL_Click(sender As Object, e As EventArgs) Handles BtnCNL.Click
        Me.Close()
    End Sub

    Private Sub RbtnRPRpdf_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnRPRpdf.CheckedChanged

        ' Runs on both check and uncheck; choosing Excel unchecks PDF, which leaves GroupBox1
        ' enabled and the PDF subtype panel disabled.
        GroupBox1.Enabled = True : GroupBox5.Enabled = False
        If RbtnRPRpdf.Checked = True Then GroupBox5.Enabled = True
        If RbtnRPRpdf.Checked = True And RbtnPDFtablo.Checked = True Then GroupBox1.Enabled = True : GroupBox5.Enabled = True Else If RbtnRPRpdf.Checked = True And RBtnPDFgrafik.Checked = True Then GroupBox1.Enabled = False

    End Sub

    Private Sub RbtnPDFtablo_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnPDFtablo.CheckedChanged

        ' Also runs when GRAFİK is picked and TABLO unchecks, so the filter panels become
        ' disabled; rechecking TABLO restores them and the Excel option.
        GroupBox1.Enabled = False : GroupBox4.Enabled = False
        If RbtnPDFtablo.Checked = True Then RbtnRPRxls.Enabled = True : GroupBox1.Enabled = True : GroupBox4.Enabled = True
    End Sub

    Private Sub RbtnRPRxls_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnRPRxls.CheckedChanged
    End Sub

    Private Sub RBtnPDFgrafik_CheckedChanged(sender As Object, e As EventArgs) Handles RBtnPDFgrafik.CheckedChanged

        If RBtnPDFgrafik.Checked = True Then RbtnRPRpdf.Checked = True : RbtnRPRxls.Enabled = False

    End Sub
End Class
