Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.Windows.Forms.DataVisualization.Charting
Imports iTextSharp.text.pdf.draw
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm02CariKartlar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates and lays out every control declared below, so code that touches the grids, charts or
    ''' check boxes must run after this call, or those fields are still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form release its window resources even if disposing the
        ' component container throws.
        Try
            ' components stays Nothing when the designer added no components, so this check avoids
            ' a null dereference; when disposing is False (finalizer path), managed objects are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Column6 As DataGridViewCheckBoxColumn

    '-------------------------------------------------------------------------------------------
    'CARİ KARTLAR Tanımlamaları ve Cari Kartlar tablsundan veri alabilmek için tanımlamalar yapılıyor
    ''' <summary>
    ''' Fields declared with Dim at class level are Private to the form and keep their values
    ''' between event handlers; the strings start as Nothing and the Boolean as False until code
    ''' assigns them.
    ''' </summary>
    Dim FirmaKodu As String
    Dim FirmaAdı As String
    '-----Rapor tuşuna basınca Raporlama Şekilleri ekranından islemturu bilgisi gelir.
    Dim RaporTabloSecimi As String
    Dim RaporSecimi As String
    Dim RaporGrafikSecimi As String
    Dim Durum As String
    '---Bakiyesi sıfır olarnalar yazdırılmayacak ise işaretlenir
    Dim BakiyeSıfır As Boolean '0=Tutar, Tutar-Ödeme=0 olmadığında 1=Tutar, Tutar-Ödeme=0 olduğunda dönen değer
    'PDF Rapor Oluşturma
    Dim Yazi As String
    ''' <summary>
    ''' An iTextSharp Document accepts content only after it is opened and finishes the file only
    ''' when closed, while a PdfWriter bound to it turns the added elements into PDF output.
    ''' </summary>
    Dim pdfDoc As Document
    Dim pdfyazar As PdfWriter
    'Yazı tipi bulunmadığı zaman hata olur diye 5 farklı yazı tipleri seçildi
    Dim arial As BaseFont
    Dim font0 As Font
    Dim font1 As Font
    Dim font2 As Font
    Dim font3 As Font
    Dim font4 As Font
    ''' <summary>
    ''' A PdfContentByte draws text and graphics at absolute page coordinates, outside the flowing
    ''' layout that Document.Add produces.
    ''' </summary>
    Dim cb As PdfContentByte
    Dim txt As Phrase
    Dim pdfKlasörAdi As String
    'Döviz Üst Sınır
    Dim Dsy As Integer
End Class
