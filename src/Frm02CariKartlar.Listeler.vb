Imports System.ComponentModel
Imports ADODB
Partial Public Class Frm02CariKartlar

    ''' <summary>
    ''' Sizes the form to 8/9 of the primary screen width and 4/5 of its height, offset by 1/18 and
    ''' 1/10. For example, 1920×1080 gives 1707×864 at (107,108) once the Double results are rounded
    ''' into Integer. These bounds become the restore size, because the window is then maximized.
    ''' The supplier grid is loaded before the overlays are placed, because their positions come
    ''' from its column rectangles.
    ''' </summary>
    Private Sub Frm02CariKartlar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        Dim ekrangenişliği As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim ekranyüksekliği As Integer = Screen.PrimaryScreen.Bounds.Height
        Me.Size = New Size(ekrangenişliği - (ekrangenişliği / 9), ekranyüksekliği - (ekranyüksekliği / 5))
        Me.Location = New Point(ekrangenişliği / 18, ekranyüksekliği / 10)
        ' Uses the width before maximizing (1707 gives 683); Frm02CariKartlar_Resize recomputes it
        ' after the window is maximized.
        TabControl1.Width = Me.Width * 2 / 5
        Me.WindowState = FormWindowState.Maximized
        Durum = "ALIŞ"
        FirmaYükleSatıcılar()
        TxtDüzenleAlış()
        CBoxGösterAlış()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lays the supplier search box over the header of column 2 (name) and converts grid
    ''' coordinates to the parent's by adding the grid's location. The 2-pixel downward shift and 4
    ''' pixels less height keep the box inside the header border. Does nothing while the grid has no
    ''' columns.
    ''' </summary>
    Sub TxtDüzenleAlış()
        With GridSatıcılar
            If .ColumnCount <= 0 Then
                Exit Sub
            End If
            Dim ColumnIndex As Integer
            Dim R As Rectangle
            Dim P As New Point
            Dim S As New Size()
            ColumnIndex = 2
            ' With cutOverflow False the full column width is returned even when the column is
            ' partly scrolled out of view.
            R = .GetColumnDisplayRectangle(ColumnIndex, False)
            P = R.Location
            P.X += .Location.X
            P.Y += .Location.Y + 2
            S.Height = .Columns(ColumnIndex).HeaderCell.Size.Height - 4
            S.Width = .Columns(ColumnIndex).HeaderCell.Size.Width
            TxtAramaAlış.Location = P
            TxtAramaAlış.Size = S
            TxtAramaAlış.Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Places the two header checkboxes over columns 6 and 7 of the supplier grid, using the same
    ''' offsets as the search box. It is rerun on grid and form resize because column rectangles
    ''' move when widths change.
    ''' </summary>
    Sub CBoxGösterAlış()
        With GridSatıcılar
            If .ColumnCount <= 0 Then
                Exit Sub
            End If
            Dim ColumnIndex As Integer
            Dim R As Rectangle
            Dim P As New Point
            Dim S As New Size()
            ColumnIndex = 6
            R = .GetColumnDisplayRectangle(ColumnIndex, False)
            P = R.Location
            P.X += .Location.X
            P.Y += .Location.Y + 2
            S.Height = .Columns(ColumnIndex).HeaderCell.Size.Height - 4
            S.Width = .Columns(ColumnIndex).HeaderCell.Size.Width
            CBoxBorcuYokturAlış.Location = P
            CBoxBorcuYokturAlış.Size = S
            ColumnIndex = 7
            R = .GetColumnDisplayRectangle(ColumnIndex, False)
            P = R.Location
            P.X += .Location.X
            P.Y += .Location.Y + 2
            S.Height = .Columns(ColumnIndex).HeaderCell.Size.Height - 4
            S.Width = .Columns(ColumnIndex).HeaderCell.Size.Width
            CBoxTKYSOnayAlış.Location = P
            CBoxTKYSOnayAlış.Size = S
        End With
    End Sub
    ''' <summary>
    ''' Same placement as TxtDüzenleAlış, for the buyer grid's name header.
    ''' </summary>
    Sub TxtDüzenleSatış()
        With GridAlıcılar
            If .ColumnCount <= 0 Then
                Exit Sub
            End If
            Dim ColumnIndex As Integer
            Dim R As Rectangle
            Dim P As New Point
            Dim S As New Size()
            ColumnIndex = 2
            R = .GetColumnDisplayRectangle(ColumnIndex, False)
            P = R.Location
            P.X += .Location.X
            P.Y += .Location.Y + 2
            S.Height = .Columns(ColumnIndex).HeaderCell.Size.Height - 4
            S.Width = .Columns(ColumnIndex).HeaderCell.Size.Width
            TxtAramaSatış.Location = P
            TxtAramaSatış.Size = S
            TxtAramaSatış.Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Same placement as CBoxGösterAlış, for the buyer grid's columns 6 and 7.
    ''' </summary>
    Sub CBoxGösterSatış()
        With GridAlıcılar
            If .ColumnCount <= 0 Then
                Exit Sub
            End If
            Dim ColumnIndex As Integer
            Dim R As Rectangle
            Dim P As New Point
            Dim S As New Size()
            ColumnIndex = 6
            R = .GetColumnDisplayRectangle(ColumnIndex, False)
            P = R.Location
            P.X += .Location.X
            P.Y += .Location.Y + 2
            S.Height = .Columns(ColumnIndex).HeaderCell.Size.Height - 4
            S.Width = .Columns(ColumnIndex).HeaderCell.Size.Width
            CBoxBorcuYokturSatış.Location = P
            CBoxBorcuYokturSatış.Size = S
            ColumnIndex = 7
            R = .GetColumnDisplayRectangle(ColumnIndex, False)
            P = R.Location
            P.X += .Location.X
            P.Y += .Location.Y + 2
            S.Height = .Columns(ColumnIndex).HeaderCell.Size.Height - 4
            S.Width = .Columns(ColumnIndex).HeaderCell.Size.Width
            CBoxTKYSOnaySatış.Location = P
            CBoxTKYSOnaySatış.Size = S
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the supplier grid: each firma row with durumu SATICI gets its code and name, then
    ''' debit and credit totals from two more queries per firm, so load time grows with firm count.
    ''' The buttons stay disabled until at least one row exists. After sorting and renumbering, the
    ''' charts are redrawn and the first row, or the row whose code equals FirmaKodu, is made
    ''' current and highlighted.
    ''' </summary>
    Sub FirmaYükleSatıcılar()
        TxtAramaAlış.Text = ""
        With GridSatıcılar
            ' Without columns the cell indexes below cannot be addressed, so the whole load is
            ' skipped.
            If .ColumnCount <= 0 Then
                Exit Sub
            End If
            .Rows.Clear()
            BtnDüzenle.Enabled = False
            BtnYazdır.Enabled = False
            Dim sql As String = "select * from firma where durumu='SATICI'"
            rs = New Recordset
            rs.Open(sql, conn, Adodb.CursorTypeEnum.adOpenDynamic, Adodb.LockTypeEnum.adLockOptimistic)
            Dim n As Integer
            ' EOF and BOF both true means the query returned no rows; the empty branch then leaves
            ' the grid empty.
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                While Not rs.EOF
                    ' The row about to be added sits at index n-1; column 0 gets n only as a
                    ' provisional number, which is replaced after sorting.
                    n = .Rows.Count + 1
                    .Rows.Add(n.ToString)
                    .Rows(n - 1).Cells(1).Value = rs.Fields("kodu").Value & ""
                    .Rows(n - 1).Cells(2).Value = rs.Fields("adi").Value & ""
                    .Rows(n - 1).Cells(3).Value = BorcGöster(GridSatıcılar.Rows(n - 1).Cells(1).Value & "").ToString("N")
                    .Rows(n - 1).Cells(4).Value = AlacakGöster(GridSatıcılar.Rows(n - 1).Cells(1).Value & "").ToString("N")
                    ' Balance is debit minus credit, parsed back from the "N"-formatted strings in
                    ' the current culture; debit 1,250.00 and credit 2,000.00 store -750.00.
                    .Rows(n - 1).Cells(5).Value = (CDbl(GridSatıcılar.Rows(n - 1).Cells(3).Value & "") - CDbl(GridSatıcılar.Rows(n - 1).Cells(4).Value & "")).ToString("N")
                    ' Only the exact text EVET sets the flag; null, empty or any other value
                    ' leaves it unchecked.
                    If rs.Fields("borcuyoktur").Value & "" = "EVET" Then GridSatıcılar.Rows(n - 1).Cells(6).Value = True Else GridSatıcılar.Rows(n - 1).Cells(6).Value = False
                    If rs.Fields("tkysonay").Value & "" = "EVET" Then GridSatıcılar.Rows(n - 1).Cells(7).Value = True Else GridSatıcılar.Rows(n - 1).Cells(7).Value = False
                    ' A negative balance tints the whole row, so the -750.00 example turns pink.
                    If CDbl(.Rows(n - 1).Cells(5).Value) < 0 Then .Rows(n - 1).DefaultCellStyle.BackColor = Color.LightPink
                    rs.MoveNext()
                End While
            End If
            rs.Close()
            rs = Nothing
            ' Sorting by name must come before renumbering and chart drawing so that row numbers,
            ' chart point order and row indexes all agree.
            .Sort(.Columns(2), ListSortDirection.Ascending)
            For i = 0 To GridSatıcılar.Rows.Count - 1
                GridSatıcılar.Rows(i).Cells(0).Value = i + 1
            Next
            GrafikYükleSatıcılar()
            If GridSatıcılar.Rows.Count > 0 Then
                BtnYazdır.Enabled = True
                BtnDüzenle.Enabled = True
                ' Making row 0 current first guarantees a highlighted bar even when FirmaKodu is
                ' empty or matches no row.
                GridSatıcılar.CurrentCell = GridSatıcılar.Rows(0).Cells(1)
                GrafikRenklendir(GridSatıcılar.CurrentCell.RowIndex, Chart1, Color.Yellow, Color.LightPink)
                GrafikRenklendir(GridSatıcılar.CurrentCell.RowIndex, Chart2, Color.YellowGreen, Color.LightPink)
                GrafikRenklendir(GridSatıcılar.CurrentCell.RowIndex, Chart3, Color.GreenYellow, Color.LightPink)
                If FirmaKodu <> "" Then
                    For i = 0 To GridSatıcılar.Rows.Count - 1
                        ' Late-bound comparison of the cell object with the stored code; the first
                        ' matching row wins.
                        If GridSatıcılar.Rows(i).Cells(1).Value = FirmaKodu Then
                            GridSatıcılar.CurrentCell = GridSatıcılar.Rows(i).Cells(1)
                            GrafikRenklendir(GridSatıcılar.CurrentCell.RowIndex, Chart1, Color.Yellow, Color.LightPink)
                            GrafikRenklendir(GridSatıcılar.CurrentCell.RowIndex, Chart2, Color.YellowGreen, Color.LightPink)
                            GrafikRenklendir(GridSatıcılar.CurrentCell.RowIndex, Chart3, Color.GreenYellow, Color.LightPink)
                            Exit For
                        End If
                    Next i
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the buyer grid from firma rows with durumu ALICI in the same way as the supplier
    ''' load. It draws the pink charts 4–6 inline and highlights the selection in light blue. It has
    ''' no column-count check, so GridAlıcılar's columns must already exist.
    ''' </summary>
    Sub FirmaYükleAlıcılar()
        TxtAramaSatış.Text = ""
        With GridAlıcılar
            .Rows.Clear()
            BtnDüzenle.Enabled = False
            BtnYazdır.Enabled = False
            Dim sql As String = "select * from firma where durumu='ALICI'"
            rs = New Recordset
            rs.Open(sql, conn, Adodb.CursorTypeEnum.adOpenDynamic, Adodb.LockTypeEnum.adLockOptimistic)
            Dim n As Integer
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                While Not rs.EOF
                    n = .Rows.Count + 1
                    .Rows.Add(n.ToString)
                    .Rows(n - 1).Cells(1).Value = rs.Fields("kodu").Value & ""
                    .Rows(n - 1).Cells(2).Value = rs.Fields("adi").Value & ""
                    .Rows(n - 1).Cells(3).Value = BorcGöster(GridAlıcılar.Rows(n - 1).Cells(1).Value & "").ToString("N")
                    .Rows(n - 1).Cells(4).Value = AlacakGöster(GridAlıcılar.Rows(n - 1).Cells(1).Value & "").ToString("N")
                    .Rows(n - 1).Cells(5).Value = (CDbl(GridAlıcılar.Rows(n - 1).Cells(3).Value & "") - CDbl(GridAlıcılar.Rows(n - 1).Cells(4).Value & "")).ToString("N")
                    If rs.Fields("borcuyoktur").Value & "" = "EVET" Then GridAlıcılar.Rows(n - 1).Cells(6).Value = True Else GridAlıcılar.Rows(n - 1).Cells(6).Value = False
                    If rs.Fields("tkysonay").Value & "" = "EVET" Then GridAlıcılar.Rows(n - 1).Cells(7).Value = True Else GridAlıcılar.Rows(n - 1).Cells(7).Value = False
                    If CDbl(.Rows(n - 1).Cells(5).Value) < 0 Then .Rows(n - 1).DefaultCellStyle.BackColor = Color.LightPink
                    rs.MoveNext()
                End While
            End If
            rs.Close()
            rs = Nothing
            .Sort(.Columns(2), ListSortDirection.Ascending)
            For i = 0 To GridAlıcılar.Rows.Count - 1
                GridAlıcılar.Rows(i).Cells(0).Value = i + 1
            Next
            ' Same drawing as GrafikYükleAlıcılar performs.
            GrafikCiz("BORÇ", Chart4, GridAlıcılar, 3, Color.DeepPink)
            GrafikCiz("ALACAK", Chart5, GridAlıcılar, 4, Color.HotPink)
            GrafikCiz("BAKİYE", Chart6, GridAlıcılar, 5, Color.Pink)
            If GridAlıcılar.Rows.Count > 0 Then
                BtnYazdır.Enabled = True
                BtnDüzenle.Enabled = True
                GridAlıcılar.CurrentCell = GridAlıcılar.Rows(0).Cells(1)
                GrafikRenklendir(GridAlıcılar.CurrentCell.RowIndex, Chart4, Color.DeepPink, Color.LightBlue)
                GrafikRenklendir(GridAlıcılar.CurrentCell.RowIndex, Chart5, Color.HotPink, Color.LightBlue)
                GrafikRenklendir(GridAlıcılar.CurrentCell.RowIndex, Chart6, Color.Pink, Color.LightBlue)
                If FirmaKodu <> "" Then
                    For i = 0 To GridAlıcılar.Rows.Count - 1
                        If GridAlıcılar.Rows(i).Cells(1).Value = FirmaKodu Then
                            GridAlıcılar.CurrentCell = GridAlıcılar.Rows(i).Cells(1)
                            GrafikRenklendir(GridAlıcılar.CurrentCell.RowIndex, Chart4, Color.DeepPink, Color.LightBlue)
                            GrafikRenklendir(GridAlıcılar.CurrentCell.RowIndex, Chart5, Color.HotPink, Color.LightBlue)
                            GrafikRenklendir(GridAlıcılar.CurrentCell.RowIndex, Chart6, Color.Pink, Color.LightBlue)
                            Exit For
                        End If
                    Next i
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Redraws the supplier charts from grid columns 3, 4 and 5.
    ''' </summary>
    Sub GrafikYükleSatıcılar()
        GrafikCiz("BORÇ", Chart1, GridSatıcılar, 3, Color.LightBlue)
        GrafikCiz("ALACAK", Chart2, GridSatıcılar, 4, Color.Gold)
        GrafikCiz("BAKİYE", Chart3, GridSatıcılar, 5, Color.LightGreen)
    End Sub
    Sub GrafikYükleAlıcılar()
        GrafikCiz("BORÇ", Chart4, GridAlıcılar, 3, Color.DeepPink)
        GrafikCiz("ALACAK", Chart5, GridAlıcılar, 4, Color.HotPink)
        GrafikCiz("BAKİYE", Chart6, GridAlıcılar, 5, Color.Pink)
    End Sub
    ''' <summary>
    ''' Replaces the first series of a chart with one bar per grid row: X is the firm code from
    ''' column 1 and Y is the value in column GrdStnNo. The column total goes into the legend title,
    ''' so rows of 100 and 200.5 give "BORÇ: 300.50". Points are added in row order, which is what
    ''' lets GrafikRenklendir treat a row index as a point index. A Nothing cell throws at ToString,
    ''' and text that CDbl cannot parse raises an error.
    ''' </summary>
    Sub GrafikCiz(ByVal Adı As String, ByVal Grafik As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal GridAdi As DataGridView, ByVal GrdStnNo As Integer, ByVal Renk As Color)
        Dim Toplam As Double = 0
        ' Resets the base color; clearing the points also drops any highlight GrafikRenklendir had
        ' set.
        Grafik.Series(0).Color = Renk
        Grafik.Series(0).Points.Clear()
        With Grafik.Series(0)
            .LabelFormat = "###,###,###.00##"
            .IsValueShownAsLabel = True
            .LabelBackColor = Color.Transparent
            .LabelBorderColor = Color.Transparent
            .Font = New Font("Tahoma", 8, FontStyle.Bold)
        End With
        Dim xFirma As String, xNumara As Double
        For Sıra As Integer = 0 To GridAdi.Rows.Count - 1
            xFirma = GridAdi.Rows(Sıra).Cells(1).Value.ToString
            xNumara = CDbl(GridAdi.Rows(Sıra).Cells(GrdStnNo).Value.ToString)
            Grafik.Series(0).Points.AddXY(xFirma, xNumara.ToString("N"))
            Toplam += xNumara
        Next
        With Grafik
            .Legends(0).Title = Adı & ": " & Toplam.ToString("N")
            ' The chart area is addressed by the name ChartArea1 below, so the chart must contain
            ' an area with that name.
            .ChartAreas.First.AxisY.LabelStyle.Format = "###,###,###.##"
            ' Interval 1 asks for a label on every bar; DecreaseFont shrinks labels instead of
            ' staggering them when many firms crowd the axis.
            .ChartAreas.Item("ChartArea1").AxisX.Interval = 1
            .ChartAreas.Item("ChartArea1").AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
            .ChartAreas.Item("ChartArea1").AxisX.LabelStyle.IsStaggered = False
            .ChartAreas.Item("ChartArea1").AxisX.LabelAutoFitStyle = DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
        End With
    End Sub
    ''' <summary>
    ''' Paints every bar in Renk1 and the bar at xRowİnd in Renk2. A negative index (a header click)
    ''' leaves the chart untouched. An index past the last point only resets the colors.
    ''' </summary>
    Sub GrafikRenklendir(ByVal xRowİnd As Integer, ByVal Grafik As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal Renk1 As Color, ByVal Renk2 As Color)
        If xRowİnd < 0 Then Exit Sub
        Grafik.Series(0).Color = Renk1
        For i = 0 To Grafik.Series(0).Points.Count - 1
            Grafik.Series(0).Points(i).Color = Renk1
        Next
        If xRowİnd <= Grafik.Series(0).Points.Count - 1 Then
            Grafik.Series(0).Points(xRowİnd).Color = Renk2
        End If
    End Sub
    ''' <summary>
    ''' Sums borçtutarı over all carikartlar rows for the firm code; empty or null amounts are
    ''' skipped, and no rows gives 0. Single quotes in the code are doubled so the value stays
    ''' inside the SQL string literal.
    ''' </summary>
    Function BorcGöster(ByVal FirmaKodu As String) As Double
        BorcGöster = 0
        Dim sql As String = "select * from carikartlar where firmakod='" & Replace(FirmaKodu, "'", "''") & "'"
        rs0 = New Recordset
        rs0.Open(sql, conn, Adodb.CursorTypeEnum.adOpenDynamic, Adodb.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            While Not rs0.EOF
                If rs0.Fields("borçtutarı").Value & "" <> "" Then
                    BorcGöster = BorcGöster + CDbl(rs0.Fields("borçtutarı").Value & "")
                End If
                rs0.MoveNext()
            End While
        End If
        rs0.Close()
        rs0 = Nothing
    End Function
    ''' <summary>
    ''' Same summing as BorcGöster, over alacaktutarı.
    ''' </summary>
    Function AlacakGöster(ByVal FirmaKodu As String) As Double
        AlacakGöster = 0
        Dim sql As String = "select * from carikartlar where firmakod='" & Replace(FirmaKodu, "'", "''") & "'"
        rs0 = New Recordset
        rs0.Open(sql, conn, Adodb.CursorTypeEnum.adOpenDynamic, Adodb.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            While Not rs0.EOF
                If rs0.Fields("alacaktutarı").Value & "" <> "" Then
                    AlacakGöster = AlacakGöster + CDbl(rs0.Fields("alacaktutarı").Value & "")
                End If
                rs0.MoveNext()
            End While
        End If
        rs0.Close()
        rs0 = Nothing
    End Function
    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Tab 0 is the supplier tab; any other tab edits the buyer grid.
    ''' </summary>
    Private Sub BtnDüzenle_Click(sender As Object, e As EventArgs) Handles BtnDüzenle.Click
        If TabControlDurum.SelectedIndex = 0 Then Düzenle(GridSatıcılar) Else Düzenle(GridAlıcılar)
    End Sub
    ''' <summary>
    ''' Opens the editor dialog for the current row's code and name. On OK both grids are reloaded,
    ''' which reselects by FirmaKodu. Each grid and its search box text are then passed to
    ''' FirmaAdıArama, and the firm is made current again by name, because a reload resets the
    ''' selection.
    ''' </summary>
    Sub Düzenle(ByVal GridAdi As DataGridView)
        With GridAdi
            ' Without a current cell, as when the search box hides every row, nothing is edited;
            ' the cell objects are implicitly converted to String.
            If .CurrentCell Is Nothing Then Exit Sub
            FirmaKodu = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            FirmaAdı = .Rows(.CurrentCell.RowIndex).Cells(2).Value
        End With
        Dim cariekle As New Frm02CariKart0(FirmaKodu, FirmaAdı, Durum)
        Dim cevap As DialogResult
        cevap = cariekle.ShowDialog()
        If cevap = Windows.Forms.DialogResult.OK Then
            FirmaYükleSatıcılar()
            FirmaYükleAlıcılar()
            FirmaAdıArama(GridAlıcılar, 2, TxtAramaSatış)
            FirmaAdıArama(GridSatıcılar, 2, TxtAramaAlış)
            FirmaSeç(FirmaAdı, GridAlıcılar)
            FirmaSeç(FirmaAdı, GridSatıcılar)
        End If
    End Sub
    ''' <summary>
    ''' Makes the first row whose name cell equals the stored FirmaAdı current, and leaves the
    ''' selection unchanged when no row matches.
    ''' </summary>
    Sub FirmaSeç(ByVal xFirmaAdi As String, ByVal DGV As DataGridView)
        With DGV
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(2).Value = FirmaAdı Then
                    .CurrentCell = .Rows(i).Cells(2)
                    Exit For
                End If
            Next i
        End With
    End Sub
    Private Sub GridSatıcılar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridSatıcılar.CellContentClick
    End Sub
    ''' <summary>
    ''' Double-click edits the supplier under the current cell, which the preceding click has
    ''' already moved to.
    ''' </summary>
    Private Sub GridSatıcılar_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridSatıcılar.CellDoubleClick
        Düzenle(GridSatıcılar)
    End Sub
    ''' <summary>
    ''' The header overlays follow column rectangles, so they are repositioned whenever the grid
    ''' resizes.
    ''' </summary>
    Private Sub GridSatıcılar_Resize(sender As Object, e As EventArgs) Handles GridSatıcılar.Resize
        CBoxGösterAlış()
    End Sub
    ''' <summary>
    ''' Keeps the chart tabs at two fifths of the form width; 1920 gives 768.
    ''' </summary>
    Private Sub Frm02CariKartlar_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CBoxGösterAlış()
        TabControl1.Width = Me.Width * 2 / 5
    End Sub
    ''' <summary>
    ''' Handles clicks on the supplier grid: flag columns 6 and 7 are toggled in code, the clicked
    ''' row's bars are highlighted, and the grid is passed to OnayKaydet. Header clicks (RowIndex
    ''' -1) exit before any of this.
    ''' </summary>
    Private Sub GridSatıcılar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridSatıcılar.CellClick
        With GridSatıcılar
            If e.RowIndex < 0 Then
                Exit Sub
            End If
            If e.ColumnIndex = 6 Or e.ColumnIndex = 7 Then
                ' Gives the flag cell the same cell-level back color as the code cell in column 1.
                .Item(e.ColumnIndex, e.RowIndex). _
                    Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                ' Flips the stored value; Convert.ToBoolean reads a null cell as False, so an
                ' unset flag becomes True.
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = _
                    Not Convert.ToBoolean(.Rows(e.RowIndex). _
                    Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex). _
                    Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                End If
            End If
        End With
        GrafikRenklendir(e.RowIndex, Chart1, Color.Yellow, Color.LightPink)
        GrafikRenklendir(e.RowIndex, Chart2, Color.YellowGreen, Color.LightPink)
        GrafikRenklendir(e.RowIndex, Chart3, Color.GreenYellow, Color.LightPink)
        ' Every click on a data row, not only a flag toggle, ends with OnayKaydet for the whole
        ' supplier grid.
        OnayKaydet(GridSatıcılar)
    End Sub
    ''' <summary>
    ''' The header checkbox sets the no-debt flag on every supplier row to its own state, then
    ''' passes the grid to OnayKaydet.
    ''' </summary>
    Private Sub CBoxBorcuYokturAlış_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxBorcuYokturAlış.CheckedChanged
        With GridSatıcılar
            If CBoxBorcuYokturAlış.Checked = True Then
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(6).Value = True
                Next
            Else
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(6).Value = False
                Next
            End If
        End With
        OnayKaydet(GridSatıcılar)
    End Sub
    ''' <summary>
    ''' Same bulk update for the approval flag in column 7.
    ''' </summary>
    Private Sub CBoxTKYSOnayAlış_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxTKYSOnayAlış.CheckedChanged
        With GridSatıcılar
            If CBoxTKYSOnayAlış.Checked = True Then
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(7).Value = True
                Next
            Else
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(7).Value = False
                Next
            End If
        End With
        OnayKaydet(GridSatıcılar)
    End Sub
End Class
