' Lets the user pick either the current day or a typed day range, then builds a sales summary over
' the receipts stored for that span and opens it in IzvestajReport. BtnOk_Click turns the choice
' into a window from 00:00:01 on the first day to 23:59:59 on the last. ReadAndConvertFromDatabase
' loads each stored row as a pair of sent receipt and response, both parsed from JSON, and
' MakeReport sorts them into issued and refunded lines, payments, totals and tax. MakeReport then
' merges the lines, takes change out of cash, computes the cash figure and unit values, hands
' everything to the report form and closes this one. DatumsGood guards the typed range, while the
' key handlers keep the six date boxes digit-only and move focus along them.
Imports Newtonsoft.Json

Public Class IzvestajChoice

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills both ends of the range with today's day, month and year, without leading zeros, and
    ''' keeps the range panel disabled until RBDatum is checked.
    ''' </summary>
    Private Sub IzvestajChoice_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim DateNow As Date = Date.Now
        TxtDoDan.Text = DateNow.Day.ToString
        TxtOdDan.Text = DateNow.Day.ToString
        TxtDoMesec.Text = DateNow.Month.ToString
        TxtOdMesec.Text = DateNow.Month.ToString
        TxtOdGodina.Text = DateNow.Year.ToString
        TxtDoGodina.Text = DateNow.Year.ToString
        PanelDatums.Enabled = False
        BtnOk.Focus()
    End Sub

    ''' <summary>
    ''' Acts only when this button becomes checked; the unchecked event that the other radio button
    ''' raises at the same time is ignored by both handlers.
    ''' </summary>
    Private Sub RBDanas_CheckedChanged(sender As Object, e As EventArgs) Handles RBDanas.CheckedChanged
        If RBDanas.Checked = True Then
            PanelDatums.Enabled = False
        End If
    End Sub

    Private Sub RBDatum_CheckedChanged(sender As Object, e As EventArgs) Handles RBDatum.CheckedChanged
        If RBDatum.Checked = True Then
            PanelDatums.Enabled = True
            TxtOdDan.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Builds the time window, loads the receipts and starts MakeReport only when at least one
    ''' receipt was found.
    ''' </summary>
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Dim OdDate As Date
        Dim DoDate As Date
        Dim Racuns As List(Of IzvModel) = New List(Of IzvModel)
        ' Whenever RBDanas is not checked, the typed range is used, whatever the state of RBDatum.
        If RBDanas.Checked = True Then
            Dim DateNow As Date = Date.Now
            ' The window starts at 00:00:01 and ends at 23:59:59 of the same day, and the same
            ' bounds are applied to typed ranges below.
            OdDate = New Date(DateNow.Year, DateNow.Month, DateNow.Day, 0, 0, 1)
            DoDate = New Date(DateNow.Year, DateNow.Month, DateNow.Day, 23, 59, 59)
            Racuns = ReadAndConvertFromDatabase(OdDate, DoDate)
        Else
            'Ako izabere period
            'ovo su od datumi i vreme
            If (DatumsGood() = True) Then
                ' Reached only after DatumsGood has turned the same six texts into dates. A failed
                ' check leaves Racuns empty, so nothing happens beyond the red fields it set.
                OdDate = New Date(CInt(TxtOdGodina.Text), CInt(TxtOdMesec.Text), CInt(TxtOdDan.Text), 0, 0, 1)
                DoDate = New Date(CInt(TxtDoGodina.Text), CInt(TxtDoMesec.Text), CInt(TxtDoDan.Text), 23, 59, 59)
                Racuns = ReadAndConvertFromDatabase(OdDate, DoDate)
            End If
        End If
        ' With no receipts, whether because none were found or validation failed, this form stays
        ' open; for a database outcome, TxtStatus holds the explanation.
        If (Racuns.Count > 0) Then
            MakeReport(Racuns, OdDate, DoDate)
        End If
    End Sub

    ''' <summary>
    ''' Classifies each receipt, sums totals and tax, merges lines and payments, then fills and
    ''' shows IzvestajReport. The order of the later steps matters: merge, then the change
    ''' correction, then Pazar, then unit values.
    ''' </summary>
    Private Sub MakeReport(ByVal Racuns As List(Of IzvModel), ByVal OdDate As Date, ByVal DoDate As Date)
        Dim IzlazRacs As List(Of RacIzvModel) = New List(Of RacIzvModel)
        Dim StornoRacs As List(Of RacIzvModel) = New List(Of RacIzvModel)
        Dim IzlazPays As List(Of RacIzvPayModel) = New List(Of RacIzvPayModel)
        Dim StornoPays As List(Of RacIzvPayModel) = New List(Of RacIzvPayModel)

        ' The Il sums cover issued receipts and the Storn sums cover refunds. UkupUplata collects
        ' payments on issued normal and advance receipts, and is used only for the change
        ' correction.
        Dim IlUkup As Double = 0
        Dim IlPDV As Double = 0
        Dim StornUkup As Double = 0
        Dim StornPDV As Double = 0
        Dim Promet As Double
        Dim PrometPDV As Double
        Dim Pazar As Double
        Dim UkupUplata As Double = 0

        ' A transactionType of Sale goes to the issued side, and any other value is treated as a
        ' refund. Invoice types that neither side lists, such as a pro forma sale, add nothing at
        ' all.
        For Each Rac In Racuns
            If Rac.Rac.transactionType = TT.Sale Then
                If Rac.Rac.invoiceType = IT.Normal Then
                    'Ako ima vraceni avans
                    If String.IsNullOrEmpty(Rac.Rac.referentDocumentNumber) = False Then
                        ' The reference date is parsed with Date.Parse under the current culture.
                        ' Only its day is used, to query that whole day.
                        Dim ReferentDateTime As Date
                        If String.IsNullOrEmpty(Rac.Rac.referentDocumentDT) = False Then
                            ' Any parse or lookup failure is swallowed, and the sale below is
                            ' still counted, just without the advance deduction.
                            Try
                                ReferentDateTime = Date.Parse(Rac.Rac.referentDocumentDT)
                                Dim ReferentOdDate As Date = New Date(ReferentDateTime.Year, ReferentDateTime.Month, ReferentDateTime.Day, 0, 0, 1)
                                Dim ReferentDoDate As Date = New Date(ReferentDateTime.Year, ReferentDateTime.Month, ReferentDateTime.Day, 23, 59, 59)
                                ' This runs another database query, which also rewrites TxtStatus.
                                ' It scans every receipt of that day for the one whose response
                                ' invoiceNumber equals the reference.
                                Dim Avans As List(Of IzvModel) = ReadAndConvertFromDatabase(ReferentOdDate, ReferentDoDate)
                                If (Avans.Count > 0) Then
                                    For Each AvansIzv In Avans
                                        If AvansIzv.Odg.invoiceNumber = Rac.Rac.referentDocumentNumber Then
                                            ' Only an Advance match lowers IlPDV, by its response
                                            ' tax amounts. The advance branch below adds such
                                            ' amounts when the advance falls inside the range, and
                                            ' this deduction happens whether or not it does. Each
                                            ' matching row subtracts again.
                                            If AvansIzv.Rac.invoiceType = IT.Advance Then
                                                If (AvansIzv.Odg.taxItems.Count > 0) Then
                                                    For Each txg In AvansIzv.Odg.taxItems
                                                        IlPDV -= txg.amount
                                                    Next
                                                End If
                                            End If
                                        End If
                                    Next
                                End If
                            Catch ex As Exception

                            End Try

                        End If
                    End If

                    ' Each item becomes one report line, and an empty GTIN becomes a single-space
                    ' code. Vrednost stays 0 here and is filled in after merging.
                    If (Rac.Rac.items.Count > 0) Then
                        For Each Item In Rac.Rac.items

                            Dim RacIzv As RacIzvModel = New RacIzvModel
                            If String.IsNullOrEmpty(Item.GTIN) Then
                                RacIzv.Sifra = " "
                            Else
                                RacIzv.Sifra = Item.GTIN
                            End If
                            RacIzv.NazivArtikla = Item.name
                            RacIzv.Kolicina = Item.quantity
                            RacIzv.Ukup = Item.totalAmount
                            RacIzv.Vrednost = 0
                            IlUkup += Item.totalAmount
                            IzlazRacs.Add(RacIzv)
                        Next
                    End If

                    ' Tax comes from the response (Odg), not from the sent receipt.
                    If (Rac.Odg.taxItems.Count > 0) Then
                        For Each txg In Rac.Odg.taxItems
                            IlPDV += txg.amount
                        Next
                    End If

                    If (Rac.Rac.payment.Count > 0) Then
                        For Each pay In Rac.Rac.payment
                            Dim RacIzvPay = New RacIzvPayModel
                            RacIzvPay.IdPay = pay.paymentType
                            RacIzvPay.UkupPay = pay.amount
                            RacIzvPay.NazivPay = WhichPay(pay.paymentType)
                            IzlazPays.Add(RacIzvPay)
                            ' Normal sales and advances feed this sum, and it is compared against
                            ' IlUkup below.
                            UkupUplata += RacIzvPay.UkupPay
                        Next
                    End If

                ElseIf Rac.Rac.invoiceType = IT.Advance Then
                    ' An advance has no item lines read, so its payments drive both the issued
                    ' total and its single summary line.
                    Dim UkupUplataAvansa As Double = 0
                    If (Rac.Rac.payment.Count > 0) Then
                        For Each pay In Rac.Rac.payment
                            Dim RacIzvPay = New RacIzvPayModel
                            RacIzvPay.IdPay = pay.paymentType
                            RacIzvPay.UkupPay = pay.amount
                            RacIzvPay.NazivPay = WhichPay(pay.paymentType)
                            ' For advances the issued total comes from payments, because the
                            ' receipt carries no item lines that are summed. The payment sum takes
                            ' them too, so only normal sales' change stands between the two.
                            IlUkup += pay.amount
                            UkupUplata += pay.amount
                            UkupUplataAvansa += pay.amount
                            IzlazPays.Add(RacIzvPay)
                        Next

                        ' This is nested in the payment check, so an advance with no payments adds
                        ' neither tax nor an Uplata Avansa line.
                        If (Rac.Odg.taxItems.Count > 0) Then
                            For Each txg In Rac.Odg.taxItems
                                IlPDV += txg.amount
                            Next
                        End If

                        ' Every advance gets this same name, so MergeRacIzv folds all advances
                        ' into one line whose Kolicina counts the advance receipts.
                        Dim RacIzv As RacIzvModel = New RacIzvModel
                        RacIzv.Sifra = " "
                        RacIzv.NazivArtikla = "Uplata Avansa"
                        RacIzv.Kolicina = 1
                        RacIzv.Ukup = UkupUplataAvansa
                        RacIzv.Vrednost = 0
                        IzlazRacs.Add(RacIzv)
                    End If
                End If
            Else
                ' Mirrors the normal sale branch into the storno lists, but without the advance
                ' lookup. Its payments do not feed UkupUplata, so refunds play no part in the
                ' change correction.
                If (Rac.Rac.invoiceType = IT.Normal) Then
                    If (Rac.Rac.items.Count > 0) Then
                        For Each Item In Rac.Rac.items

                            Dim RacIzv As RacIzvModel = New RacIzvModel
                            If String.IsNullOrEmpty(Item.GTIN) Then
                                RacIzv.Sifra = " "
                            Else
                                RacIzv.Sifra = Item.GTIN
                            End If
                            RacIzv.NazivArtikla = Item.name
                            RacIzv.Kolicina = Item.quantity
                            RacIzv.Ukup = Item.totalAmount
                            RacIzv.Vrednost = 0
                            StornUkup += Item.totalAmount
                            StornoRacs.Add(RacIzv)
                        Next
                    End If

                    If (Rac.Odg.taxItems.Count > 0) Then
                        For Each txg In Rac.Odg.taxItems
                            StornPDV += txg.amount
                        Next
                    End If

                    ' Refund payments go to StornoPays, from which PazarAmount subtracts the cash
                    ' ones.
                    If (Rac.Rac.payment.Count > 0) Then
                        For Each pay In Rac.Rac.payment
                            Dim RacIzvPay = New RacIzvPayModel
                            RacIzvPay.IdPay = pay.paymentType
                            RacIzvPay.UkupPay = pay.amount
                            RacIzvPay.NazivPay = WhichPay(pay.paymentType)
                            StornoPays.Add(RacIzvPay)
                        Next
                    End If


                ElseIf (Rac.Rac.invoiceType = IT.Advance) Or (Rac.Rac.invoiceType = IT.ProForma) Then
                    ' Refunds of advances and pro formas are summarised by their payments into one
                    ' line per receipt, before merging.
                    Dim Ukup As Double = 0
                    If (Rac.Rac.payment.Count > 0) Then
                        For Each pay In Rac.Rac.payment
                            Dim RacIzvPay = New RacIzvPayModel
                            RacIzvPay.IdPay = pay.paymentType
                            RacIzvPay.UkupPay = pay.amount
                            RacIzvPay.NazivPay = WhichPay(pay.paymentType)
                            Ukup += pay.amount
                            StornoPays.Add(RacIzvPay)
                        Next
                        ' Pro forma refund payments still enter StornoPays above, so their cash
                        ' lowers Pazar even though StornUkup leaves them out.
                        Dim RacIzv As RacIzvModel = New RacIzvModel
                        RacIzv.Sifra = " "
                        If Rac.Rac.invoiceType = IT.ProForma Then
                            ' Stays out of the storno totals, as a pro forma sale stays out of the
                            ' issued ones.
                            RacIzv.NazivArtikla = "Refundacija uplaćeni Predračuna"
                        Else
                            RacIzv.NazivArtikla = "Refundacija Avansa"
                            StornUkup += Ukup
                            For Each txg In Rac.Odg.taxItems
                                StornPDV += txg.amount
                            Next
                        End If
                        RacIzv.Kolicina = 1
                        RacIzv.Ukup = Ukup
                        RacIzv.Vrednost = 0
                        StornoRacs.Add(RacIzv)
                    End If
                End If
            End If

        Next

        ' Uses the raw sums, so the later change correction, which only touches payment entries,
        ' does not affect Promet. For example, IlUkup 1500 and StornUkup 200 give 1300.
        Promet = IlUkup - StornUkup
        PrometPDV = IlPDV - StornPDV

        ' Merging keeps first-seen order, and the merged entries are the same objects that were
        ' built above.
        Dim MergedIlRacs As List(Of RacIzvModel) = MergeRacIzv(IzlazRacs)
        Dim MergedStRacs As List(Of RacIzvModel) = MergeRacIzv(StornoRacs)
        Dim MergedIlPays As List(Of RacIzvPayModel) = MergeRacIzvPays(IzlazPays)
        Dim MergedStPays As List(Of RacIzvPayModel) = MergeRacIzvPays(StornoPays)

        ' The comparison runs once over the whole period, not per receipt. It runs after merging,
        ' so each cash entry is corrected once. For example, items totalling 950 paid with 1000 in
        ' cash lower the Gotovina entry by 50, to 950. With no Gotovina entry, nothing changes.
        If IlUkup < UkupUplata Then
            'Ako ima hteli da uplate ili da daju vise para nazad kusuri
            If MergedIlPays.Count > 0 Then
                For Each IlPay In MergedIlPays
                    ' The match is on the display name, which WhichPay also gives to ids outside 0
                    ' to 6.
                    If (IlPay.NazivPay = "Gotovina") Then
                        IlPay.UkupPay -= (UkupUplata - IlUkup)
                    End If
                Next
            End If
        End If

        ' Runs after the change correction, so Pazar sees net cash, rounded to two decimals with
        ' halves going away from zero.
        Pazar = Math.Round(PazarAmount(MergedIlPays, MergedStPays), 2, MidpointRounding.AwayFromZero)

        'ovdje vrati neta vrednost artikla
        If (MergedIlRacs.Count > 0) Then
            For Each IlRac In MergedIlRacs
                If (IlRac.NazivArtikla = "Uplata Avansa") Then
                    IlRac.Vrednost = IlRac.Ukup
                Else
                    IlRac.Vrednost = Math.Round(IlRac.Ukup / IlRac.Kolicina, 2, MidpointRounding.AwayFromZero)
                End If
            Next
        End If

        If (MergedStRacs.Count > 0) Then
            For Each StRac In MergedStRacs
                ' The two refund summary lines keep their totals as value for the same reason as
                ' Uplata Avansa; every other refund line gets a rounded unit price.
                If (StRac.NazivArtikla = "Refundacija uplaćeni Predračuna" Or StRac.NazivArtikla = "Refundacija Avansa") Then
                    StRac.Vrednost = StRac.Ukup
                Else
                    StRac.Vrednost = Math.Round(StRac.Ukup / StRac.Kolicina, 2, MidpointRounding.AwayFromZero)
                End If
            Next
        End If

        ' The report form is shown first and this choice form is closed right after.
        Dim izvestajReport As IzvestajReport = New IzvestajReport()
        izvestajReport.IzlazList = MergedIlRacs
        izvestajReport.StornoList = MergedStRacs
        izvestajReport.UplataTips = MergedIlPays
        izvestajReport.RefundTips = MergedStPays
        izvestajReport.IzlUkup = IlUkup
        izvestajReport.IzlPDV = IlPDV
        izvestajReport.StornUkup = StornUkup
        izvestajReport.StornPDV = StornPDV
        izvestajReport.Promet = Promet
        izvestajReport.PrometPDV = PrometPDV
        izvestajReport.Pazar = Pazar
        ' Parts are not zero-padded, so day 5 of month 3 becomes "5.3." followed by the year and a
        ' final dot.
        izvestajReport.OdDate = OdDate.Day.ToString + "." + OdDate.Month.ToString + "." + OdDate.Year.ToString + "."
        izvestajReport.DoDate = DoDate.Day.ToString + "." + DoDate.Month.ToString + "." + DoDate.Year.ToString + "."
        izvestajReport.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Merges entries with the same NazivArtikla, summing quantity and total into the first one
    ''' seen, and keeps first-seen order. The first entry's Sifra is kept, and that entry object is
    ''' changed in place.
    ''' </summary>
    Private Function MergeRacIzv(ByVal Unmerged As List(Of RacIzvModel)) As List(Of RacIzvModel)
        Dim MergedList As List(Of RacIzvModel) = New List(Of RacIzvModel)
        For Each item In Unmerged
            If (MergedList.Count > 0) Then
                Dim Exist As Boolean = False
                Dim WhichExist As Integer = -1
                ' A linear scan where the first match wins, so at most one entry per name ever
                ' exists in MergedList.
                For i = 0 To MergedList.Count - 1
                    If (MergedList(i).NazivArtikla = item.NazivArtikla) Then
                        Exist = True
                        WhichExist = i
                        Exit For
                    End If
                Next
                If (Exist = True) Then
                    MergedList(WhichExist).Kolicina += item.Kolicina
                    MergedList(WhichExist).Ukup += item.Ukup
                Else
                    MergedList.Add(item)
                End If
            Else
                MergedList.Add(item)
            End If
        Next
        Return MergedList
    End Function

    ''' <summary>
    ''' Merges payments by IdPay, summing UkupPay into the first entry seen for that id and keeping
    ''' first-seen order. The first entry's NazivPay is kept, and that object is changed in place.
    ''' </summary>
    Private Function MergeRacIzvPays(ByVal Unmerged As List(Of RacIzvPayModel)) As List(Of RacIzvPayModel)
        Dim MergedList As List(Of RacIzvPayModel) = New List(Of RacIzvPayModel)
        For Each item In Unmerged
            If (MergedList.Count > 0) Then
                Dim Exist As Boolean = False
                Dim WhichExist As Integer = -1
                For i = 0 To MergedList.Count - 1
                    ' Matching is by id, not by name, so two ids that WhichPay both names Gotovina
                    ' stay as separate entries.
                    If (MergedList(i).IdPay = item.IdPay) Then
                        Exist = True
                        WhichExist = i
                        Exit For
                    End If
                Next
                If (Exist = True) Then
                    MergedList(WhichExist).UkupPay += item.UkupPay
                Else
                    MergedList.Add(item)
                End If
            Else
                MergedList.Add(item)
            End If
        Next
        Return MergedList
    End Function

    ''' <summary>
    ''' Counts only IdPay 1. Entries that WhichPay names Gotovina under other ids are therefore left
    ''' out here, even though the change correction lowers them.
    ''' </summary>
    Private Function PazarAmount(ByVal UplataTips As List(Of RacIzvPayModel), ByVal StornoTips As List(Of RacIzvPayModel)) As Double
        'Ova funkcija izracunava ukup u kasi
        'nece biti racunat u ukupu ali ce biti na izvestaju
        Dim Gotovina As Double = 0
        For Each item In UplataTips
            If (item.IdPay = 1) Then
                Gotovina += item.UkupPay
            End If
        Next
        For Each item In StornoTips
            If (item.IdPay = 1) Then
                Gotovina -= item.UkupPay
            End If
        Next

        ' For example, issued cash 300 against refunded cash 500 gives 0, not -200.
        If (Gotovina < 0) Then
            Gotovina = 0
        End If

        Return Gotovina
    End Function


#Region "Tipovi Plaćanja i objasjnenja"

    ''' <summary>
    ''' Maps ids 0 to 6 to payment names, and any other id keeps the Gotovina default.
    ''' </summary>
    Private Function WhichPay(ByVal Id As Integer) As String
        Dim name As String = "Gotovina"
        If Id = 0 Then name = "Drugi bezgotovinski"
        If Id = 1 Then name = "Gotovina"
        If Id = 2 Then name = "Kartica"
        If Id = 3 Then name = "Ček"
        If Id = 4 Then name = "Virman"
        If Id = 5 Then name = "Vaučer"
        If Id = 6 Then name = "Instant plaćanje"
        Return name
    End Function

#End Region

#Region "Crtanje Izvestaja"

    ''' <summary>
    ''' Builds an inclusive BETWEEN over DATUM. The dates are written month first inside #
    ''' delimiters, with no zero padding, so 00:00:01 becomes "0:0:1".
    ''' </summary>
    Private Function ReadAndConvertFromDatabase(ByVal OdDate As Date, ByVal DoDate As Date) As List(Of IzvModel)
        Dim Racuns As List(Of IzvModel) = New List(Of IzvModel)()
        Dim SQLControl As SQLControl = New SQLControl
        Dim query As String
        query = "SELECT * FROM Racuni WHERE DATUM BETWEEN #"
        query = query & OdDate.Month & "/" & OdDate.Day & "/" & OdDate.Year & " " & OdDate.Hour & ":" & OdDate.Minute & ":" & OdDate.Second & "# AND #" & DoDate.Month & "/" & DoDate.Day & "/" & DoDate.Year & " " & DoDate.Hour & ":" & DoDate.Minute & ":" & DoDate.Second & "#;"
        ' When RecordCount is 0, either no rows matched or the query failed; SQLControl.Exception
        ' tells the two apart below.
        SQLControl.ExecQuery(query)
        If (SQLControl.RecordCount > 0) Then
            TxtStatus.Text = "Našli smo " & SQLControl.RecordCount.ToString & " račun za izveštaj. Molim vas sačekajte dok završimo izveštaj"

            For i As Integer = 0 To (SQLControl.RecordCount - 1)

                Dim Racun As IzvModel = New IzvModel
                ' SEND fills Rac, which supplies the types, items, payments and references.
                ' RESPOND fills Odg, which supplies invoiceNumber and taxItems.
                Racun.Rac = JsonConvert.DeserializeObject(Of RacunModel)(SQLControl.DBDT(i).Item("SEND").ToString())
                Racun.Odg = JsonConvert.DeserializeObject(Of OdgovorModel)(SQLControl.DBDT(i).Item("RESPOND").ToString())
                Racuns.Add(Racun)
            Next
        Else
            ' An empty Exception text means no rows matched; otherwise the error text is shown.
            ' Both cases return an empty list.
            If (SQLControl.Exception = "") Then
                TxtStatus.Text = "Nismo našli promet na dodatno vreme"
            Else
                TxtStatus.Text = SQLControl.Exception
            End If
        End If
        Return Racuns
    End Function


#End Region

#Region "Ispravnost Datuma"

    ''' <summary>
    ''' Checks the fields in order: from day, month and year, then to day, month and year. The first
    ''' failure is painted red and focused, and later fields are not checked.
    ''' </summary>
    Private Function DatumsGood() As Boolean
        If (TxtOdDan.Text = "") Then
            TxtOdDan.BackColor = Color.Red
            TxtOdDan.Focus()
            Return False
        End If
        If (TxtOdMesec.Text = "") Then
            TxtOdMesec.BackColor = Color.Red
            TxtOdMesec.Focus()
            Return False
        End If
        ' The year needs at least four characters, so "24" is rejected.
        If (TxtOdGodina.Text = "" Or TxtOdGodina.Text.Length < 4) Then
            TxtOdGodina.BackColor = Color.Red
            TxtOdGodina.Focus()
            Return False
        End If
        If (TxtDoDan.Text = "") Then
            TxtDoDan.BackColor = Color.Red
            TxtDoDan.Focus()
            Return False
        End If
        If (TxtDoMesec.Text = "") Then
            TxtDoMesec.BackColor = Color.Red
            TxtDoMesec.Focus()
            Return False
        End If
        If (TxtDoGodina.Text = "" Or TxtDoGodina.Text.Length < 4) Then
            TxtDoGodina.BackColor = Color.Red
            TxtDoGodina.Focus()
            Return False
        End If
        Dim DateFrom As Date
        Dim DateTo As Date
        ' The Date constructor throws on impossible values such as month 13 or day 31 of a 30-day
        ' month, and CInt throws on digit strings too long for Integer. Both land in Catch, which
        ' marks all six fields.
        Try
            DateFrom = New Date(CInt(TxtOdGodina.Text), CInt(TxtOdMesec.Text), CInt(TxtOdDan.Text))
            DateTo = New Date(CInt(TxtDoGodina.Text), CInt(TxtDoMesec.Text), CInt(TxtDoDan.Text))
            ' A start after the end is rejected by flagging the "to" fields, while a start and end
            ' on the same day pass.
            If (DateTime.Compare(DateFrom, DateTo) > 0) Then
                TxtDoDan.BackColor = Color.Red
                TxtDoMesec.BackColor = Color.Red
                TxtDoGodina.BackColor = Color.Red
                TxtDoDan.Focus()
                Return False
            End If
        Catch ex As Exception
            TxtOdDan.BackColor = Color.Red
            TxtOdMesec.BackColor = Color.Red
            TxtOdGodina.BackColor = Color.Red
            TxtDoDan.BackColor = Color.Red
            TxtDoMesec.BackColor = Color.Red
            TxtDoGodina.BackColor = Color.Red
            TxtOdDan.Focus()
            Return False
        End Try

        Return True
    End Function


    ''' <summary>
    ''' Enter moves focus to the month; as Enter is not a digit, it is also swallowed. Backspace
    ''' passes through, and any other typed non-digit is blocked.
    ''' </summary>
    Private Sub TxtOdDan_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOdDan.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtOdMesec.Focus()
        End If
        Dim reg As New Text.RegularExpressions.Regex("[0-9]")
        If (Asc(e.KeyChar) <> Keys.Back) Then
            If reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves on after two characters, so "07" jumps to the month while "7" waits for another digit
    ''' or Enter.
    ''' </summary>
    Private Sub TxtOdDan_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtOdDan.KeyUp
        If (TxtOdDan.Text.Length = 2) Then
            TxtOdMesec.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the day box; Enter goes to the year.
    ''' </summary>
    Private Sub TxtOdMesec_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOdMesec.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtOdGodina.Focus()
        End If
        Dim reg As New Text.RegularExpressions.Regex("[0-9]")
        If (Asc(e.KeyChar) <> Keys.Back) Then
            If reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves on after two characters, for example "03".
    ''' </summary>
    Private Sub TxtOdMesec_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtOdMesec.KeyUp
        If (TxtOdMesec.Text.Length = 2) Then
            TxtOdGodina.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same filter; Enter jumps to the "to" day.
    ''' </summary>
    Private Sub TxtOdGodina_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOdGodina.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtDoDan.Focus()
        End If
        Dim reg As New Text.RegularExpressions.Regex("[0-9]")
        If (Asc(e.KeyChar) <> Keys.Back) Then
            If reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Four year digits move focus to the "to" range.
    ''' </summary>
    Private Sub TxtOdGodina_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtOdGodina.KeyUp
        If (TxtOdGodina.Text.Length = 4) Then
            TxtDoDan.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same filter; Enter goes to the "to" month.
    ''' </summary>
    Private Sub TxtDoDan_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDoDan.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtDoMesec.Focus()
        End If
        Dim reg As New Text.RegularExpressions.Regex("[0-9]")
        If (Asc(e.KeyChar) <> Keys.Back) Then
            If reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Two characters move focus to the "to" month.
    ''' </summary>
    Private Sub TxtDoDan_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtDoDan.KeyUp
        If (TxtDoDan.Text.Length = 2) Then
            TxtDoMesec.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same filter; Enter goes to the "to" year.
    ''' </summary>
    Private Sub TxtDoMesec_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDoMesec.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtDoGodina.Focus()
        End If
        Dim reg As New Text.RegularExpressions.Regex("[0-9]")
        If (Asc(e.KeyChar) <> Keys.Back) Then
            If reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Two characters move focus to the "to" year.
    ''' </summary>
    Private Sub TxtDoMesec_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtDoMesec.KeyUp
        If (TxtDoMesec.Text.Length = 2) Then
            TxtDoGodina.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same filter; Enter moves focus to BtnOk.
    ''' </summary>
    Private Sub TxtDoGodina_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDoGodina.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            BtnOk.Focus()
        End If
        Dim reg As New Text.RegularExpressions.Regex("[0-9]")
        If (Asc(e.KeyChar) <> Keys.Back) Then
            If reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A complete four-digit year moves focus to BtnOk.
    ''' </summary>
    Private Sub TxtDoGodina_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtDoGodina.KeyUp
        If (TxtDoGodina.Text.Length = 4) Then
            BtnOk.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Any edit clears the red that DatumsGood set, by resetting the box to white.
    ''' </summary>
    Private Sub TxtOdDan_TextChanged(sender As Object, e As EventArgs) Handles TxtOdDan.TextChanged
        TxtOdDan.BackColor = Color.White
    End Sub
    Private Sub TxtOdMesec_TextChanged(sender As Object, e As EventArgs) Handles TxtOdMesec.TextChanged
        TxtOdMesec.BackColor = Color.White
    End Sub
    Private Sub TxtOdGodina_TextChanged(sender As Object, e As EventArgs) Handles TxtOdGodina.TextChanged
        TxtOdGodina.BackColor = Color.White
    End Sub
    Private Sub TxtDoDan_TextChanged(sender As Object, e As EventArgs) Handles TxtDoDan.TextChanged
        TxtDoDan.BackColor = Color.White
    End Sub
    Private Sub TxtDoMesec_TextChanged(sender As Object, e As EventArgs) Handles TxtDoMesec.TextChanged
        TxtDoMesec.BackColor = Color.White
    End Sub
    Private Sub TxtDoGodina_TextChanged(sender As Object, e As EventArgs) Handles TxtDoGodina.TextChanged
        TxtDoGodina.BackColor = Color.White
    End Sub

#End Region

End Class
