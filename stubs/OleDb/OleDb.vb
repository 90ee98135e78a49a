' STAND-IN for the Jet 4.0 OLE DB provider (Microsoft.Jet.OLEDB.4.0 through System.Data.OleDb),
' used because Mono has no OleDb and there is no Jet here. Its classes live in the global
' namespace OleDb, so the program's OleDb.OleDbConnection, OleDbCommand and OleDbDataAdapter bind
' to them. "Data Source=...\Ranking.mdb" opens that file as a SQLite database (Mono.Data.Sqlite);
' a Data Source with "Extended Properties=Excel 8.0" is an .xls workbook read with
' ExcelDataReader, whose sheets are read as "select * from [Sheet$]". Only the members the
' program calls are here.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports ExcelDataReader
Imports Mono.Data.Sqlite

Namespace OleDb

    ''' <summary>A Jet connection to an .mdb (a SQLite file) or to an Excel 8.0 workbook. As with
    ''' Jet, a missing file is an error, not a new database.</summary>
    Public Class OleDbConnection
        Public Property ConnectionString As String = ""
        Friend Database As SqliteConnection
        Friend Workbook As String
        Private _state As ConnectionState = ConnectionState.Closed

        Public ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        Public Sub Open()
            If _state = ConnectionState.Open Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim source As String = "", excel As Boolean = False
            For Each part As String In ConnectionString.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq < 0 Then Continue For
                Dim name As String = part.Substring(0, eq).Trim.ToLowerInvariant
                Dim value As String = part.Substring(eq + 1).Trim.Trim("'"c, """"c)
                If name = "data source" Then source = value.Replace("\", "/")
                If name = "extended properties" AndAlso value.ToLowerInvariant.StartsWith("excel") Then excel = True
            Next
            If Not File.Exists(source) Then Throw New FileNotFoundException("Could not find file '" & source & "'.", source)
            If excel Then
                Workbook = source
            Else
                Database = New SqliteConnection("Data Source=" & source)
                Database.Open()
            End If
            _state = ConnectionState.Open
        End Sub

        Public Sub Close()
            If Database IsNot Nothing Then Database.Dispose()
            Database = Nothing
            Workbook = Nothing
            _state = ConnectionState.Closed
        End Sub
    End Class

    ''' <summary>The parameters of a command, in the order they were added. Names are not matched.</summary>
    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub Add(ByVal name As String, ByVal value As Object)
            Values.Add(value)
        End Sub

        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            Values.Add(value)
        End Sub

        Public Sub Clear()
            Values.Clear()
        End Sub
    End Class

    ''' <summary>A Jet command. Each "?" or "@name" marker outside quotes takes the next parameter
    ''' in the order added. Dispose resets Connection, CommandText and Parameters, and the command
    ''' stays usable, as with the real OleDbCommand.</summary>
    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String = ""
        Private _parameters As OleDbParameterCollection

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                If _parameters Is Nothing Then _parameters = New OleDbParameterCollection
                Return _parameters
            End Get
        End Property

        Public Sub Dispose()
            Connection = Nothing
            CommandText = ""
            _parameters = Nothing
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using c As SqliteCommand = ToSqlite("ExecuteNonQuery")
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using c As SqliteCommand = ToSqlite("ExecuteScalar")
                Return c.ExecuteScalar()
            End Using
        End Function

        ''' <summary>The SQLite command for this command's text, markers and parameters.</summary>
        Friend Function ToSqlite(ByVal caller As String) As SqliteCommand
            If Connection Is Nothing Then Throw New InvalidOperationException(caller & ": Connection property has not been initialized.")
            If Connection.State <> ConnectionState.Open Then Throw New InvalidOperationException(caller & " requires an open and available Connection. The connection's current state is closed.")
            If Connection.Database Is Nothing Then Throw New NotSupportedException("An Excel connection is read only with select * from [Sheet$].")
            Dim sql As New StringBuilder, markers As Integer = 0, i As Integer = 0
            Dim text As String = CommandText
            While i < text.Length
                Dim ch As Char = text(i)
                If ch = "'"c OrElse ch = """"c OrElse ch = "["c Then
                    Dim j As Integer = text.IndexOf(If(ch = "["c, "]"c, ch), i + 1)
                    If j < 0 Then j = text.Length - 1
                    sql.Append(text, i, j - i + 1)
                    i = j + 1
                ElseIf ch = "?"c OrElse ch = "@"c Then
                    sql.Append("?"c)
                    markers += 1
                    i += 1
                    While ch = "@"c AndAlso i < text.Length AndAlso (Char.IsLetterOrDigit(text(i)) OrElse text(i) = "_"c)
                        i += 1
                    End While
                Else
                    sql.Append(ch)
                    i += 1
                End If
            End While
            If Parameters.Values.Count < markers Then Throw New InvalidOperationException("No value given for one or more required parameters.")
            Dim c As New SqliteCommand(sql.ToString, Connection.Database)
            For k As Integer = 0 To markers - 1
                c.Parameters.Add(New SqliteParameter With {.Value = If(Parameters.Values(k), DBNull.Value)})
            Next
            Return c
        End Function
    End Class

    ''' <summary>Fills the table "Table" of a DataSet from SelectCommand, adding to the rows already
    ''' there. A closed connection is opened for the Fill and closed again; an open one stays open.
    ''' On an Excel connection, "select * from [Sheet$]" gives that sheet with its first row as the
    ''' column names ("." becomes "#", an empty one F1, F2, ... as Jet names them).</summary>
    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Dim conn As OleDbConnection = SelectCommand.Connection
            Dim opened As Boolean = conn IsNot Nothing AndAlso conn.State = ConnectionState.Closed
            If opened Then conn.Open()
            Try
                Dim table As DataTable = If(dataSet.Tables.Contains("Table"), dataSet.Tables("Table"), dataSet.Tables.Add("Table"))
                If conn IsNot Nothing AndAlso conn.Workbook IsNot Nothing Then
                    Dim rows As List(Of Object()) = ReadSheet(conn.Workbook, SelectCommand.CommandText)
                    If rows.Count = 0 Then rows.Add(New Object() {DBNull.Value})
                    For i As Integer = 0 To rows(0).Length - 1
                        Dim name As String = If(IsDBNull(rows(0)(i)), "F" & (i + 1), rows(0)(i).ToString.Replace(".", "#"))
                        If Not table.Columns.Contains(name) Then table.Columns.Add(name, GetType(Object))
                    Next
                    For r As Integer = 1 To rows.Count - 1
                        table.LoadDataRow(rows(r), True)
                    Next
                    Return rows.Count - 1
                End If
                Using c As SqliteCommand = SelectCommand.ToSqlite("Fill"), reader As SqliteDataReader = c.ExecuteReader()
                    For i As Integer = 0 To reader.FieldCount - 1
                        If Not table.Columns.Contains(reader.GetName(i)) Then table.Columns.Add(reader.GetName(i), If(reader.GetFieldType(i), GetType(Object)))
                    Next
                    Dim count As Integer = 0
                    While reader.Read()
                        Dim values(reader.FieldCount - 1) As Object
                        reader.GetValues(values)
                        table.LoadDataRow(values, True)
                        count += 1
                    End While
                    Return count
                End Using
            Finally
                If opened Then conn.Close()
            End Try
        End Function

        ''' <summary>The rows of the sheet named in "select * from [Name$]", empty cells as DBNull.</summary>
        Private Shared Function ReadSheet(ByVal workbook As String, ByVal sql As String) As List(Of Object())
            Dim m As Match = Regex.Match(sql, "^\s*select\s+\*\s+from\s+\[(.*)\$\]\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New NotSupportedException("An Excel connection is read only with select * from [Sheet$].")
            Using stream As FileStream = File.OpenRead(workbook), reader As IExcelDataReader = ExcelReaderFactory.CreateReader(stream)
                Do
                    If String.Equals(reader.Name, m.Groups(1).Value, StringComparison.OrdinalIgnoreCase) Then
                        Dim rows As New List(Of Object())
                        While reader.Read()
                            Dim row(reader.FieldCount - 1) As Object
                            For i As Integer = 0 To reader.FieldCount - 1
                                row(i) = If(reader.GetValue(i), DBNull.Value)
                            Next
                            rows.Add(row)
                        End While
                        Return rows
                    End If
                Loop While reader.NextResult()
            End Using
            Throw New InvalidOperationException("The Microsoft Jet database engine could not find the object '" & m.Groups(1).Value & "$'. Make sure the object exists and that you spell its name and the path name correctly.")
        End Function
    End Class
End Namespace
