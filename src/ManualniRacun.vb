' A Windows form for keying in a receipt by hand and handing it to Par.FromManualRac. Articles
' come from a barcode lookup, from the article list window through AddArtFromList, or are typed
' in. DodajArtikla appends each one as a grid row whose column order SetReq and SumUkupno both
' rely on. Key handlers move focus along the entry path on Enter, drop disallowed characters and
' turn '.' or ',' into the culture's decimal separator, which Load stores before Shown uses it. On
' charge, IsValidRac gates SetReq, which builds a fresh Req from the header fields, the rows, the
' checked payments and CashBackCalc's change; the form is then cleared, BrRac goes up and Req is
' kept for a reprint.
Imports System.Text.RegularExpressions
Partial Public Class ManualniRacun
    Inherits System.Windows.Forms.Form

    Private Sub ManualniRacun_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' BrRac is the receipt counter that BtnNaplati_Click increments; this box only shows it,
        ' and SetReq never reads the box back.
        TxtBrRac.Text = BrRac.ToString
        ' Built from the separator that ManualniRacun_Load set earlier, so the empty total matches
        ' what SumUkupno writes later, for example "0,00" where the decimal separator is a comma.
        TxtUkupNapl.Text = "0" & separator & "00"
        CBIdDoc.SelectedIndex = 0
        CBIdSifra.SelectedIndex = 0
        ' The tax labels from LabelHelper fill the list that BtnDodajOzn_Click picks from; with no
        ' labels the list stays empty and unselected.
        If LabelHelper.Count > 0 Then
            For Each item As String In LabelHelper
                ListLabels.Items.Add(item)
            Next
            ListLabels.SelectedIndex = 0
        End If
        Txtkol.Text = "1"
        ' Entry starts at the cashier name because IsValidRac refuses a receipt without one.
        TxtNazivRadnika.Focus()
    End Sub

    Private Sub TxtBrRac_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBrRac.KeyPress
        ' Keys.Enter is 13, the same code as the carriage-return character that KeyPress delivers.
        ' Enter is not a digit, so the filter below also marks it handled after moving focus.
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtNazivRadnika.Focus()
        End If
        ' Each keystroke is tested alone, so any single digit passes, while letters and
        ' punctuation are swallowed by setting Handled.
        Dim Reg As New Regex("[0-9]")
        ' Backspace is let through so typed digits can still be deleted.
        If Asc(e.KeyChar) <> Keys.Back Then
            If Reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TxtNazivRadnika_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNazivRadnika.KeyPress
        ' Enter skips the register number and the buyer fields and goes straight to the barcode;
        ' those fields are reached by clicking.
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtBarkod.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same digit-only filter as the receipt number box; Enter continues to the buyer ID.
    ''' </summary>
    Private Sub TxtBrKasa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBrKasa.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtKupacId.Focus()
        End If
        Dim Reg As New Regex("[0-9]")
        If Asc(e.KeyChar) <> Keys.Back Then
            If Reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TxtKupacId_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKupacId.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtKupacDoc.Focus()
        End If
    End Sub

    Private Sub TxtKupacDoc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtKupacDoc.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtRefDocBr.Focus()
        End If

    End Sub

    Private Sub TxtRefDocBr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRefDocBr.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtRefDocDt.Focus()
        End If
    End Sub

    Private Sub TxtRefDocDt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtRefDocDt.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtBarkod.Focus()
        End If
        ' Digits, '/', '.', ':' and space are the characters a typed date and time need;
        ' IsValidRac checks later with IsDate that the whole text really is a date.
        Dim Reg As New Regex("[0-9/.: ]")
        If Asc(e.KeyChar) <> Keys.Back Then
            If Reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TxtBarkod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBarkod.KeyPress
        ' Only Enter with a non-empty barcode triggers the lookup; other keys just type into the
        ' box.
        If Asc(e.KeyChar) = Keys.Enter Then
            If TxtBarkod.Text <> "" Then
                Try
                    ' Barkod fills the Sifar table for this barcode. A failure is shown and ends
                    ' the handler, so nothing is added to the receipt.
                    SifarTableAdapter.Barkod(MidlDatabaseDataSet.Sifar, TxtBarkod.Text)
                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                End Try
                ' A scan adds the article right away with the quantity already in Txtkol, by
                ' default "1", so a different quantity must be typed before scanning. If the
                ' lookup found no row, ShowArt changes nothing and DodajArtikla works with
                ' whatever is already in the fields.
                ShowArt()
                DodajArtikla()
            End If
        End If
    End Sub

    Private Sub TxtNaziv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNaziv.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtJcena.Focus()
        End If
    End Sub

    Private Sub TxtJcena_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtJcena.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Txtkol.Focus()
        End If

        Dim Reg As New Regex("[0-9.,]")

        ' The separator is substituted before the regex test, and the class lists both '.' and
        ' ',', so either key passes once turned into the culture's separator.
        If e.KeyChar = "." Or e.KeyChar = "," Then
            e.KeyChar = separator
        End If
        If Asc(e.KeyChar) <> Keys.Back Then
            If Reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub Txtkol_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtkol.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            ' With no name yet the article cannot be added, so Enter sends the cashier back to
            ' scanning. Otherwise it lands on the add button, and a second Enter presses it.
            If TxtNaziv.Text = "" Then
                TxtBarkod.Focus()
            Else
                BtnAddArt.Focus()
            End If
        End If
        Dim Reg As New Regex("[0-9.,]")
        If e.KeyChar = "." Or e.KeyChar = "," Then
            e.KeyChar = separator
        End If
        If Asc(e.KeyChar) <> Keys.Back Then
            If Reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enter on the cash amount, or on another payment's or the advance's, moves to the charge
    ''' button rather than pressing it.
    ''' </summary>
    Private Sub TxtGotovina_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtGotovina.KeyPress, TxtAvans.KeyPress, TxtKartica.KeyPress, TxtCek.KeyPress, TxtVirman.KeyPress, TxtVoucer.KeyPress, TxtInstant.KeyPress, TxtDrugi.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            BtnNaplati.Focus()
        End If
        Dim Reg As New Regex("[0-9.,]")
        If e.KeyChar = "." Or e.KeyChar = "," Then
            e.KeyChar = separator
        End If
        If Asc(e.KeyChar) <> Keys.Back Then
            If Reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub

    Public Sub SetReq()
        Req = New ReqToFisk
        ' When both boxes are empty, cashier keeps whatever a new ReqToFisk holds.
        If TxtNazivRadnika.Text <> "" Or TxtBrKasa.Text <> "" Then
            Req.cashier = ""
            If TxtNazivRadnika.Text <> "" Then Req.cashier &= TxtNazivRadnika.Text

            If TxtBrKasa.Text <> "" Then
                ' Only a name longer than one character gets the slash: "Ana" with register 3
                ' gives "Ana/3", a register alone gives "3", and a one-character name "A" gives
                ' "A3".
                If Req.cashier.Length > 1 Then
                    Req.cashier &= "/" & TxtBrKasa.Text
                Else
                    Req.cashier &= TxtBrKasa.Text
                End If
            End If
        End If
        If TxtKupacId.Text = "" Then
            ' An empty buyer ID is sent as a single space, not as an empty string.
            Req.buyerId = " "
        Else
            ' Only the combo item's text before ": " is kept and joined to the typed ID, so an
            ' item "X: text" with ID 123 gives "X: 123". IsValidRac guarantees an ID whenever the
            ' cost-center field is filled.
            Dim BuyerSplit() As String = Split(CBIdSifra.SelectedItem.ToString, ": ")
            Req.buyerId = BuyerSplit(0) & ": " & TxtKupacId.Text
        End If
        If TxtKupacDoc.Text <> "" Then
            Dim BuyerSplitDoc() As String = Split(CBIdDoc.SelectedItem.ToString, ": ")
            Req.buyerCostCenterId = BuyerSplitDoc(0) & ": " & TxtKupacDoc.Text
        End If


        ' Demo mode always sends the training invoice type, the same code as the training button,
        ' whatever button is checked.
        If Demo = True Then
            Req.invoiceType = IT.Training
        Else
            If RBPromet.Checked Then Req.invoiceType = IT.Normal
            If RBPred.Checked Then Req.invoiceType = IT.ProForma
            If RBKopija.Checked Then Req.invoiceType = IT.Copy
            If RBObuka.Checked Then Req.invoiceType = IT.Training
            If RBAvans.Checked Then Req.invoiceType = IT.Advance
        End If

        ' If neither button is checked, transactionType keeps the value a new ReqToFisk holds.
        If RBProdaja.Checked Then Req.transactionType = TT.Sale
        If RBRefund.Checked Then Req.transactionType = TT.Refund


        If TxtRefDocBr.Text = "" Then
        Else
            Req.referentDocumentNumber = TxtRefDocBr.Text
            ' The text goes through VB's culture-aware conversion to Date, which IsValidRac has
            ' already checked with IsDate.
            Dim RefDocDate As Date = TxtRefDocDt.Text
            ' Parts are written without zero padding, so a month of 3 becomes "3", not "03", and
            ' the milliseconds of a typed time are usually "0".
            Req.referentDocumentDT = RefDocDate.Year.ToString & "/" & RefDocDate.Month.ToString & "/" & RefDocDate.Day.ToString &
                " " & RefDocDate.Hour.ToString & ":" & RefDocDate.Minute.ToString & ":" & RefDocDate.Second.ToString & "." & RefDocDate.Millisecond.ToString

        End If

        If CheckAvans.Checked = True Then
            Req.fromAvans = TxtAvans.Text
            ' The advance uses AwayFromZero, while the payments below use Math.Round's default
            ' banker's rounding: 1.125 rounds to 1.13 here but to 1.12 as a payment.
            Req.fromAvans = Math.Round(Req.fromAvans, 2, MidpointRounding.AwayFromZero)

        Else
            Req.fromAvans = 0
        End If

        If RBAvans.Checked Then
            If TxtDatAvans.Text <> "" Then
                ' The issue date is set only for an advance receipt with a date typed in;
                ' otherwise the field keeps its default.
                Req.dateAndTimeOfIssue = TxtDatAvans.Text
            End If
        End If

        ' Every charge builds a Req with print on and reprint off; only BtnReset_Click switches
        ' reprint on, on the kept copy.
        Req.print = 1
        Req.reprint = 0
        ' Change is worked out from the form's boxes, not from the payments gathered below, so the
        ' two read the same checked fields independently.
        Req.cashBack = CashBackCalc()

        ' Columns are read by index in the order DodajArtikla adds them: barcode, name, unit
        ' price, quantity, labels, line total.
        For ii = 0 To DataArtikla.Rows.Count - 1

            Dim Artikal As New ReqToFisk.art
            ' A row added by DodajArtikla holds the barcode text, possibly empty, so GTIN is
            ' skipped only for a DBNull cell.
            If Not IsDBNull(DataArtikla.Rows(ii).Cells(0).Value) Then
                Artikal.GTIN = DataArtikla.Rows(ii).Cells(0).Value
            End If

            Artikal.name = DataArtikla.Rows(ii).Cells(1).Value
            Artikal.unitPrice = DataArtikla.Rows(ii).Cells(2).Value
            Artikal.quantity = DataArtikla.Rows(ii).Cells(3).Value
            ' Every character of the label text becomes its own label, so "AB" sends two labels,
            ' "A" and "B".
            Dim TarArr = DataArtikla.Rows(ii).Cells(4).Value.ToString.ToCharArray
            If TarArr.Count > 0 Then
                For Each Tar In TarArr
                    Artikal.labels.Add(Tar.ToString)
                Next
            End If
            Artikal.totalAmount = DataArtikla.Rows(ii).Cells(5).Value
            Req.item.Add(Artikal)
        Next

        ' Payments are added in a fixed order: cash 1, other 0, card 2, check 3, wire 4, voucher
        ' 5, instant 6. A checked method with an empty box is still sent, with amount 0.
        If CheckGotovina.Checked = True Then
            Dim Uplata As New ReqToFisk.paymentModel
            Uplata.paymentType = 1
            If TxtGotovina.Text <> "" Then
                Uplata.amount = TxtGotovina.Text
                Uplata.amount = Math.Round(Uplata.amount, 2)
            Else
                Uplata.amount = 0
            End If
            Req.payment.Add(Uplata)
        End If
        If CheckDrugi.Checked = True Then
            Dim Uplata As New ReqToFisk.paymentModel
            Uplata.paymentType = 0
            If TxtDrugi.Text <> "" Then
                Uplata.amount = TxtDrugi.Text
                Uplata.amount = Math.Round(Uplata.amount, 2)
            Else
                Uplata.amount = 0
            End If
            Req.payment.Add(Uplata)
        End If


        If CheckKartica.Checked = True Then
            Dim Uplata As New ReqToFisk.paymentModel
            Uplata.paymentType = 2
            If TxtKartica.Text <> "" Then
                Uplata.amount = TxtKartica.Text
                Uplata.amount = Math.Round(Uplata.amount, 2)
            Else
                Uplata.amount = 0
            End If
            Req.payment.Add(Uplata)
        End If

        If CheckCek.Checked = True Then
            Dim Uplata As New ReqToFisk.paymentModel
            Uplata.paymentType = 3

            If TxtCek.Text <> "" Then
                Uplata.amount = TxtCek.Text
                Uplata.amount = Math.Round(Uplata.amount, 2)
            Else
                Uplata.amount = 0
            End If

            Req.payment.Add(Uplata)
        End If

        If CheckVirman.Checked = True Then
            Dim Uplata As New ReqToFisk.paymentModel
            Uplata.paymentType = 4
            If TxtVirman.Text <> "" Then
                Uplata.amount = TxtVirman.Text
                Uplata.amount = Math.Round(Uplata.amount, 2)
            Else
                Uplata.amount = 0
            End If
            Req.payment.Add(Uplata)
        End If

        If CheckVoucer.Checked = True Then
            Dim Uplata As New ReqToFisk.paymentModel
            Uplata.paymentType = 5
            If TxtVoucer.Text <> "" Then
                Uplata.amount = TxtVoucer.Text
                Uplata.amount = Math.Round(Uplata.amount, 2)
            Else
                Uplata.amount = 0
            End If
            Req.payment.Add(Uplata)
        End If

        If CheckInstant.Checked = True Then
            Dim Uplata As New ReqToFisk.paymentModel
            Uplata.paymentType = 6
            If TxtInstant.Text <> "" Then
                Uplata.amount = TxtInstant.Text
                Uplata.amount = Math.Round(Uplata.amount, 2)
            Else
                Uplata.amount = 0
            End If
            Req.payment.Add(Uplata)
        End If
    End Sub

    ''' <summary>
    ''' Change is the total minus every checked, non-empty payment, and only a negative remainder
    ''' counts: total 850.00 with 1000 in cash gives -150, so 150 is returned, while underpaying
    ''' returns 0. The advance amount is not subtracted.
    ''' </summary>
    Public Function CashBackCalc() As Double
        Dim kusur As Double = 0
        Dim IznosKusur As Double
        ' The text, written by SumUkupno in the current culture, is converted back to Double by
        ' VB's implicit string conversion.
        IznosKusur = TxtUkupNapl.Text

        If CheckGotovina.Checked = True Then
            If TxtGotovina.Text <> "" Then
                IznosKusur = IznosKusur - TxtGotovina.Text
            End If
        End If

        If CheckKartica.Checked = True Then
            If TxtKartica.Text <> "" Then
                IznosKusur = IznosKusur - TxtKartica.Text
            End If
        End If

        If CheckVirman.Checked = True Then
            If TxtVirman.Text <> "" Then
                IznosKusur = IznosKusur - TxtVirman.Text
            End If
        End If

        If CheckCek.Checked = True Then
            If TxtCek.Text <> "" Then
                IznosKusur = IznosKusur - TxtCek.Text
            End If
        End If

        If CheckVoucer.Checked = True Then
            If TxtVoucer.Text <> "" Then
                IznosKusur = IznosKusur - TxtVoucer.Text
            End If
        End If

        If CheckInstant.Checked = True Then
            If TxtInstant.Text <> "" Then
                IznosKusur = IznosKusur - TxtInstant.Text
            End If
        End If

        If CheckDrugi.Checked = True Then
            If TxtDrugi.Text <> "" Then
                IznosKusur = IznosKusur - TxtDrugi.Text
            End If
        End If

        If IznosKusur < 0 Then
            kusur = Math.Abs(IznosKusur)
            kusur = Math.Round(kusur, 2)
        End If
        Return kusur
    End Function

    ''' <summary>
    ''' Nothing is built or sent unless IsValidRac passes; it has already marked and focused the
    ''' offending box.
    ''' </summary>
    Private Sub BtnNaplati_Click(sender As Object, e As EventArgs) Handles BtnNaplati.Click
        If IsValidRac() Then
            SetReq()
            Par.FromManualRac(Req)
            ' Req is cleared from the form but kept in the field, which is what lets
            ' BtnReset_Click print it again.
            RefreshRacun()
            ' The counter itself is incremented, not the box's text, so a number typed into
            ' TxtBrRac is replaced by BrRac + 1 after the charge.
            BrRac += 1
            TxtBrRac.Text = BrRac
            TxtBarkod.Focus()
        End If
    End Sub

    Private Sub CheckAvans_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAvans.CheckedChanged
        If CheckAvans.Checked Then
            TxtAvans.ReadOnly = False
        Else
            TxtAvans.ReadOnly = True
        End If
    End Sub

    Private Sub TxtAvans_TextChanged(sender As Object, e As EventArgs) Handles TxtAvans.TextChanged
        TxtAvans.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The list window gets this form as Par and the same labels as the list box, and FromMan tells
    ''' it it was opened from manual entry.
    ''' </summary>
    Private Sub BtnArtikli_Click(sender As Object, e As EventArgs) Handles BtnArtikli.Click
        Dim SS As New SifarShow
        SS.Par = Me
        SS.Tarifs = LabelHelper
        SS.FromMan = True
        SS.Show()
    End Sub

    Private Sub ManualniRacun_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load runs before Shown, so the separator is set before Shown and the key filters use it.
        separator = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Sub
    ''' <summary>
    ''' Column indexes 2 to 5 of the current Sifar row are name, unit, unit price and labels. A
    ''' DBNull column leaves its box unchanged, and with no row at all every box stays as it was.
    ''' </summary>
    Private Sub ShowArt()
        If SifarBindingSource.Count > 0 Then
            If Not IsDBNull(SifarBindingSource.Current(2)) Then TxtNaziv.Text = SifarBindingSource.Current(2)
            If Not IsDBNull(SifarBindingSource.Current(3)) Then TxtJmere.Text = SifarBindingSource.Current(3)
            If Not IsDBNull(SifarBindingSource.Current(4)) Then TxtJcena.Text = SifarBindingSource.Current(4)
            If Not IsDBNull(SifarBindingSource.Current(5)) Then TxtLabels.Text = SifarBindingSource.Current(5)

        End If
    End Sub
    ''' <summary>
    ''' Only fills the fields. The article joins the receipt when the add button or Enter in the
    ''' quantity box leads to DodajArtikla.
    ''' </summary>
    Public Sub AddArtFromList(gtin As String, Naziv As String, Jmere As String, Jcena As Double, Labels As String)
        TxtBarkod.Text = gtin
        TxtNaziv.Text = Naziv
        TxtJmere.Text = Jmere
        ' The "n" format writes two decimals with the culture's group separator, for example
        ' 1234.5 as "1,234.50" in a culture using a comma for grouping.
        TxtJcena.Text = Jcena.ToString("n")
        TxtLabels.Text = Labels

    End Sub

    Private Sub BtnBrisiOzn_Click(sender As Object, e As EventArgs) Handles BtnBrisiOzn.Click
        TxtLabels.Clear()
    End Sub

    Private Sub BtnDodajOzn_Click(sender As Object, e As EventArgs) Handles BtnDodajOzn.Click
        If ListLabels.Items.Count > 0 And ListLabels.SelectedIndex <> -1 Then
            Dim SelTarLab = ListLabels.SelectedItem.ToString
            ' The code is the part of the list item before the first '-', and it is appended only
            ' if the label text does not already contain it. SetReq then splits the text into one
            ' label per character.
            Dim TarArr = SelTarLab.Split("-"c)
            If TxtLabels.Text.Contains(TarArr(0)) Then
            Else
                TxtLabels.Text &= TarArr(0)
            End If
        End If
    End Sub

    Private Sub RBAvans_CheckedChanged(sender As Object, e As EventArgs) Handles RBAvans.CheckedChanged
        ' The issue date box is editable only for an advance receipt; SetReq reads it only in that
        ' case.
        If RBAvans.Checked Then
            TxtDatAvans.ReadOnly = False
            TxtDatAvans.Focus()
        Else
            TxtDatAvans.ReadOnly = True
        End If
    End Sub
    ''' <summary>
    ''' Unchecking each box fires its CheckedChanged handler, which makes the matching amount box
    ''' read-only again.
    ''' </summary>
    Private Sub ClearUplataBox()
        TxtGotovina.Clear()
        CheckGotovina.Checked = False
        TxtKartica.Clear()
        CheckKartica.Checked = False
        TxtVirman.Clear()
        CheckVirman.Checked = False
        TxtVoucer.Clear()
        CheckVoucer.Checked = False
        TxtCek.Clear()
        CheckCek.Checked = False
        TxtInstant.Clear()
        CheckInstant.Checked = False
        TxtDrugi.Clear()
        CheckDrugi.Checked = False
    End Sub

    Private Sub BtnAddGot_Click(sender As Object, e As EventArgs) Handles BtnAddGot.Click
        ' Clearing first makes the chosen method the only payment, holding the whole total.
        ClearUplataBox()
        CheckGotovina.Checked = True
        TxtGotovina.Text = TxtUkupNapl.Text
        ' Cash keeps focus in its box so the tendered amount can be typed over the total. That
        ' larger amount becomes change in CashBackCalc, and Enter then moves to the charge button.
        TxtGotovina.Focus()
    End Sub

    Private Sub BtnAddVir_Click(sender As Object, e As EventArgs) Handles BtnAddVir.Click
        ClearUplataBox()

        CheckVirman.Checked = True
        ' Non-cash methods take exactly the total, so focus goes straight to the charge button.
        TxtVirman.Text = TxtUkupNapl.Text
        BtnNaplati.Focus()
    End Sub


    Private Sub BtnAddVou_Click(sender As Object, e As EventArgs) Handles BtnAddVou.Click
        ClearUplataBox()

        CheckVoucer.Checked = True
        TxtVoucer.Text = TxtUkupNapl.Text
        BtnNaplati.Focus()
    End Sub

    Private Sub BtnAddDrugi_Click(sender As Object, e As EventArgs) Handles BtnAddDrugi.Click
        ClearUplataBox()
        CheckDrugi.Checked = True
        TxtDrugi.Text = TxtUkupNapl.Text
        BtnNaplati.Focus()
    End Sub

    Private Sub BtnAddKart_Click(sender As Object, e As EventArgs) Handles BtnAddKart.Click
        ClearUplataBox()

        CheckKartica.Checked = True
        TxtKartica.Text = TxtUkupNapl.Text
        BtnNaplati.Focus()

    End Sub

    Private Sub BtnAddCek_Click(sender As Object, e As EventArgs) Handles BtnAddCek.Click
        ClearUplataBox()

        CheckCek.Checked = True
        TxtCek.Text = TxtUkupNapl.Text
        BtnNaplati.Focus()

    End Sub

    Private Sub BtnAddInst_Click(sender As Object, e As EventArgs) Handles BtnAddInst.Click
        ClearUplataBox()

        CheckInstant.Checked = True
        TxtInstant.Text = TxtUkupNapl.Text
        BtnNaplati.Focus()
    End Sub

    Private Sub TxtJmere_TextChanged(sender As Object, e As EventArgs) Handles TxtJmere.TextChanged
        TxtJmere.BackColor = Color.AntiqueWhite

    End Sub

    Private Sub TxtDatAvans_TextChanged(sender As Object, e As EventArgs) Handles TxtDatAvans.TextChanged
        TxtDatAvans.BackColor = Color.AntiqueWhite

    End Sub

    Private Sub BtnRacuni_Click(sender As Object, e As EventArgs) Handles BtnRacuni.Click
        Dim dForm = New DataForm
        dForm.Show()
    End Sub

    Private Sub TxtNazivRadnika_TextChanged(sender As Object, e As EventArgs) Handles TxtNazivRadnika.TextChanged
        TxtNazivRadnika.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Adds the article in the fields to the receipt in the column order that SetReq reads, sums
    ''' the total and clears the fields for the next article. An empty name, a price or quantity
    ''' that isn't a number, an empty unit or no tax label is marked red and focused instead.
    ''' </summary>
    Private Sub DodajArtikla()
        ' Checks run in this order and only the first failing box is marked, so an empty name
        ' hides a bad price until the name is filled.
        Dim Box As TextBox = Nothing
        If TxtNaziv.Text = "" Then
            Box = TxtNaziv
        ElseIf Not IsNumeric(TxtJcena.Text) Then
            Box = TxtJcena
        ElseIf Not IsNumeric(Txtkol.Text) Then
            Box = Txtkol
        ElseIf TxtJmere.Text = "" Then
            Box = TxtJmere
        ElseIf TxtLabels.Text = "" Then
            Box = TxtLabels
        End If
        If Box IsNot Nothing Then
            Box.BackColor = Color.Red
            Box.Focus()
            Return
        End If

        Dim Jcena As Double = TxtJcena.Text
        Dim Kol As Double = Txtkol.Text
        ' The line total is rounded on its own before being summed: 0.335 kg at 2.99 gives
        ' 1.00165, stored as 1.00.
        DataArtikla.Rows.Add(TxtBarkod.Text, TxtNaziv.Text, Jcena, Kol, TxtLabels.Text, Math.Round(Jcena * Kol, 2))
        ' The total shown is recomputed from the stored line totals rather than adjusted by this
        ' row alone.
        SumUkupno()
        TxtBarkod.Clear()
        TxtNaziv.Clear()
        TxtJmere.Clear()
        TxtJcena.Clear()
        TxtLabels.Clear()
        Txtkol.Text = "1"
        TxtBarkod.Focus()
    End Sub

    Private Sub SumUkupno()
        Dim Ukupno As Double = 0
        For Each Row As DataGridViewRow In DataArtikla.Rows
            ' Column 5 holds line totals already rounded to two decimals, so the sum of 1.00 and
            ' 5.97 is shown as "6.97", or "6,97" where the decimal separator is a comma.
            Ukupno += Row.Cells(5).Value
        Next
        ' The "0.00" format writes the current culture's decimal separator, the same one
        ' CashBackCalc reads back from this box.
        TxtUkupNapl.Text = Ukupno.ToString("0.00")
    End Sub

    Private Sub BtnAddArt_Click(sender As Object, e As EventArgs) Handles BtnAddArt.Click
        DodajArtikla()
    End Sub

    Private Sub BtnDelArt_Click(sender As Object, e As EventArgs) Handles BtnDelArt.Click
        ' Only the highlighted row is removed, and the total is recomputed from the rows that
        ' remain.
        If DataArtikla.CurrentRow IsNot Nothing Then
            DataArtikla.Rows.Remove(DataArtikla.CurrentRow)
            SumUkupno()
        End If
    End Sub

    ''' <summary>
    ''' Typing clears a red mark: these boxes get back the designer's AntiqueWhite, the ones below
    ''' the default White.
    ''' </summary>
    Private Sub TxtAntiqueWhite_TextChanged(sender As Object, e As EventArgs) Handles TxtNaziv.TextChanged, TxtJcena.TextChanged, Txtkol.TextChanged, TxtLabels.TextChanged, TxtBrRac.TextChanged
        CType(sender, TextBox).BackColor = Color.AntiqueWhite
    End Sub

    Private Sub TxtWhite_TextChanged(sender As Object, e As EventArgs) Handles TxtBarkod.TextChanged, TxtKupacId.TextChanged, TxtKupacDoc.TextChanged, TxtRefDocBr.TextChanged, TxtRefDocDt.TextChanged
        CType(sender, TextBox).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Refuses, with a message, a red mark on the box and focus there, a receipt that SetReq,
    ''' CashBackCalc or the fiscal processor cannot take.
    ''' </summary>
    Private Function IsValidRac() As Boolean
        If DataArtikla.Rows.Count = 0 Then Return Odbij(TxtBarkod, "Račun nema nijedan artikal.")
        If TxtBrRac.Text = "" Then Return Odbij(TxtBrRac, "Upišite broj računa.")
        If TxtNazivRadnika.Text = "" Then Return Odbij(TxtNazivRadnika, "Upišite ime radnika.")
        If TxtKupacDoc.Text <> "" And TxtKupacId.Text = "" Then Return Odbij(TxtKupacId, "Uz opcionalno polje kupca upišite ID kupca.")
        If RBRefund.Checked And TxtRefDocBr.Text = "" Then Return Odbij(TxtRefDocBr, "Za refundaciju upišite broj referentnog dokumenta.")
        If TxtRefDocBr.Text <> "" And Not IsDate(TxtRefDocDt.Text) Then Return Odbij(TxtRefDocDt, "Datum referentnog dokumenta nije ispravan.")
        If CheckAvans.Checked And Not IsNumeric(TxtAvans.Text) Then Return Odbij(TxtAvans, "Iznos avansa nije broj.")
        If RBAvans.Checked And TxtDatAvans.Text <> "" And Not IsDate(TxtDatAvans.Text) Then Return Odbij(TxtDatAvans, "Datum uplate avansa nije ispravan.")
        Return True
    End Function

    ''' <summary>
    ''' Returns False so IsValidRac can end with Return Odbij(...). The box is marked and focused
    ''' before the message box opens.
    ''' </summary>
    Private Function Odbij(Box As TextBox, Poruka As String) As Boolean
        Box.BackColor = Color.Red
        Box.Focus()
        MsgBox(Poruka)
        Return False
    End Function

    ''' <summary>
    ''' Clears the form for the next receipt; the cashier and the register stay.
    ''' </summary>
    Private Sub RefreshRacun()
        DataArtikla.Rows.Clear()
        ' With the rows gone, the total falls back to "0.00" in the culture's format.
        SumUkupno()
        ClearUplataBox()
        TxtKupacId.Clear()
        TxtKupacDoc.Clear()
        TxtRefDocBr.Clear()
        TxtRefDocDt.Clear()
        ' Unchecking the advance also makes its box read-only through CheckAvans_CheckedChanged.
        ' The advance option itself stays selected, so its date box stays editable.
        CheckAvans.Checked = False
        TxtAvans.Clear()
        TxtDatAvans.Clear()
    End Sub

    ''' <summary>
    ''' Prints the last receipt again; before the first receipt there is nothing to print.
    ''' </summary>
    Private Sub BtnReset_Click(sender As Object, e As EventArgs) Handles BtnReset.Click
        If Req IsNot Nothing Then
            ' Only the kept Req is changed. The next charge builds a fresh one through SetReq with
            ' reprint set back to 0.
            Req.reprint = 1
            Par.FromManualRac(Req)
        End If
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A payment's amount box is editable only while its method is checked.
    ''' </summary>
    Private Sub CheckGotovina_CheckedChanged(sender As Object, e As EventArgs) Handles CheckGotovina.CheckedChanged
        TxtGotovina.ReadOnly = Not CheckGotovina.Checked
    End Sub

    Private Sub CheckKartica_CheckedChanged(sender As Object, e As EventArgs) Handles CheckKartica.CheckedChanged
        TxtKartica.ReadOnly = Not CheckKartica.Checked
    End Sub

    Private Sub CheckCek_CheckedChanged(sender As Object, e As EventArgs) Handles CheckCek.CheckedChanged
        TxtCek.ReadOnly = Not CheckCek.Checked
    End Sub

    Private Sub CheckVirman_CheckedChanged(sender As Object, e As EventArgs) Handles CheckVirman.CheckedChanged
        TxtVirman.ReadOnly = Not CheckVirman.Checked
    End Sub

    Private Sub CheckVoucer_CheckedChanged(sender As Object, e As EventArgs) Handles CheckVoucer.CheckedChanged
        TxtVoucer.ReadOnly = Not CheckVoucer.Checked
    End Sub

    Private Sub CheckInstant_CheckedChanged(sender As Object, e As EventArgs) Handles CheckInstant.CheckedChanged
        TxtInstant.ReadOnly = Not CheckInstant.Checked
    End Sub

    Private Sub CheckDrugi_CheckedChanged(sender As Object, e As EventArgs) Handles CheckDrugi.CheckedChanged
        TxtDrugi.ReadOnly = Not CheckDrugi.Checked
    End Sub
End Class
