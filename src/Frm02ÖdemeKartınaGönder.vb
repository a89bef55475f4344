Public Class Frm02ÖdemeKartınaGönder

    ''' <summary>
    ''' Holds the chosen date as a short date string; Load sets it to today, so it has a value
    ''' before OK is pressed.
    ''' </summary>
    Public ÖdemeTarihi As String

    Public Sub New()

        InitializeComponent()

    End Sub

    Private Sub Frm02ÖdemeKartınaGönder_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Uses the icon of the default AnaFrm instance.
        Me.Icon = My.Forms.AnaFrm.Icon
        DTödemeTarihi.Value = Now()
        ÖdemeTarihi = DTödemeTarihi.Value.ToShortDateString

    End Sub

    Private Sub BtnCNL_Click(sender As Object, e As EventArgs) Handles BtnCNL.Click

        ' Cancel tells the caller to ignore ÖdemeTarihi.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click

        ÖdemeTarihi = DTödemeTarihi.Value.ToShortDateString
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
