' STAND-IN for Microsoft Jet (Provider=Microsoft.Jet.OLEDB.4.0) behind System.Data.OleDb, which
' Mono does not implement. It holds only the members that jalmetec calls and does the work in
' SQLite through Mono.Data.Sqlite: the .mdb files of this build are SQLite files. It takes the Jet
' SQL that the program sends: "?" bound by position, [file].[table] and "table IN 'file'" (ATTACH),
' First(), INSERT INTO t SELECT ... with no column list (filled by the names the SELECT yields),
' SELECT ... INTO [Excel 12.0 Xml;DATABASE=f.xlsx;...].[sheet] (written with MiniExcel) and a
' local transaction.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable
        Friend Sqlite As SqliteConnection
        Friend Tepgan As New Dictionary(Of String, String)
        Friend Docmo As New List(Of OleDbDataReader)
        Friend Giaodich As OleDbTransaction
        Private sogan As Integer
        Public Property ConnectionString As String

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetFirst))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(chuoi As String)
            ConnectionString = chuoi
        End Sub

        Public Sub Open()
            ' Only Data Source is read here, and Provider and the other keywords are ignored; real
            ' OleDb fails when the named provider is not installed.
            Dim m = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase)
            Dim tep As String = m.Groups(1).Value.Trim
            ' A missing file raises FileNotFoundException in this stub. Jet reports it as an
            ' OleDbException with this message, so a Catch of OleDbException does not see it in
            ' this build.
            If Not File.Exists(tep) Then Throw New FileNotFoundException("Could not find file '" + tep + "'.", tep)
            Sqlite = New SqliteConnection("Data Source=" + tep + ";FailIfMissing=True")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            For Each r In Docmo.ToArray()
                r.Close()
            Next
            Tepgan.Clear()
            Giaodich = Nothing
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ''' <summary>
        ''' Only the third restriction, the table name, is used, and only COLUMN_NAME comes back.
        ''' The real GetSchema also returns catalog, type and ordinal columns and honours every
        ''' restriction.
        ''' </summary>
        Public Function GetSchema(loai As String, dieukien() As String) As DataTable
            Dim kq As New DataTable(loai)
            kq.Columns.Add("COLUMN_NAME")
            Using lenh As New SqliteCommand("PRAGMA table_info([" + dieukien(2) + "])", Sqlite)
                Using r = lenh.ExecuteReader()
                    Do While r.Read()
                        kq.Rows.Add(r("name").ToString)
                    Loop
                End Using
            End Using
            Return kq
        End Function

        Public Function BeginTransaction() As OleDbTransaction
            Giaodich = New OleDbTransaction(Me)
            Return Giaodich
        End Function

        ' Attaches another file once per connection, failing as Jet does when it is missing.
        Friend Function Gan(tep As String) As String
            If Not Tepgan.ContainsKey(tep) Then
                If Not File.Exists(tep) Then Throw New FileNotFoundException("Could not find file '" + tep + "'.", tep)
                sogan += 1
                Dim ten = "tep" + sogan.ToString
                Using lenh As New SqliteCommand("ATTACH DATABASE ? AS " + ten, Sqlite)
                    lenh.Parameters.Add(New SqliteParameter With {.Value = tep})
                    lenh.ExecuteNonQuery()
                End Using
                Tepgan(tep) = ten
            End If
            Return Tepgan(tep)
        End Function

        ' Detaches what was attached since, so a long run of files stays under SQLite's limit.
        ' SQLite detaches nothing inside a transaction: that waits for its end.
        Friend Sub Thao(giu As List(Of String))
            If Giaodich IsNot Nothing Then Return
            For Each tep In Tepgan.Keys.Except(giu).ToList()
                Using lenh As New SqliteCommand("DETACH DATABASE " + Tepgan(tep), Sqlite)
                    lenh.ExecuteNonQuery()
                End Using
                Tepgan.Remove(tep)
            Next
        End Sub
    End Class

    ' Jet's local transaction, as SQLite's on the same connection.
    Public Class OleDbTransaction
        Private ketnoi As OleDbConnection

        Friend Sub New(con As OleDbConnection)
            ketnoi = con
            Chay("BEGIN")
        End Sub

        Public Sub Commit()
            Chay("COMMIT")
        End Sub

        Public Sub Rollback()
            Chay("ROLLBACK")
        End Sub

        Private Sub Chay(sql As String)
            Using lenh As New SqliteCommand(sql, ketnoi.Sqlite)
                lenh.ExecuteNonQuery()
            End Using
            If sql <> "BEGIN" Then
                ketnoi.Giaodich = Nothing
                ketnoi.Thao(New List(Of String))
            End If
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of Object)
        Public Sub AddWithValue(ten As String, giatri As Object)
            Add(If(giatri, DBNull.Value))
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        ''' <summary>
        ''' This property is never read, and every command on the connection runs inside the open
        ''' SQLite transaction. Real OleDb throws when a command on a connection with a pending
        ''' local transaction has no Transaction set.
        ''' </summary>
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(sql As String, ketnoi As OleDbConnection)
            CommandText = sql
            Connection = ketnoi
        End Sub

        ' Turns the Jet SQL into SQLite SQL on this connection, with the values bound by position.
        Friend Function Dich(sql As String) As SqliteCommand
            sql = Regex.Replace(sql, "\[([^\[\]]*\\[^\[\]]*)\]\.", Function(m) Connection.Gan(m.Groups(1).Value) + ".")
            sql = Regex.Replace(sql, "(\[?\w+\]?)\s+in\s+'((?:[^']|'')*)'", Function(m) Connection.Gan(m.Groups(2).Value.Replace("''", "'")) + "." + m.Groups(1).Value, RegexOptions.IgnoreCase)
            Dim lenh As New SqliteCommand(sql, Connection.Sqlite)
            For Each v In Parameters
                lenh.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Return lenh
        End Function

        Public Function ExecuteNonQuery() As Integer
            Dim giu = Connection.Tepgan.Keys.ToList()
            Try
                Return Chay(CommandText)
            Finally
                Connection.Thao(giu)
            End Try
        End Function

        Private Function Chay(sql As String) As Integer
            Dim excel = Regex.Match(sql, "\s+INTO\s+\[Excel[^\]]*?DATABASE=([^;\]]*)[^\]]*\]\.\[([^\]]+)\]", RegexOptions.IgnoreCase)
            If excel.Success Then
                Dim bang As New DataTable
                Using lenh = Dich(sql.Remove(excel.Index, excel.Length))
                    Using r = lenh.ExecuteReader()
                        bang.Load(r)
                    End Using
                End Using
                MiniExcelLibs.MiniExcel.SaveAs(excel.Groups(1).Value, bang, sheetName:=excel.Groups(2).Value)
                Return bang.Rows.Count
            End If
            Dim chen = Regex.Match(sql, "^\s*INSERT\s+INTO\s+(\[?\w+\]?)\s+(SELECT\b.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If chen.Success Then
                Dim cot As New List(Of String)
                Using lenh = Dich("SELECT * FROM (" + chen.Groups(2).Value + ") LIMIT 0")
                    Using r = lenh.ExecuteReader()
                        For i = 0 To r.FieldCount - 1
                            cot.Add("[" + r.GetName(i) + "]")
                        Next
                    End Using
                End Using
                sql = "INSERT INTO " + chen.Groups(1).Value + "(" + String.Join(",", cot) + ") " + chen.Groups(2).Value
            End If
            Using lenh = Dich(sql)
                Return lenh.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Connection, Dich(CommandText))
        End Function

        ''' <summary>
        ''' This body is empty; the real OleDbCommand releases its resources here.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataReader
        Implements IDisposable
        Private ketnoi As OleDbConnection
        Private lenh As SqliteCommand
        Private r As SqliteDataReader

        Friend Sub New(con As OleDbConnection, cmd As SqliteCommand)
            ketnoi = con
            lenh = cmd
            r = cmd.ExecuteReader()
            con.Docmo.Add(Me)
        End Sub

        Public Function Read() As Boolean
            Return r.Read()
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return r.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ten As String) As Object
            Get
                Return r(ten)
            End Get
        End Property

        Public Sub Close()
            r.Close()
            lenh.Dispose()
            ketnoi.Docmo.Remove(Me)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Private lenh As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(sql As String, ketnoi As OleDbConnection)
            lenh = New OleDbCommand(sql, ketnoi)
        End Sub

        Public Function Fill(bang As DataTable) As Integer
            Return Nap(Function(da) da.Fill(bang))
        End Function

        Public Function Fill(ds As DataSet, ten As String) As Integer
            Return Nap(Function(da) da.Fill(ds, ten))
        End Function

        ' Opens a closed connection for the fill and closes it again, as the OleDb adapter does.
        Private Function Nap(lam As Func(Of SqliteDataAdapter, Integer)) As Integer
            Dim dong As Boolean = lenh.Connection.Sqlite Is Nothing
            If dong Then lenh.Connection.Open()
            Dim giu = lenh.Connection.Tepgan.Keys.ToList()
            Try
                Using da As New SqliteDataAdapter(lenh.Dich(lenh.CommandText))
                    Return lam(da)
                End Using
            Finally
                If dong Then lenh.Connection.Close() Else lenh.Connection.Thao(giu)
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ' Jet's First(): the first value of the group.
    <SqliteFunction(Name:="first", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Public Class JetFirst
        Inherits SqliteFunction
        Public Overrides Sub [Step](args() As Object, buoc As Integer, ByRef dulieu As Object)
            If buoc = 1 Then dulieu = args(0)
        End Sub
        Public Overrides Function Final(dulieu As Object) As Object
            Return dulieu
        End Function
    End Class
End Namespace
