' Stand-in for ADODB (ActiveX Data Objects over the Jet 4.0 provider), which this machine cannot have.
' A small working replacement: each .mdb/.ctk/.itk database is an SQLite file opened through
' Mono.Data.Sqlite. Only the members the program calls are here. Rows are read when a recordset opens,
' table and column names match without regard to case (Turkish letters included) as in Jet, and
' values written to a row are stored as text, as Jet stores them in the program's Text columns.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Enum CursorTypeEnum
        adOpenUnspecified = -1
        adOpenForwardOnly = 0
        adOpenKeyset = 1
        adOpenDynamic = 2
        adOpenStatic = 3
    End Enum

    Public Enum LockTypeEnum
        adLockUnspecified = -1
        adLockReadOnly = 1
        adLockPessimistic = 2
        adLockOptimistic = 3
        adLockBatchOptimistic = 4
    End Enum

    Public Enum DataTypeEnum
        adVarWChar = 202
    End Enum

    Public Enum ParameterDirectionEnum
        adParamInput = 1
    End Enum

    Public Enum SchemaEnum
        adSchemaTables = 20
    End Enum

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Class Connection
        Friend Db As SqliteConnection
        ''' <summary>Table and column names by their upper-case form; read again after a statement that may change the schema.</summary>
        Friend Adlar As Dictionary(Of String, String)

        ''' <summary>Opens the file named after Data Source=; like Jet it fails when the file is missing. The password is not used.</summary>
        Public Sub Open(ByVal ConnectionString As String, Optional ByVal UserID As String = "", Optional ByVal Password As String = "", Optional ByVal Options As Integer = -1)
            Dim m As Match = Regex.Match(ConnectionString, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase)
            Dim yol As String = m.Groups(1).Value.Trim()
            If IO.Path.DirectorySeparatorChar = "/"c Then yol = yol.Replace("\"c, "/"c)
            If Not m.Success OrElse Not IO.File.Exists(yol) Then
                Throw New IO.FileNotFoundException("Could not find file '" & yol & "'.", yol)
            End If
            Db = New SqliteConnection("Data Source=" & yol)
            Db.Open()
        End Sub

        Public Sub Close()
            Db.Close()
            Db.Dispose()
            Db = Nothing
            Adlar = Nothing
        End Sub

        Public ReadOnly Property State As ObjectStateEnum
            Get
                Return If(Db Is Nothing, ObjectStateEnum.adStateClosed, ObjectStateEnum.adStateOpen)
            End Get
        End Property

        ''' <summary>A transaction is SQLite's own BEGIN, COMMIT or ROLLBACK on the file.</summary>
        Public Function BeginTrans() As Integer
            Execute("begin")
            ' Always returns 1, even inside another transaction, whereas ADO's BeginTrans returns
            ' the nesting level of the transaction it starts.
            Return 1
        End Function

        Public Sub CommitTrans()
            Execute("commit")
        End Sub

        Public Sub RollbackTrans()
            Execute("rollback")
        End Sub

        Public Function Execute(ByVal CommandText As String) As Recordset
            Dim r As New Recordset
            r.Open(CommandText, Me)
            Return r
        End Function

        Public Function OpenSchema(ByVal Schema As SchemaEnum) As Recordset
            Dim r As New Recordset
            ' The Schema argument is ignored. Every call lists only the tables, in two columns,
            ' while ADO picks a different schema rowset for each SchemaEnum value and gives more
            ' columns.
            r.Open("select name as TABLE_NAME, 'TABLE' as TABLE_TYPE from sqlite_master where type='table'", Me)
            Return r
        End Function

        ''' <summary>Writes each table and column name in the SQL as the database spells it, as Jet matches them without regard to case.</summary>
        Friend Function Uyarla(ByVal sql As String) As String
            If Adlar Is Nothing Then
                Adlar = New Dictionary(Of String, String)
                For Each tablo As String In Oku("select name from sqlite_master where type='table'", 0)
                    Adlar(tablo.ToUpperInvariant()) = tablo
                    For Each kolon As String In Oku("pragma table_info(""" & tablo.Replace("""", """""") & """)", 1)
                        Adlar(kolon.ToUpperInvariant()) = kolon
                    Next
                Next
            End If
            Return Regex.Replace(sql, "'(?:[^']|'')*'|[\p{L}_][\p{L}\p{N}_]*",
                Function(t As Match)
                    Dim ad As String = Nothing
                    If t.Value.StartsWith("'") OrElse Not Adlar.TryGetValue(t.Value.ToUpperInvariant(), ad) Then Return t.Value
                    Return ad
                End Function)
        End Function

        Private Function Oku(ByVal sql As String, ByVal sütun As Integer) As List(Of String)
            Dim liste As New List(Of String)
            Using k As New SqliteCommand(sql, Db), r As SqliteDataReader = k.ExecuteReader()
                While r.Read()
                    liste.Add(r.GetValue(sütun).ToString())
                End While
            End Using
            Return liste
        End Function
    End Class

    Public Class Parameter
        Public Name As String
        Public Value As Object
    End Class

    Public Class Parameters
        Friend ReadOnly Liste As New List(Of Parameter)

        Public Sub Append(ByVal Obj As Parameter)
            Liste.Add(Obj)
        End Sub
    End Class

    Public Class Command
        Public ActiveConnection As Connection
        Public CommandText As String
        Public ReadOnly Parameters As New Parameters

        Public Function CreateParameter(Optional ByVal Name As String = "", Optional ByVal Type As DataTypeEnum = DataTypeEnum.adVarWChar, Optional ByVal Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput, Optional ByVal Size As Integer = 0, Optional ByVal Value As Object = Nothing) As Parameter
            ' Type, Direction and Size are dropped and only Name and Value are kept, while an ADO
            ' Parameter holds all of them as properties.
            Return New Parameter With {.Name = Name, .Value = Value}
        End Function
    End Class

    Public Class Field
        Private ReadOnly rs As Recordset
        Private ReadOnly sıra As Integer

        Friend Sub New(ByVal rs As Recordset, ByVal sıra As Integer)
            Me.rs = rs
            Me.sıra = sıra
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return rs.Kolonlar(sıra)
            End Get
        End Property

        Public Property Value As Object
            Get
                Return rs.Satır()(sıra)
            End Get
            Set(ByVal v As Object)
                If v Is Nothing OrElse IsDBNull(v) Then v = DBNull.Value Else v = CStr(v)
                rs.Satır()(sıra) = v
                rs.Değişen.Add(sıra)
            End Set
        End Property
    End Class

    Public Class Fields
        Private ReadOnly rs As Recordset

        Friend Sub New(ByVal rs As Recordset)
            Me.rs = rs
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return rs.Kolonlar.Count
            End Get
        End Property

        ''' <summary>By position, or by name without regard to case as ADO does.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                If TypeOf Index Is String Then
                    Dim ad As String = CStr(Index)
                    Dim i As Integer = rs.Kolonlar.FindIndex(Function(k) k.ToUpperInvariant() = ad.ToUpperInvariant())
                    If i < 0 Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal: " & ad)
                    Return New Field(rs, i)
                End If
                Return New Field(rs, CInt(Index))
            End Get
        End Property
    End Class

    Public Class Recordset
        Friend Kolonlar As New List(Of String)
        Private satırlar As New List(Of Object())
        Private kimlikler As New List(Of Long)
        Private konum As Integer
        Private tablo As String
        Private bağlantı As Connection
        Friend Değişen As New HashSet(Of Integer)
        Public ReadOnly Fields As Fields
        ''' <summary>Open after a query that returns rows, as in ADO; closed before, after Close, and after a statement that returns none.</summary>
        Public State As ObjectStateEnum

        Public Sub New()
            Fields = New Fields(Me)
        End Sub

        ''' <summary>Runs SQL text or a Command with ? parameters. A SELECT's rows are all read now; any other statement is just run.</summary>
        Public Sub Open(ByVal Source As Object, Optional ByVal ActiveConnection As Object = Nothing, Optional ByVal CursorType As CursorTypeEnum = CursorTypeEnum.adOpenUnspecified, Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified, Optional ByVal Options As Integer = -1)
            Dim sql As String
            Dim değerler As New List(Of Object)
            If TypeOf Source Is Command Then
                Dim k As Command = Source
                sql = k.CommandText
                bağlantı = k.ActiveConnection
                For Each p As Parameter In k.Parameters.Liste
                    değerler.Add(p.Value)
                Next
            Else
                sql = Source
                bağlantı = ActiveConnection
            End If
            ' Opening an already open recordset quietly closes it first. In ADO this raises
            ' "Operation is not allowed when the object is open".
            Close()
            tablo = Nothing
            sql = bağlantı.Uyarla(sql)
            ' CursorType and LockType are never read, so AddNew and Update work on any "select *
            ' from" recordset. ADO's default lock type is read-only and rejects updates.
            Dim m As Match = Regex.Match(sql, "^\s*select\s+\*\s+from\s+([\p{L}\p{N}_]+)", RegexOptions.IgnoreCase)
            If m.Success Then
                tablo = m.Groups(1).Value
                sql = "select rowid as __rid, * from " & tablo & sql.Substring(m.Index + m.Length)
            End If
            Using k As New SqliteCommand(sql, bağlantı.Db)
                For Each d As Object In değerler
                    k.Parameters.Add(New SqliteParameter With {.Value = If(d, DBNull.Value)})
                Next
                If Not Regex.IsMatch(sql, "^\s*select\b", RegexOptions.IgnoreCase) Then
                    k.ExecuteNonQuery()
                    bağlantı.Adlar = Nothing
                    Return
                End If
                Using r As SqliteDataReader = k.ExecuteReader()
                    Dim ilk As Integer = If(tablo Is Nothing, 0, 1)
                    For i As Integer = ilk To r.FieldCount - 1
                        Kolonlar.Add(r.GetName(i))
                    Next
                    While r.Read()
                        Dim kayıt(r.FieldCount - 1 - ilk) As Object
                        For i As Integer = ilk To r.FieldCount - 1
                            kayıt(i - ilk) = r.GetValue(i)
                        Next
                        satırlar.Add(kayıt)
                        kimlikler.Add(If(tablo Is Nothing, -1, r.GetInt64(0)))
                    End While
                End Using
                State = ObjectStateEnum.adStateOpen
            End Using
        End Sub

        Friend Function Satır() As Object()
            If EOF OrElse konum < 0 Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Return satırlar(konum)
        End Function

        Public ReadOnly Property EOF As Boolean
            Get
                Return konum >= satırlar.Count
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                Return konum < 0 OrElse satırlar.Count = 0
            End Get
        End Property

        Public Sub MoveFirst()
            konum = 0
        End Sub

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True.")
            konum += 1
        End Sub

        ''' <summary>Starts a new empty row of the opened table; Update inserts it.</summary>
        Public Sub AddNew()
            Dim yeni(Kolonlar.Count - 1) As Object
            For i As Integer = 0 To yeni.Length - 1
                yeni(i) = DBNull.Value
            Next
            satırlar.Add(yeni)
            kimlikler.Add(-1)
            konum = satırlar.Count - 1
            Değişen.Clear()
        End Sub

        ''' <summary>Writes the changed fields of the current row back to its table, or inserts the row begun by AddNew.</summary>
        Public Sub Update()
            If tablo Is Nothing Then Throw New InvalidOperationException("The recordset cannot be updated.")
            Dim güncel As Object() = Satır()
            Dim sütunlar As List(Of Integer) = Değişen.OrderBy(Function(i) i).ToList()
            Using k As New SqliteCommand("", bağlantı.Db)
                For Each i As Integer In sütunlar
                    k.Parameters.Add(New SqliteParameter With {.Value = güncel(i)})
                Next
                Dim adlar As IEnumerable(Of String) = sütunlar.Select(Function(i) """" & Kolonlar(i) & """")
                If kimlikler(konum) < 0 Then
                    k.CommandText = If(sütunlar.Count = 0, "insert into """ & tablo & """ default values",
                        "insert into """ & tablo & """ (" & String.Join(",", adlar) & ") values (" & String.Join(",", sütunlar.Select(Function(i) "?")) & ")")
                    k.ExecuteNonQuery()
                    k.CommandText = "select last_insert_rowid()"
                    k.Parameters.Clear()
                    kimlikler(konum) = CLng(k.ExecuteScalar())
                ElseIf sütunlar.Count > 0 Then
                    k.CommandText = "update """ & tablo & """ set " & String.Join(",", adlar.Select(Function(a) a & "=?")) & " where rowid=?"
                    k.Parameters.Add(New SqliteParameter With {.Value = kimlikler(konum)})
                    k.ExecuteNonQuery()
                End If
            End Using
            Değişen.Clear()
        End Sub

        Public Sub Close()
            Kolonlar.Clear() : satırlar.Clear() : kimlikler.Clear() : Değişen.Clear()
            konum = 0
            State = ObjectStateEnum.adStateClosed
        End Sub
    End Class

End Namespace
