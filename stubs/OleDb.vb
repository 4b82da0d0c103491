' A stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), which Mono does not have: it
' reads the file that "Data Source=" names as DataSet XML and answers the two shapes of query that
' Form1 builds. It is compiled only off Windows, where the real provider reads the Access files.

''' <summary>Opens the DataSet XML file that the connection string names.</summary>
Public Class OleDbConnection
    Implements IDisposable

    Private ReadOnly fileName As String
    Friend Data As DataSet

    Public Sub New(ByVal connectionString As String)
        fileName = Regex.Match(connectionString, "Data Source=([^;]*)").Groups(1).Value.Trim()
    End Sub

    Public ReadOnly Property State As ConnectionState
        Get
            Return If(Data Is Nothing, ConnectionState.Closed, ConnectionState.Open)
        End Get
    End Property

    Public Sub Open()
        Dim dataSet As New DataSet()
        Using stream As New FileStream(fileName, FileMode.Open, FileAccess.Read)
            dataSet.ReadXml(stream)
        End Using
        Data = dataSet
    End Sub

    Public Sub Close()
        Data = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Close()
    End Sub
End Class

''' <summary>
''' Answers SELECT t.[c] FROM t, with an optional where t.[k]="v", and select count(*) from ( that
''' query ), whose one row Jet names Expr1000. Text is compared without regard to case, as Jet does.
''' </summary>
Public Class OleDbCommand
    Public Property Connection As OleDbConnection
    Public Property CommandText As String

    Private Const SelectPattern As String = "^\s*select\s+[^\s.]+\.\[(?<column>[^\]]+)\]\s+from\s+(?<table>\S+)(\s+where\s+[^\s.]+\.\[(?<key>[^\]]+)\]\s*=\s*""(?<value>([^""]|"""")*)"")?\s*$"
    Private Const CountPattern As String = "^\s*select\s+count\(\*\)\s+from\s*\((?<query>.*)\)\s*$"

    Public Function ExecuteReader() As OleDbDataReader
        Dim count = Regex.Match(CommandText, CountPattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If count.Success Then Return New OleDbDataReader("Expr1000", New List(Of Object) From {Query(count.Groups("query").Value).Values.Count})
        Return Query(CommandText)
    End Function

    Private Function Query(ByVal sql As String) As OleDbDataReader
        Dim parts = Regex.Match(sql, SelectPattern, RegexOptions.IgnoreCase)
        If Not parts.Success Then Throw New InvalidOperationException("Syntax error in query: " & sql)
        Dim table As DataTable = Connection.Data.Tables(parts.Groups("table").Value)
        If table Is Nothing Then Throw New InvalidOperationException("Cannot find table '" & parts.Groups("table").Value & "'.")
        Dim column = FindColumn(table, parts.Groups("column").Value)
        Dim key As DataColumn = Nothing
        If parts.Groups("key").Success Then key = FindColumn(table, parts.Groups("key").Value)
        Dim value = parts.Groups("value").Value.Replace("""""", """")
        Dim values As New List(Of Object)
        For Each row As DataRow In table.Rows
            If key Is Nothing OrElse String.Equals(row(key).ToString(), value, StringComparison.OrdinalIgnoreCase) Then values.Add(row(column))
        Next
        Return New OleDbDataReader(column.ColumnName, values)
    End Function

    Private Shared Function FindColumn(ByVal table As DataTable, ByVal name As String) As DataColumn
        Dim column = table.Columns(name)
        If column Is Nothing Then Throw New InvalidOperationException("No value given for one or more required parameters: " & name)
        Return column
    End Function
End Class

''' <summary>Reads the one column of a query's rows, in file order.</summary>
Public Class OleDbDataReader
    Private ReadOnly columnName As String
    Friend ReadOnly Values As List(Of Object)
    Private position As Integer = -1

    Friend Sub New(ByVal columnName As String, ByVal values As List(Of Object))
        Me.columnName = columnName
        Me.Values = values
    End Sub

    Public Function Read() As Boolean
        position = position + 1
        Return position < Values.Count
    End Function

    Default Public ReadOnly Property Item(ByVal name As String) As Object
        Get
            If Not String.Equals(name, columnName, StringComparison.OrdinalIgnoreCase) Then Throw New IndexOutOfRangeException(name)
            Return Values(position)
        End Get
    End Property

    Public Sub Close()
    End Sub
End Class
