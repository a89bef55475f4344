' Stand-in for System.Windows.Forms.DataVisualization.Charting: Mono's chart control throws as soon as
' a ChartArea is added. A plain stand-in for the renderer with the members the program calls: it
' paints the first series' points as pie slices (Pie) or bars (other types) in their colours with their
' labels, and SaveImage writes that picture as PNG or JPEG. Like the control it stands in for, it
' redraws when points are added or cleared, a series is added or a legend's title is set.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Drawing.Imaging

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Bar = 7
        Column = 10
        Pie = 17
    End Enum

    Public Enum ChartImageFormat
        Jpeg = 0
        Png = 1
    End Enum

    Public Enum ChartColorPalette
        None
        Excel
        Fire
        SemiTransparent
    End Enum

    Public Enum Docking
        Top
        Right
        Bottom
        Left
    End Enum

    Public Enum IntervalAutoMode
        FixedCount
        VariableCount
    End Enum

    Public Enum LabelAutoFitStyles
        None = 0
        DecreaseFont = 4
    End Enum

    Public Enum LegendStyle
        Column
        Row
        Table
    End Enum

    Public Enum LegendSeparatorStyle
        None
        Line
        ThickLine
    End Enum

    Public Enum LightStyle
        None
        Simplistic
        Realistic
    End Enum

    Public Enum MarkerStyle
        None
        Square
        Circle
        Diamond
    End Enum

    Public Enum BreakLineStyle
        None
        Straight
        Wave
        Ragged
    End Enum

    Public Class Grid
        Public Enabled As Boolean = True
    End Class

    Public Class AxisScaleBreakStyle
        Public BreakLineStyle As BreakLineStyle
    End Class

    Public Class AxisScaleView
        Public Zoomable As Boolean = True
    End Class

    Public Class DataPointCustomProperties
        Public CustomProperties As String
        Public MarkerSize As Integer
    End Class

    Public Class LabelStyle
        Public Format As String
        Public IsStaggered As Boolean
    End Class

    Public Class Axis
        Public ReadOnly LabelStyle As New LabelStyle
        Public Interval As Double
        Public IntervalAutoMode As IntervalAutoMode
        Public LabelAutoFitStyle As LabelAutoFitStyles
        Public IsLabelAutoFit, IsMarksNextToAxis, IsReversed, IsStartedFromZero As Boolean
        Public LabelAutoFitMaxFontSize, LabelAutoFitMinFontSize As Integer
        Public ReadOnly MajorGrid As New Grid
        Public ReadOnly ScaleBreakStyle As New AxisScaleBreakStyle
        Public ReadOnly ScaleView As New AxisScaleView
    End Class

    Public Class ChartArea3DStyle
        Public Enable3D As Boolean
        Public LightStyle As LightStyle
    End Class

    Public Class ChartArea
        Public Name As String
        Public BackColor As Color
        Public ReadOnly Area3DStyle As New ChartArea3DStyle
        Public ReadOnly AxisX As New Axis
        Public ReadOnly AxisY As New Axis
        Public ReadOnly AxisX2 As New Axis
        Public IsSameFontSizeForAllAxes As Boolean
    End Class

    ''' <summary>A part of a chart that redraws the chart holding it when it changes.</summary>
    Public Class GrafikÖğesi
        Friend Grafik As Chart

        Friend Sub Yenile()
            Grafik?.Invalidate()
        End Sub
    End Class

    Public Class Legend
        Inherits GrafikÖğesi
        Private başlık As String
        Public Name As String
        Public Property Title As String
            Get
                Return başlık
            End Get
            Set(ByVal value As String)
                başlık = value
                Yenile()
            End Set
        End Property
        Public TitleFont As Font
        Public BackColor As Color
        Public Docking As Docking
        Public Enabled As Boolean = True
        Public Alignment As StringAlignment
        Public LegendStyle As LegendStyle
        Public TitleSeparator As LegendSeparatorStyle
    End Class

    Public Class DataPoint
        Public AxisLabel As String
        Public YValues As Double()
        Public Color As Color = Color.Empty
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Friend Seri As Series

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DataPoint)
            MyBase.InsertItem(index, item)
            Seri.Yenile()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Seri.Yenile()
        End Sub

        ''' <summary>Adds a point; a text Y value is read as a number of the current culture ("1.234,56" under tr-TR).</summary>
        Public Function AddXY(ByVal xValue As Object, ByVal yValue As Object) As Integer
            Add(New DataPoint With {.AxisLabel = CStr(xValue), .YValues = {CDbl(yValue)}})
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Inherits GrafikÖğesi
        Public Name As String
        Public ChartType As SeriesChartType = SeriesChartType.Column
        Public Color As Color = Color.Empty
        Public ReadOnly Points As New DataPointCollection
        Public Property IsValueShownAsLabel As Boolean
        Public LabelFormat As String
        Public CustomProperties As String
        Public LabelBackColor, LabelBorderColor, BorderColor As Color
        Public Font As Font
        Public ChartArea As String
        Public Legend As String
        Public ReadOnly EmptyPointStyle As New DataPointCustomProperties
        Public IsXValueIndexed As Boolean
        Public MarkerStyle As MarkerStyle
        Public ShadowOffset As Integer

        Public Sub New()
            Points.Seri = Me
        End Sub
    End Class

    ''' <summary>A collection whose items are reached by index or by name; an item added to it redraws the chart that holds it.</summary>
    Public Class AdlıKoleksiyon(Of T)
        Inherits Collection(Of T)
        Friend Grafik As Chart

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            Dim öğe = TryCast(item, GrafikÖğesi)
            If öğe IsNot Nothing Then öğe.Grafik = Grafik
            Grafik?.Invalidate()
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                Return Me.First(Function(x) CallByName(x, "Name", CallType.Get) = name)
            End Get
        End Property
    End Class

    Public Class SeriesCollection
        Inherits AdlıKoleksiyon(Of Series)

        Public Overloads Function Add(ByVal name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' Points without their own colour take these colours in turn, and Palette is never read.
        ''' In the real Chart, Palette chooses those colours.
        ''' </summary>
        Private Shared ReadOnly Renkler As Color() = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Coral}

        Public ReadOnly ChartAreas As New AdlıKoleksiyon(Of ChartArea)
        Public ReadOnly Series As New SeriesCollection
        Public ReadOnly Legends As New AdlıKoleksiyon(Of Legend)
        Public Palette As ChartColorPalette
        Public BorderlineColor As Color

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
            Series.Grafik = Me
            Legends.Grafik = Me
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Çiz(e.Graphics, ClientRectangle)
        End Sub

        Public Sub SaveImage(ByVal imageStream As IO.Stream, ByVal format As ChartImageFormat)
            ' The saved image is at least 100 by 100 pixels even when the control is smaller,
            ' while the real Chart saves at the control's own size.
            Using resim As New Bitmap(Math.Max(Width, 100), Math.Max(Height, 100))
                Using g As Graphics = Graphics.FromImage(resim)
                    Çiz(g, New Rectangle(0, 0, resim.Width, resim.Height))
                End Using
                resim.Save(imageStream, If(format = ChartImageFormat.Png, ImageFormat.Png, ImageFormat.Jpeg))
            End Using
        End Sub

        ''' <summary>Draws the legend title and the first series: slices for a pie, bars for any other type.</summary>
        Private Sub Çiz(ByVal g As Graphics, ByVal alan As Rectangle)
            g.Clear(Color.White)
            Dim yazı As New Font(FontFamily.GenericSansSerif, 8)
            ' Only the first legend's title is drawn, always at the top left, and Docking, Enabled
            ' and TitleFont are ignored. The real Chart also lists the series entries in the
            ' legend.
            If Legends.Count > 0 AndAlso Legends(0).Title <> "" Then
                g.DrawString(Legends(0).Title, yazı, Brushes.Black, alan.X + 4, alan.Y + 4)
            End If
            If Series.Count = 0 OrElse Series(0).Points.Count = 0 Then Return
            Dim s As Series = Series(0)
            Dim çizim As New Rectangle(alan.X + 10, alan.Y + 24, Math.Max(alan.Width - 20, 1), Math.Max(alan.Height - 44, 1))
            If s.ChartType = SeriesChartType.Pie Then
                Dim toplam As Double = s.Points.Sum(Function(p) Math.Abs(p.YValues(0)))
                Dim kenar As Integer = Math.Min(çizim.Width, çizim.Height)
                Dim daire As New Rectangle(çizim.X, çizim.Y, kenar, kenar)
                Dim açı As Single = 0
                For i As Integer = 0 To s.Points.Count - 1
                    Dim p As DataPoint = s.Points(i)
                    Dim dilim As Single = If(toplam = 0, 360.0F / s.Points.Count, CSng(Math.Abs(p.YValues(0)) / toplam * 360))
                    Using fırça As New SolidBrush(NoktaRengi(s, i))
                        g.FillPie(fırça, daire, açı, dilim)
                    End Using
                    g.DrawString(p.AxisLabel & " " & p.YValues(0).ToString("N"), yazı, Brushes.Black, daire.Right + 6, daire.Y + i * 14)
                    açı += dilim
                Next
            Else
                ' Bar and Column both come out as vertical bars, and negative values are drawn
                ' upward by their absolute size. The real Bar type is horizontal, and the real
                ' Chart draws negative values below the axis.
                Dim enBüyük As Double = Math.Max(s.Points.Max(Function(p) Math.Abs(p.YValues(0))), 1)
                Dim genişlik As Single = CSng(çizim.Width / s.Points.Count)
                For i As Integer = 0 To s.Points.Count - 1
                    Dim p As DataPoint = s.Points(i)
                    Dim boy As Single = CSng(Math.Abs(p.YValues(0)) / enBüyük * (çizim.Height - 14))
                    Dim x As Single = çizim.X + i * genişlik
                    Using fırça As New SolidBrush(NoktaRengi(s, i))
                        g.FillRectangle(fırça, x + 2, çizim.Bottom - 14 - boy, Math.Max(genişlik - 4, 1), boy)
                    End Using
                    g.DrawString(p.AxisLabel, yazı, Brushes.Black, x + 2, çizim.Bottom - 12)
                    If s.IsValueShownAsLabel Then g.DrawString(p.YValues(0).ToString("N"), yazı, Brushes.Black, x + 2, çizim.Bottom - 28 - boy)
                Next
            End If
        End Sub

        Private Function NoktaRengi(ByVal s As Series, ByVal i As Integer) As Color
            If Not s.Points(i).Color.IsEmpty Then Return s.Points(i).Color
            If Not s.Color.IsEmpty AndAlso s.ChartType <> SeriesChartType.Pie Then Return s.Color
            Return Renkler(i Mod Renkler.Length)
        End Function
    End Class

End Namespace
