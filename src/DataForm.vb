''' <summary>
''' The stored receipts of Racuni, newest first.
''' </summary>
Public Class DataForm

    Private Sub DataForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim SQL As New SQLControl
        SQL.ExecQuery("SELECT * FROM Racuni ORDER BY DATUM DESC")
        If SQL.Exception <> "" Then MsgBox(SQL.Exception)
        DataRacuni.DataSource = SQL.DBDT
    End Sub
End Class
