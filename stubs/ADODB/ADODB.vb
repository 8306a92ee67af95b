' A small stand-in for the ADODB and ADOX COM libraries, backed by SQLite through Mono.Data.Sqlite.
' It declares only the members that DataBaseFunctionHelper.vb calls. The database is the file named
' by "Data Source" in the Jet-style connection string; the rest of that string is ignored.
' SELECTs are run as given; the SQL written here takes every value as a parameter.
Imports System.Collections.Generic
Imports System.Data
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Enum CursorTypeEnum
        adOpenKeyset = 1
    End Enum

    Public Enum LockTypeEnum
        adLockOptimistic = 3
    End Enum

    Public Enum AffectEnum
        adAffectCurrent = 1
    End Enum

    Friend Module Store
        ' The trimmed value of "Data Source" in either form of connection string the program uses.
        Friend Function DataSource(connStr As String) As String
            For Each part In connStr.Split(";"c)
                Dim i = part.IndexOf("="c)
                If i > 0 AndAlso String.Equals(part.Substring(0, i).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Return part.Substring(i + 1).Trim()
                End If
            Next
            Throw New ArgumentException("The connection string names no Data Source.")
        End Function

        ' Opens the named file, which must exist already, as with Jet.
        Friend Function OpenFile(connStr As String) As SqliteConnection
            Dim b As New SqliteConnectionStringBuilder()
            b.DataSource = DataSource(connStr)
            b.FailIfMissing = True
            Dim db As New SqliteConnection(b.ToString())
            db.Open()
            Return db
        End Function

        Friend Function Quote(name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        ' Runs sql with values bound in order to @p0, @p1, ...
        Friend Sub Execute(db As SqliteConnection, sql As String, values As IList(Of Object))
            Using cmd = db.CreateCommand()
                cmd.CommandText = sql
                For i = 0 To values.Count - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Module

    Public Class Connection
        Public Property ConnectionString As String
        Friend Db As SqliteConnection

        Public Sub Open()
            Db = OpenFile(ConnectionString)
        End Sub

        Public Sub Open(connStr As String)
            ConnectionString = connStr
            Open()
        End Sub

        Public Sub Close()
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
        End Sub
    End Class

    ' The rows of the SELECT are held in a DataTable; Update and Delete write the current row back
    ' to the table named after FROM, finding it by its primary key (or, with none, by all columns).
    Public Class Recordset
        Private _db As SqliteConnection
        Private _table As String
        Private _keys As List(Of String)
        Private _rows As DataTable
        Private _pos As Integer

        Public Sub Open(sql As String, cnn As Connection, cursorType As CursorTypeEnum, lockType As LockTypeEnum)
            _db = cnn.Db
            _table = Regex.Match(sql, "\bfrom\s+([^\s;]+)", RegexOptions.IgnoreCase).Groups(1).Value.Trim("["c, "]"c, """"c)
            _rows = New DataTable()
            Using cmd = _db.CreateCommand()
                cmd.CommandText = sql
                Using r = cmd.ExecuteReader()
                    For i = 0 To r.FieldCount - 1
                        _rows.Columns.Add(r.GetName(i), GetType(Object))
                    Next
                    While r.Read()
                        Dim values(r.FieldCount - 1) As Object
                        r.GetValues(values)
                        _rows.Rows.Add(values)
                    End While
                End Using
            End Using
            _rows.AcceptChanges()
            _keys = New List(Of String)
            Using cmd = _db.CreateCommand()
                cmd.CommandText = "PRAGMA table_info(" & Quote(_table) & ")"
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        If Convert.ToInt32(r("pk")) > 0 Then _keys.Add(CStr(r("name")))
                    End While
                End Using
            End Using
            If _keys.Count = 0 Then _keys = Columns()
            _pos = 0
        End Sub

        Public ReadOnly Property EOF As Boolean
            Get
                Return _pos >= _rows.Rows.Count
            End Get
        End Property

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(_rows.Rows(_pos))
            End Get
        End Property

        Public Sub AddNew()
            _rows.Rows.Add(_rows.NewRow())
            _pos = _rows.Rows.Count - 1
        End Sub

        ' Commits an AddNew as an INSERT, or edits of the current row as an UPDATE.
        Public Sub Update()
            Dim row = _rows.Rows(_pos)
            Dim cols = Columns()
            Dim values = cols.Select(Function(c) row(c)).ToList()
            If row.RowState = DataRowState.Added Then
                Execute(_db, "INSERT INTO " & Quote(_table) & " (" & String.Join(", ", cols.Select(AddressOf Quote)) &
                        ") VALUES (" & String.Join(", ", cols.Select(Function(c, i) "@p" & i)) & ")", values)
            ElseIf row.RowState = DataRowState.Modified Then
                Dim sets = String.Join(", ", cols.Select(Function(c, i) Quote(c) & " = @p" & i))
                Execute(_db, "UPDATE " & Quote(_table) & " SET " & sets & KeyWhere(row, values), values)
            End If
            row.AcceptChanges()
        End Sub

        Public Sub Delete(affect As AffectEnum)
            Dim values As New List(Of Object)
            Execute(_db, "DELETE FROM " & Quote(_table) & KeyWhere(_rows.Rows(_pos), values), values)
        End Sub

        Public Sub MoveNext()
            _pos += 1
        End Sub

        Public Sub Close()
            _rows = Nothing
            _db = Nothing
        End Sub

        Private Function Columns() As List(Of String)
            Return _rows.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToList()
        End Function

        ' " WHERE k IS @pN ..." on the row's values as loaded; appends those values to values.
        Private Function KeyWhere(row As DataRow, values As List(Of Object)) As String
            Dim parts As New List(Of String)
            For Each k In _keys
                parts.Add(Quote(k) & " IS @p" & values.Count)
                values.Add(row(k, DataRowVersion.Original))
            Next
            Return " WHERE " & String.Join(" AND ", parts)
        End Function
    End Class

    Public Class Fields
        Private ReadOnly _row As DataRow

        Friend Sub New(row As DataRow)
            _row = row
        End Sub

        Default Public ReadOnly Property Item(name As String) As Field
            Get
                Return New Field(_row, name)
            End Get
        End Property
    End Class

    Public Class Field
        Private ReadOnly _row As DataRow
        Private ReadOnly _name As String

        Friend Sub New(row As DataRow, name As String)
            _row = row
            _name = name
        End Sub

        ' Read as a String (Nothing for NULL); written straight into the current row.
        Public Property Value As String
            Get
                Dim v = _row(_name)
                Return If(v Is DBNull.Value, Nothing, Convert.ToString(v))
            End Get
            Set(value As String)
                _row(_name) = If(value Is Nothing, CObj(DBNull.Value), value)
            End Set
        End Property
    End Class

End Namespace

Namespace ADOX

    Public Enum DataTypeEnum
        adVarWChar = 202
        adLongVarWChar = 203
    End Enum

    Public Enum KeyTypeEnum
        adKeyPrimary = 1
    End Enum

    Public Class Catalog
        Public Property ActiveConnection As String
        Public ReadOnly Property Tables As Tables

        Public Sub New()
            Tables = New Tables(Me)
        End Sub

        ' Creates the database file; like Jet, it fails if the file exists already.
        Public Sub Create(connStr As String)
            Dim path = ADODB.Store.DataSource(connStr)
            If File.Exists(path) Then Throw New IOException("Database already exists: " & path)
            SqliteConnection.CreateFile(path)
            ActiveConnection = connStr
        End Sub
    End Class

    Public Class Tables
        Private ReadOnly _catalog As Catalog

        Friend Sub New(catalog As Catalog)
            _catalog = catalog
        End Sub

        ' Creates the table in the catalog's database file. As in Jet, a memo column can't be a key.
        Public Sub Append(tbl As Table)
            If tbl.Keys.KeyColumns.Any(Function(k) tbl.Columns(k).Type = DataTypeEnum.adLongVarWChar) Then
                Throw New InvalidOperationException("Invalid field data type: a memo column can't be a key.")
            End If
            Dim defs = tbl.Columns.Items.Select(Function(c) c.Def()).Concat(tbl.Keys.Defs)
            Using db = ADODB.Store.OpenFile(_catalog.ActiveConnection)
                ADODB.Store.Execute(db, "CREATE TABLE " & ADODB.Store.Quote(tbl.Name) & " (" & String.Join(", ", defs) & ")", New List(Of Object))
            End Using
        End Sub
    End Class

    Public Class Table
        Public Property Name As String
        Public Property ParentCatalog As Catalog
        Public ReadOnly Property Columns As New Columns()
        Public ReadOnly Property Keys As New Keys()
    End Class

    Public Class Columns
        Friend ReadOnly Items As New List(Of Column)

        Public Sub Append(name As String, type As DataTypeEnum, definedSize As Integer)
            Items.Add(New Column With {.Name = name, .Type = type})
        End Sub

        Default Public ReadOnly Property Item(name As String) As Column
            Get
                Return Items.First(Function(c) c.Name = name)
            End Get
        End Property
    End Class

    Public Class Column
        Friend Name As String
        Friend Type As DataTypeEnum
        Public ReadOnly Property Properties As New Properties()

        ' Both text types become TEXT; SQLite does not limit their length. As in Jet, a column takes
        ' no zero-length string unless its "Jet OLEDB:Allow Zero Length" property is True.
        Friend Function Def() As String
            Dim d = ADODB.Store.Quote(Name) & " TEXT"
            If Not CBool(Properties("Jet OLEDB:Allow Zero Length").Value) Then d &= " CHECK (" & ADODB.Store.Quote(Name) & " <> '')"
            Return d
        End Function
    End Class

    Public Class Properties
        Private ReadOnly _items As New Dictionary(Of String, [Property])

        ' A property not yet set reads as False.
        Default Public ReadOnly Property Item(name As String) As [Property]
            Get
                If Not _items.ContainsKey(name) Then _items(name) = New [Property] With {.Value = False}
                Return _items(name)
            End Get
        End Property
    End Class

    Public Class [Property]
        Public Property Value As Object
    End Class

    Public Class Keys
        Friend ReadOnly Defs As New List(Of String)
        Friend ReadOnly KeyColumns As New List(Of String)

        Public Sub Append(name As String, type As KeyTypeEnum, column As String, relatedTable As String, relatedColumn As String)
            Defs.Add("CONSTRAINT " & ADODB.Store.Quote(name) & " PRIMARY KEY (" & ADODB.Store.Quote(column) & ")")
            KeyColumns.Add(column)
        End Sub
    End Class

End Namespace
