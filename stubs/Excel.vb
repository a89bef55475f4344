' Stand-in for Microsoft.Office.Interop.Excel: Excel is a host program that this machine cannot have.
' A plain stand-in with the members the program calls: a workbook's sheets keep their cell values in
' memory, and nothing is drawn or shown.
Namespace Microsoft.Office.Interop.Excel

    Public Enum XlLineStyle
        xlContinuous = 1
    End Enum

    Public Enum Constants
        xlCenter = -4108
    End Enum

    Public Enum XlPrintErrors
        xlPrintErrorsDisplayed = 0
    End Enum

    Public Enum XlPrintLocation
        xlPrintNoComments = -4142
    End Enum

    Public Enum XlPaperSize
        xlPaperA4 = 9
    End Enum

    Public Enum XlPageOrientation
        xlPortrait = 1
        xlLandscape = 2
    End Enum

    Public Enum XlWindowState
        xlMaximized = -4137
    End Enum

    Public Enum XlHAlign
        xlHAlignCenter = -4108
    End Enum

    Public Class Application
        Public ReadOnly Workbooks As Workbooks
        Public ReadOnly ActiveWindow As New Window
        Public Visible As Boolean
        Public WindowState As XlWindowState

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public Function InchesToPoints(ByVal Inches As Double) As Double
            Return Inches * 72
        End Function

        ''' <summary>Ends the host program; the stand-in has nothing running to end.</summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class Window
        Public Zoom As Object
    End Class

    Public Class Workbooks
        Private ReadOnly uygulama As Application

        Friend Sub New(ByVal uygulama As Application)
            Me.uygulama = uygulama
        End Sub

        ''' <summary>
        ''' Template is ignored, and every new workbook gets exactly one worksheet, whereas Excel
        ''' uses Template to pick a template file or sheet type.
        ''' </summary>
        Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook
            Return New Workbook(uygulama)
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Application As Application
        Public ReadOnly Worksheets As New Sheets

        Friend Sub New(ByVal uygulama As Application)
            Application = uygulama
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly liste As New List(Of Worksheet) From {New Worksheet}

        ''' <summary>Sheets count from 1, as in Excel.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                ' Index must convert to an integer, so a sheet name such as "Sheet1" fails in CInt
                ' here, while Excel also finds sheets by name.
                Return liste(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class _Worksheet
        ''' <summary>Cell values by (row, column).</summary>
        Public ReadOnly Değerler As New Dictionary(Of Tuple(Of Integer, Integer), Object)
        Public ReadOnly PageSetup As New PageSetup

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, 1048576, 16384)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return Cells
            End Get
        End Property

        ''' <summary>A range between two cells, or one cell named like "A1".</summary>
        Public ReadOnly Property Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
            Get
                If TypeOf Cell1 Is String Then
                    Dim ad As String = CStr(Cell1).ToUpperInvariant()
                    Dim sütun As Integer = 0, i As Integer = 0
                    While Char.IsLetter(ad(i))
                        sütun = sütun * 26 + AscW(ad(i)) - 64
                        i += 1
                    End While
                    ' Only a single cell name like "B12" is parsed; "A1:B2" fails in CInt and a
                    ' String Cell2 is not converted, though Excel accepts both forms.
                    Cell1 = New Range(Me, CInt(ad.Substring(i)), sütun, CInt(ad.Substring(i)), sütun)
                End If
                Dim a As Range = Cell1
                Dim b As Range = If(Cell2, Cell1)
                Return New Range(Me, a.Satır1, a.Sütun1, b.Satır2, b.Sütun2)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Inherits _Worksheet
    End Class

    Public Class PageSetup
        Public LeftHeader, CenterHeader, RightHeader, LeftFooter, CenterFooter, RightFooter As String
        Public LeftMargin, RightMargin, TopMargin, BottomMargin, HeaderMargin, FooterMargin As Double
        Public PrintComments As XlPrintLocation
        Public Orientation As XlPageOrientation
        Public PaperSize As XlPaperSize
        Public Zoom As Object
        Public PrintErrors As XlPrintErrors
    End Class

    Public Class Range
        Private ReadOnly sayfa As _Worksheet
        Friend ReadOnly Satır1, Sütun1, Satır2, Sütun2 As Integer
        Public ReadOnly Font As New Font
        Public ReadOnly Borders As New Borders
        Public HorizontalAlignment, VerticalAlignment As Object
        Public WrapText As Boolean
        Public RowHeight, ColumnWidth As Object

        Friend Sub New(ByVal sayfa As _Worksheet, ByVal satır1 As Integer, ByVal sütun1 As Integer, ByVal satır2 As Integer, ByVal sütun2 As Integer)
            Me.sayfa = sayfa
            Me.Satır1 = satır1 : Me.Sütun1 = sütun1 : Me.Satır2 = satır2 : Me.Sütun2 = sütun2
        End Sub

        ''' <summary>The cell at (row, column) counted from this range's first cell.</summary>
        Default Public ReadOnly Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Range
            Get
                Dim r As Integer = Satır1 + CInt(RowIndex) - 1, c As Integer = Sütun1 + CInt(ColumnIndex) - 1
                Return New Range(sayfa, r, c, r, c)
            End Get
        End Property

        ''' <summary>Reads the first cell; writing sets every cell of the range.</summary>
        Public Property Value As Object
            Get
                ' For a range of more than one cell Excel gives a two-dimensional array; here it
                ' is always the first cell's value, or Nothing if unset.
                Dim v As Object = Nothing
                sayfa.Değerler.TryGetValue(Tuple.Create(Satır1, Sütun1), v)
                Return v
            End Get
            Set(ByVal v As Object)
                For r As Integer = Satır1 To Satır2
                    For c As Integer = Sütun1 To Sütun2
                        sayfa.Değerler(Tuple.Create(r, c)) = v
                    Next
                Next
            End Set
        End Property

        ''' <summary>
        ''' Merge, Select and AutoFit do nothing here, so merged cells and fitted widths never
        ''' appear.
        ''' </summary>
        Public Sub Merge()
        End Sub

        Public Sub [Select]()
        End Sub

        Public Sub AutoFit()
        End Sub
    End Class

    Public Class Font
        Public Bold As Boolean
        Public Size As Object
    End Class

    Public Class Borders
        Public LineStyle As XlLineStyle
    End Class

    Public Class Border
    End Class

End Namespace
