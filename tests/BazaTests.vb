Imports System.Reflection
Imports Newtonsoft.Json

''' <summary>
''' Checks the paths that reach the database: a barcode lookup, the report's date query and the
''' error reporting of SQLControl.
''' </summary>
Public Class BazaTests
    Inherits FormTest

    <Fact>
    Public Sub ABarcodeWithEnterAddsTheStoredArticleAndAnUnknownOneFillsNothing()
        Sql("INSERT INTO Sifar (gtin, naziv, jmere, jcena, labels) VALUES ('8600001', 'Hleb', 'kom', 60.5, 'A')")
        Dim MR = OtvoriRacun()

        MR.TxtBarkod.Text = "8600001"
        Pritisni(MR.TxtBarkod, ChrW(13))
        Assert.Equal(1, MR.DataArtikla.Rows.Count)
        Dim Red = MR.DataArtikla.Rows(0)
        ' The stored price 60.5 goes in unrounded, with a quantity of 1, so the line total is also
        ' 60.5.
        Assert.Equal({"8600001", "Hleb", "60.5", "1", "A", "60.5"}, Red.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))

        MR.TxtBarkod.Text = "999"
        Pritisni(MR.TxtBarkod, ChrW(13))
        ' An unknown barcode adds no row, leaves the name empty and marks it red.
        Assert.Equal(1, MR.DataArtikla.Rows.Count)
        Assert.Equal("", MR.TxtNaziv.Text)
        Assert.Equal(Color.Red, MR.TxtNaziv.BackColor)
    End Sub

    <Fact>
    Public Sub TheReportsQueryFindsTheDaysReceiptsUpToItsEdges()
        Dim Dan As New Date(2026, 3, 5)
        ' Two of the five times lie one second outside the day, one before it and one after it,
        ' and the other three fall inside it.
        For Each Datum In {Dan.AddSeconds(1), Dan.AddHours(12), Dan.AddDays(1).AddSeconds(-1), Dan.AddSeconds(-1), Dan.AddDays(1).AddSeconds(1)}
            Sql("INSERT INTO Racuni (DATUM, SEND, RESPOND) VALUES (@p0, @p1, '{}')", Datum, JsonConvert.SerializeObject(New ReqToFisk With {.cashier = Datum.ToString("s")}))
        Next
        Dim IC As New IzvestajChoice
        Dim Citaj = GetType(IzvestajChoice).GetMethod("ReadAndConvertFromDatabase", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The bounds are exactly the first and last inner times, so a count of 3 shows that both
        ' ends are included.
        Dim Racuni As List(Of IzvModel) = Citaj.Invoke(IC, {Dan.AddSeconds(1), Dan.AddDays(1).AddSeconds(-1)})
        Assert.Equal(3, Racuni.Count)
    End Sub

    <Fact>
    Public Sub AFailingQueryIsReportedThroughException()
        Dim S As New SQLControl
        S.ExecQuery("SELECT * FROM Nema")
        ' PostgreSQL folds the unquoted name Nema to lower case, so the error names "nema".
        Assert.Contains("nema", S.Exception)
        Assert.Equal(0, S.RecordCount)
    End Sub
End Class
