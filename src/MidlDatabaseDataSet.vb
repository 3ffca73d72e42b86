Imports System.ComponentModel

''' <summary>
''' The articles data set that the receipt form binds to: the table Sifar, its columns in the
''' database's order.
''' </summary>
Public Class MidlDatabaseDataSet
    Inherits DataSet

    Public ReadOnly Sifar As New DataTable("Sifar")

    Public Sub New()
        Sifar.Columns.Add("ID", GetType(Integer))
        Sifar.Columns.Add("gtin", GetType(String))
        Sifar.Columns.Add("naziv", GetType(String))
        Sifar.Columns.Add("jmere", GetType(String))
        Sifar.Columns.Add("jcena", GetType(Double))
        Sifar.Columns.Add("labels", GetType(String))
        Sifar.Columns.Add("opis", GetType(String))
        Tables.Add(Sifar)
    End Sub
End Class

Namespace MidlDatabaseDataSetTableAdapters

    ''' <summary>
    ''' Fills a Sifar table from the database.
    ''' </summary>
    Public Class SifarTableAdapter
        Inherits Component

        Public Property ClearBeforeFill As Boolean = True

        ''' <summary>
        ''' Fills the table with the articles of that barcode and returns their count.
        ''' </summary>
        Public Function Barkod(Table As DataTable, gtin As String) As Integer
            If ClearBeforeFill Then Table.Clear()
            Dim SQL As New SQLControl
            SQL.AddParam("@gtin", gtin)
            SQL.ExecQuery("SELECT * FROM Sifar WHERE gtin = @gtin")
            If SQL.Exception <> "" Then Throw New DataException(SQL.Exception)
            For Each Row As DataRowView In SQL.DBDT
                Table.Rows.Add(Row.Row.ItemArray)
            Next
            Return SQL.RecordCount
        End Function
    End Class
End Namespace
