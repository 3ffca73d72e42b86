Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class NaplataTests
    Inherits FormTest

    ''' <summary>
    ''' A receipt ready to charge: cashier Ana, two articles with labels A and E, 170 in all.
    ''' </summary>
    Private Shared Function SpremanRacun() As ManualniRacun
        Dim MR = OtvoriRacun()
        MR.TxtNazivRadnika.Text = "Ana"
        DodajRucno(MR, "Hleb", "60", "1", "kom", "A")
        DodajRucno(MR, "Knjiga", "110", "1", "kom", "E")
        Return MR
    End Function

    <Fact>
    Public Sub AChargedReceiptIsStoredAndItsJournalShown()
        Dim MR = SpremanRacun()
        ' Card 100 plus cash 100 against 170 in all is expected to be stored with a cashBack of
        ' 30.
        MR.CheckKartica.Checked = True
        Assert.False(MR.TxtKartica.ReadOnly)
        MR.TxtKartica.Text = "100"
        MR.CheckGotovina.Checked = True
        MR.TxtGotovina.Text = "100"
        MR.BtnNaplati.PerformClick()

        ' Exactly one row must have been stored for the charged receipt.
        Dim Red = Sql("SELECT * FROM Racuni").DBDT.Cast(Of DataRowView).Single
        Dim Send = JObject.Parse(Red("SEND"))
        Assert.Equal("Ana", CStr(Send("cashier")))
        Assert.Equal(30.0, CDbl(Send("cashBack")))
        Assert.Equal({"Hleb", "Knjiga"}, Send("items").Select(Function(i) CStr(i("name"))))
        ' Both payment types are stored; they are sorted because the test does not depend on the
        ' stored order.
        Assert.Equal({1, 2}, Send("payment").Select(Function(p) CInt(p("paymentType"))).OrderBy(Function(t) t))
        Dim Odg = JsonConvert.DeserializeObject(Of OdgovorModel)(Red("RESPOND"))
        ' The stored response carries the processor's tax per label, 10 each for A and E.
        Assert.Equal({"A 10", "E 10"}, Odg.taxItems.Select(Function(t) t.label & " " & t.amount))
        Dim J = Forme(Of Journal).Single
        ' The journal window is titled with the invoice number from the stored response.
        Assert.Equal(Odg.invoiceNumber, J.Text)
        Assert.Contains("Knjiga", J.RT.Text)

        ' After charging, the form is cleared for the next receipt, but the cashier is kept and
        ' the number moves from 1 to 2.
        Assert.Equal(0, MR.DataArtikla.Rows.Count)
        Assert.Equal("0.00", MR.TxtUkupNapl.Text)
        Assert.False(MR.CheckGotovina.Checked)
        Assert.Equal("Ana", MR.TxtNazivRadnika.Text)
        Assert.Equal("2", MR.TxtBrRac.Text)
        Assert.Equal(0, Poruke)
    End Sub

    <Fact>
    Public Sub AReceiptTheProcessorCantTakeIsRefusedMarkedAndNotSent()
        ' Each case breaks one condition on a ready receipt and names the field expected to be
        ' marked; an empty article list marks TxtBarkod.
        Dim Slucajevi As (Pokvari As Action(Of ManualniRacun), Polje As String)() = {
            (Sub(m) m.DataArtikla.Rows.Clear(), "TxtBarkod"),
            (Sub(m) m.TxtBrRac.Text = "", "TxtBrRac"),
            (Sub(m) m.TxtNazivRadnika.Text = "", "TxtNazivRadnika"),
            (Sub(m) m.TxtKupacDoc.Text = "123", "TxtKupacId"),
            (Sub(m) m.RBRefund.Checked = True, "TxtRefDocBr"),
            (Sub(m) m.TxtRefDocBr.Text = "R-1", "TxtRefDocDt"),
            (Sub(m) m.CheckAvans.Checked = True, "TxtAvans"),
            (Sub(m)
                 m.RBAvans.Checked = True
                 ' A day and month that make no valid date.
                 m.TxtDatAvans.Text = "31/31/2026"
             End Sub, "TxtDatAvans")}
        For Each Slucaj In Slucajevi
            Dim MR = SpremanRacun()
            Slucaj.Pokvari.Invoke(MR)
            ' The field is searched through all nested controls by name.
            Dim Polje = MR.Controls.Find(Slucaj.Polje, True).Single
            Dim Pre = Poruke
            MR.BtnNaplati.PerformClick()
            Assert.Equal(Pre + 1, Poruke)
            Assert.Equal(Color.Red, Polje.BackColor)
            Assert.Same(Polje, MR.ActiveControl)
            ' Typing into the marked field is expected to clear its red color.
            Polje.Text &= "1"
            Assert.NotEqual(Color.Red, Polje.BackColor)
            ' Both forms are disposed so that the next case's single ManualniRacun lookup finds
            ' only the new form.
            MR.Par.Dispose()
            MR.Dispose()
        Next
        ' No case may have stored a receipt.
        Assert.Equal(0, BrojRacuna())
    End Sub

    <Fact>
    Public Sub AReceiptTheProcessorRefusesStoresNothing()
        Dim MR = SpremanRacun()
        ' The label X is not among the processor's labels, so it refuses the receipt with one
        ' message and no row or journal.
        DodajRucno(MR, "Sok", "80", "1", "kom", "X")
        MR.BtnNaplati.PerformClick()
        Assert.Equal(1, Poruke)
        Assert.Equal(0, BrojRacuna())
        Assert.Empty(Forme(Of Journal))
    End Sub

    <Fact>
    Public Sub ZadnjiPonovoShowsTheLastJournalAgainAndStoresNothing()
        Dim MR = SpremanRacun()
        ' Before any charge there is no journal to show again.
        MR.BtnReset.PerformClick()
        Assert.Empty(Forme(Of Journal))

        MR.BtnNaplati.PerformClick()
        ' A second journal appears with the same receipt number and text as the first, while
        ' Racuni still holds one row.
        MR.BtnReset.PerformClick()
        Dim Journals = Forme(Of Journal)
        Assert.Equal(2, Journals.Count)
        Assert.Equal(Journals(0).RacBr, Journals(1).RacBr)
        Assert.Equal(Journals(0).JournalText, Journals(1).JournalText)
        Assert.Equal(1, BrojRacuna())
    End Sub

    <Fact>
    Public Sub RacuniListsTheStoredReceiptsNewestFirst()
        ' Two rows a day apart; the list is expected with the newer one first.
        Sql("INSERT INTO Racuni (DATUM, SEND, RESPOND) VALUES (now() - interval '1 day', 'stari', '{}'), (now(), 'novi', '{}')")
        Dim MR = OtvoriRacun()
        MR.BtnRacuni.PerformClick()
        Dim Grid = Forme(Of DataForm).Single.DataRacuni
        Assert.Equal({"novi", "stari"}, Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("SEND").Value)))
    End Sub
End Class
