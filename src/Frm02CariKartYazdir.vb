''' <summary>
''' The caller passes the start and end dates as strings, shows this dialog, and on OK reads
''' RaporSecimi, İlkTarih and SonTarih back from these public fields.
''' </summary>
Public Class Frm02CariKartYazdir

    Public RaporSecimi As String
    Public İlkTarih As String
    Public SonTarih As String

    Public Sub New(ByVal xİlkTarih As String, ByVal xSonTarih As String)

        InitializeComponent()

        İlkTarih = xİlkTarih
        SonTarih = xSonTarih

    End Sub

    Private Sub Frm02CariKartYazdir_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' DateValue parses with the current culture. An empty date, from a card with no invoice
        ' date, leaves the picker on today.
        If IsDate(İlkTarih) Then DTPtarih1.Value = DateValue(İlkTarih)
        If IsDate(SonTarih) Then DTPtarih2.Value = DateValue(SonTarih)

    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click

        If RbtnRPRpdf.Checked = True Then
            RaporSecimi = "pdf"
        ElseIf RbtnRPRxls.Checked = True Then
            RaporSecimi = "xls"
        End If
        ' Overwrites the passed-in dates with the picked ones in short date format, the same form
        ' DateValue reads on the next call.
        İlkTarih = DTPtarih1.Value.ToShortDateString
        SonTarih = DTPtarih2.Value.ToShortDateString

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closing without setting DialogResult makes ShowDialog return Cancel, so the fields keep
    ''' their input values.
    ''' </summary>
    Private Sub BtnCNL_Click(sender As Object, e As EventArgs) Handles BtnCNL.Click
        Me.Close()
    End Sub

End Class
