' Stand-in for the Jet OLE DB provider, which Mono does not implement: System.Data.OleDb's
' connection, command and data adapter with only the members that the program calls. SQLite
' (Mono.Data.Sqlite) does the work: a library file is a SQLite file. With Extended Properties
' "Text;..." the Data Source is a folder and "SELECT * FROM [file]" reads that comma-separated
' file into columns F1, F2, ...
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        ' The library file, or with a text source the folder of the text files.
        Friend ReadOnly Source As String
        Friend ReadOnly TextSource As Boolean
        Friend Sqlite As SqliteConnection
        Private connectionState As ConnectionState = ConnectionState.Closed

        Public Sub New(ByVal connectionString As String)
            Dim builder As New DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            Source = CStr(builder("Data Source")).Replace("\", "/")
            TextSource = builder.ContainsKey("Extended Properties") AndAlso CStr(builder("Extended Properties")).StartsWith("Text")
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return connectionState
            End Get
        End Property

        ' As the real provider, a missing file or folder fails to open and nothing is created.
        Public Sub Open()
            If TextSource Then
                If Not IO.Directory.Exists(Source) Then Throw New IO.DirectoryNotFoundException(Source)
            Else
                If Not IO.File.Exists(Source) Then Throw New IO.FileNotFoundException("Could not find file", Source)
                Sqlite = New SqliteConnection("Data Source=" & Source)
                Sqlite.Open()
            End If
            connectionState = ConnectionState.Open
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
            connectionState = ConnectionState.Closed
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        ' The command leaves Dispose with no parameters, as the real one does.
        Public Sub Dispose()
            Parameters.Clear()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        ' The real provider ignores the name: values bind in the order in which they were added.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Add(value)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        ' Runs any statement; the named table is filled when rows come back.
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim connection As OleDbConnection = SelectCommand.Connection
            If connection.TextSource Then Return FillFromText(dataSet, srcTable, connection.Source)
            Using command As New SqliteCommand(SelectCommand.CommandText, connection.Sqlite)
                ' The n-th placeholder outside quoted text takes the n-th value; a missing value fails.
                Dim names As MatchCollection = Regex.Matches(Regex.Replace(SelectCommand.CommandText, "'[^']*'", ""), "@\w+")
                For index = 0 To Math.Min(names.Count, SelectCommand.Parameters.Count) - 1
                    command.Parameters.Add(New SqliteParameter(names(index).Value, SelectCommand.Parameters(index)))
                Next
                Using adapter As New SqliteDataAdapter(command)
                    Return adapter.Fill(dataSet, srcTable)
                End Using
            End Using
        End Function

        Private Function FillFromText(ByVal dataSet As DataSet, ByVal srcTable As String, ByVal folder As String) As Integer
            Dim fileName As String = Regex.Match(SelectCommand.CommandText, "FROM\s+\[?([^\]]+?)\]?\s*$", RegexOptions.IgnoreCase).Groups(1).Value
            If Not dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Add(srcTable)
            Dim table As DataTable = dataSet.Tables(srcTable)
            Dim count As Integer = 0
            Using parser As New FileIO.TextFieldParser(IO.Path.Combine(folder, fileName))
                parser.SetDelimiters(",")
                Do Until parser.EndOfData
                    Dim fields As String() = parser.ReadFields()
                    For column = table.Columns.Count + 1 To fields.Length
                        table.Columns.Add("F" & column)
                    Next
                    table.Rows.Add(fields)
                    count += 1
                Loop
            End Using
            Return count
        End Function
    End Class

End Namespace
