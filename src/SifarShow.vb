''' <summary>
''' The article list: finds articles in Sifar by part of their name. A picked article (double-click
''' or Enter) goes to the manual receipt when the list was opened from it.
''' </summary>
Public Class SifarShow

    Public Par As ManualniRacun
    Public Tarifs As List(Of String)
    Public FromMan As Boolean

    Private Sub SifarShow_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Trazi()
    End Sub

    Private Sub TxtTrazi_TextChanged(sender As Object, e As EventArgs) Handles TxtTrazi.TextChanged
        Trazi()
    End Sub

    Private Sub Trazi()
        Dim SQL As New SQLControl
        SQL.AddParam("@naziv", "%" & TxtTrazi.Text & "%")
        SQL.ExecQuery("SELECT * FROM Sifar WHERE naziv ILIKE @naziv ORDER BY naziv")
        If SQL.Exception <> "" Then MsgBox(SQL.Exception)
        DataSifar.DataSource = SQL.DBDT
    End Sub

    Private Sub DataSifar_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataSifar.CellDoubleClick
        Izaberi()
    End Sub

    Private Sub Enter_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtTrazi.KeyDown, DataSifar.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Izaberi()
        End If
    End Sub

    Private Sub Izaberi()
        If DataSifar.CurrentRow Is Nothing Then Return
        Dim Art As DataRowView = DataSifar.CurrentRow.DataBoundItem
        If FromMan Then
            Par.AddArtFromList(Art("gtin").ToString, Art("naziv").ToString, Art("jmere").ToString, Art("jcena"), Art("labels").ToString)
        End If
        Close()
    End Sub
End Class
