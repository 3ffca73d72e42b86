Imports Newtonsoft.Json

Public Class IzvestajTests
    Inherits FormTest

    ''' <summary>
    ''' Builds a request line in which totalAmount is the line total, not a unit price: Hleb with
    ''' quantity 2 and 120 is expected in the report at a unit value of 60.
    ''' </summary>
    Private Shared Function Art(Naziv As String, Kol As Double, Ukupno As Double) As ReqToFisk.art
        Return New ReqToFisk.art With {.name = Naziv, .quantity = Kol, .totalAmount = Ukupno}
    End Function

    Private Shared Function Pay(Tip As Integer, Iznos As Double) As ReqToFisk.paymentModel
        Return New ReqToFisk.paymentModel With {.paymentType = Tip, .amount = Iznos}
    End Function

    ''' <summary>
    ''' Writes a receipt row straight into Racuni with the given time, the serialized request and a
    ''' response holding only the invoice number and one tax item of Porez, so the report has data
    ''' without going through the charge screen.
    ''' </summary>
    Private Shared Sub Upisi(Datum As Date, Req As ReqToFisk, Broj As String, Porez As Double)
        Dim Odg As New OdgovorModel With {.invoiceNumber = Broj}
        Odg.taxItems.Add(New OdgovorModel.taxItem With {.amount = Porez})
        Sql("INSERT INTO Racuni (DATUM, SEND, RESPOND) VALUES (@p0, @p1, @p2)", Datum, JsonConvert.SerializeObject(Req), JsonConvert.SerializeObject(Odg))
    End Sub

    ''' <summary>
    ''' Opens the report choice and picks the date range: Od and Do are split into day, month and
    ''' year fields after the form is shown, then OK is pressed; the form is returned so its fields
    ''' and status can be checked.
    ''' </summary>
    Private Shared Function Izvestaj(Od As Date, Do_ As Date) As IzvestajChoice
        Dim IC As New IzvestajChoice
        IC.Show()
        Application.DoEvents()
        IC.RBDatum.Checked = True
        IC.TxtOdDan.Text = Od.Day : IC.TxtOdMesec.Text = Od.Month : IC.TxtOdGodina.Text = Od.Year
        IC.TxtDoDan.Text = Do_.Day : IC.TxtDoMesec.Text = Do_.Month : IC.TxtDoGodina.Text = Do_.Year
        IC.BtnOk.PerformClick()
        Return IC
    End Function

    ''' <summary>
    ''' Rounds every amount to two decimals so that sums of doubles such as 39.09 − 9.09 compare
    ''' equal to 30 as sequences.
    ''' </summary>
    Private Shared Function Iznosi(ParamArray Vrednosti() As Double) As IEnumerable(Of Double)
        Return Vrednosti.Select(Function(v) Math.Round(v, 2))
    End Function

    <Fact>
    Public Sub TodaysReportMergesLinesTakesChangeOffCashAndCountsRefunds()
        Dim Prodaja As New ReqToFisk
        ' Two Hleb lines (2 for 120, 1 for 60) should merge into one report row: 3 pieces, 180 in
        ' all, 60 each.
        Prodaja.item.AddRange({Art("Hleb", 2, 120), Art("Mleko", 1, 100), Art("Hleb", 1, 60)})
        ' Paying 300 for a 280 receipt leaves 20 change, which the report takes off the cash
        ' payment.
        Prodaja.payment.Add(Pay(1, 300))
        Upisi(Date.Today.AddHours(12), Prodaja, "P-1", 39.09)
        Dim Refund As New ReqToFisk With {.transactionType = TT.Refund}
        Refund.item.Add(Art("Mleko", 1, 100))
        Refund.payment.Add(Pay(1, 100))
        Upisi(Date.Today.AddHours(13), Refund, "R-1", 9.09)
        ' A copy of the sale dated yesterday, which a report for today must leave out.
        Upisi(Date.Today.AddDays(-1), Prodaja, "P-0", 39.09)

        Dim IC As New IzvestajChoice
        IC.Show()
        ' The date fields are left as the form sets them, and the asserts expect a report of today
        ' only.
        IC.BtnOk.PerformClick()
        Dim R = Forme(Of IzvestajReport).Single

        Assert.Equal({"Hleb 3 180 60", "Mleko 1 100 100"}, R.IzlazList.Select(Function(l) $"{l.NazivArtikla} {l.Kolicina} {l.Ukup} {l.Vrednost}"))
        Assert.Equal({"Mleko 1 100 100"}, R.StornoList.Select(Function(l) $"{l.NazivArtikla} {l.Kolicina} {l.Ukup} {l.Vrednost}"))
        ' Cash is 300 paid minus 20 change, giving 280; the refund's 100 is not taken off in this
        ' list.
        Assert.Equal({"Gotovina 280"}, R.UplataTips.Select(Function(p) $"{p.NazivPay} {p.UkupPay}"))
        ' Promet is 280 − 100 = 180, PrometPDV is 39.09 − 9.09 = 30, and Pazar is 280 cash in
        ' minus 100 cash refunded = 180.
        Assert.Equal(Iznosi(280, 39.09, 100, 9.09, 180, 30, 180), Iznosi(R.IzlUkup, R.IzlPDV, R.StornUkup, R.StornPDV, R.Promet, R.PrometPDV, R.Pazar))
        ' The report's rendered text is read from its first child control.
        Dim Tekst = R.ReportViewer.Controls(0).Text
        Assert.Contains("Pazar: 180.00 RSD", Tekst)
        Assert.Contains("Hleb | 3 | 180 | 60", Tekst)
        Assert.DoesNotContain("Error", Tekst)
    End Sub

    <Fact>
    Public Sub APeriodsReportTakesTheAdvancesVatOffItsFinalInvoiceAndFloorsCash()
        ' The advance is dated the day before the reported period, so only its effect on the final
        ' invoice shows.
        Dim Avans As New ReqToFisk With {.invoiceType = IT.Advance}
        Avans.item.Add(Art("Knjiga", 1, 120))
        Avans.payment.Add(Pay(2, 120))
        Upisi(New Date(2026, 3, 4, 10, 0, 0), Avans, "AV-1", 20)
        ' The final invoice points at AV-1 by number and time, takes 120 from the advance and
        ' carries no payment of its own.
        Dim Konacni As New ReqToFisk With {.referentDocumentNumber = "AV-1", .referentDocumentDT = "2026/3/4 10:0:0.0", .fromAvans = 120}
        Konacni.item.Add(Art("Knjiga", 1, 120))
        Upisi(New Date(2026, 3, 5, 10, 0, 0), Konacni, "P-2", 20)
        Dim Refund As New ReqToFisk With {.transactionType = TT.Refund}
        Refund.item.Add(Art("Sok", 1, 50))
        Refund.payment.Add(Pay(1, 50))
        Upisi(New Date(2026, 3, 5, 11, 0, 0), Refund, "R-1", 0)

        Izvestaj(New Date(2026, 3, 5), New Date(2026, 3, 5))
        Dim R = Forme(Of IzvestajReport).Single
        ' IzlPDV is the final invoice's 20 minus the advance's 20, giving 0; no cash came in and
        ' 50 cash went out, yet Pazar is expected to be 0 rather than −50.
        Assert.Equal(Iznosi(120, 0, 50, 0), Iznosi(R.IzlUkup, R.IzlPDV, R.StornUkup, R.Pazar))
    End Sub

    <Fact>
    Public Sub AnAdvanceLeavesTheChangeOffCashAndItsRefundCountsAsStorno()
        Dim Avans As New ReqToFisk With {.invoiceType = IT.Advance}
        ' An advance with a payment but no article lines.
        Avans.payment.Add(Pay(2, 60))
        Upisi(New Date(2026, 3, 10, 9, 0, 0), Avans, "AV-1", 10)
        Dim Prodaja As New ReqToFisk
        Prodaja.item.Add(Art("Hleb", 1, 60))
        ' 100 cash for a 60 sale leaves 40 change, so Gotovina is 60.
        Prodaja.payment.Add(Pay(1, 100))
        Upisi(New Date(2026, 3, 10, 10, 0, 0), Prodaja, "P-1", 10)
        Dim Refund As New ReqToFisk With {.invoiceType = IT.Advance, .transactionType = TT.Refund}
        Refund.payment.Add(Pay(2, 60))
        Upisi(New Date(2026, 3, 10, 11, 0, 0), Refund, "R-1", 10)

        Izvestaj(New Date(2026, 3, 10), New Date(2026, 3, 10))
        Dim R = Forme(Of IzvestajReport).Single
        Assert.Equal({"Kartica 60", "Gotovina 60"}, R.UplataTips.Select(Function(p) $"{p.NazivPay} {p.UkupPay}"))
        ' IzlUkup is 60 + 60 = 120 and IzlPDV is 10 + 10 = 20; the advance refund gives storno 60
        ' and 10, so Promet is 60 and PrometPDV is 10; Pazar is the sale's 60 cash after change.
        Assert.Equal(Iznosi(120, 20, 60, 10, 60, 10, 60), Iznosi(R.IzlUkup, R.IzlPDV, R.StornUkup, R.StornPDV, R.Promet, R.PrometPDV, R.Pazar))
    End Sub

    <Fact>
    Public Sub APeriodIsCheckedBeforeTheReport()
        ' No rows fall in 6–7 March, so the form reports that in TxtStatus instead of opening a
        ' report.
        Dim IC = Izvestaj(New Date(2026, 3, 6), New Date(2026, 3, 7))
        Assert.Equal("Nismo našli promet na dodatno vreme", IC.TxtStatus.Text)

        ' An empty field is marked red and given focus.
        IC.TxtOdDan.Text = ""
        IC.BtnOk.PerformClick()
        Assert.Equal(Color.Red, IC.TxtOdDan.BackColor)
        Assert.Same(IC.TxtOdDan, IC.ActiveControl)
        IC.TxtOdDan.Text = "6"
        ' A two-digit year is refused, and the earlier red mark on TxtOdDan is cleared on the next
        ' press.
        IC.TxtDoGodina.Text = "26"
        IC.BtnOk.PerformClick()
        Assert.Equal(Color.Red, IC.TxtDoGodina.BackColor)
        Assert.Equal(Color.White, IC.TxtOdDan.BackColor)

        IC.TxtDoGodina.Text = "2026"
        ' A range ending 5 March, before its start on 6 March, marks only the end day.
        IC.TxtDoDan.Text = "5"
        IC.BtnOk.PerformClick()
        Assert.Equal({Color.White, Color.Red}, {IC.TxtOdDan.BackColor, IC.TxtDoDan.BackColor})

        IC.TxtDoDan.Text = "31"
        ' 31 February is not a date, so all six fields are marked; no report form opened at any
        ' step.
        IC.TxtDoMesec.Text = "2"
        IC.BtnOk.PerformClick()
        Assert.All({IC.TxtOdDan, IC.TxtOdMesec, IC.TxtOdGodina, IC.TxtDoDan, IC.TxtDoMesec, IC.TxtDoGodina}, Sub(t) Assert.Equal(Color.Red, t.BackColor))
        Assert.Empty(Forme(Of IzvestajReport))
    End Sub
End Class
