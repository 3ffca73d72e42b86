Imports System.Configuration
Imports System.Text.RegularExpressions
Imports Npgsql

''' <summary>
''' Runs a query on the program's database (connection "Baza" in the settings) and keeps its rows.
''' ExecQuery does not throw: Exception holds the error's message, or "" when the query ran.
''' </summary>
Public Class SQLControl
    Private DBCon As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Baza").ConnectionString)
    Private Params As New List(Of NpgsqlParameter)

    ' DBDT(i) is row i of the last query's result.
    Public DBDT As DataView
    Public RecordCount As Integer
    Public Exception As String = ""

    Public Sub AddParam(Name As String, Value As Object)
        Params.Add(New NpgsqlParameter(Name, Value))
    End Sub

    Public Sub ExecQuery(Query As String)
        RecordCount = 0
        Exception = ""
        Try
            DBCon.Open()
            Using DBCmd As New NpgsqlCommand(AccessDates(Query), DBCon)
                DBCmd.Parameters.AddRange(Params.ToArray)
                Dim DBTable As New DataTable
                RecordCount = New NpgsqlDataAdapter(DBCmd).Fill(DBTable)
                DBDT = DBTable.DefaultView
            End Using
        Catch ex As Exception
            Exception = ex.Message
        Finally
            Params.Clear()
            DBCon.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The given SQL writes dates as Access literals, #m/d/yyyy h:m:s#, month first. Each becomes a
    ''' PostgreSQL timestamp in ISO order, which reads the same whatever the server's DateStyle.
    ''' </summary>
    Private Shared Function AccessDates(Query As String) As String
        Return Regex.Replace(Query, "#(\d{1,2})/(\d{1,2})/(\d{4}) (\d{1,2}):(\d{1,2}):(\d{1,2})#",
            Function(m) String.Format("TIMESTAMP '{0:yyyy-MM-dd HH:mm:ss}'",
                New Date(m.Groups(3).Value, m.Groups(1).Value, m.Groups(2).Value, m.Groups(4).Value, m.Groups(5).Value, m.Groups(6).Value)))
    End Function
End Class
