Imports System.Text.RegularExpressions
Partial Public Class ManualniRacun
    Inherits System.Windows.Forms.Form

    Friend WithEvents MivotroDatabaseDataSet As Global.ValriNix.MivotroDatabaseDataSet

    ''' <summary>
    ''' On first display, fills in the receipt number, a zero total and the label list, then puts
    ''' the cursor on the worker name.
    ''' </summary>
    Private Sub ManualniRacun_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        TxtBrRac.Text = BrRac.ToString
        ' With separator "," this shows "0,00".
        TxtUkupNapl.Text = "0" & separator & "00"
        ' Setting index 0 throws on an empty combo box, so both lists must already hold at least
        ' one item.
        CBIdDoc.SelectedIndex = 0
        CBIdSifra.SelectedIndex = 0
        ' The guard keeps the later SelectedIndex = 0 from running on an empty list.
        If LabelHelper.Count > 0 Then
            For Each item As String In LabelHelper
                ListLabels.Items.Add(item)
            Next
            ListLabels.SelectedIndex = 0
        End If
        ' Each article starts with a quantity of 1 unless changed.
        Txtkol.Text = "1"
        TxtNazivRadnika.Focus()
    End Sub

    Private Sub TxtBrRac_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBrRac.KeyPress
        ' Enter is char 13, the same value as Keys.Enter. It moves focus, and since it is not a
        ' digit the filter below also marks it handled.
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtNazivRadnika.Focus()
        End If
        Dim Reg As New Regex("[0-9]")
        ' Backspace (8) is let through so typed digits can still be deleted.
        If Asc(e.KeyChar) <> 8 Then
            ' A single character gives zero or one match, so anything but a digit is swallowed.
            If Reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TxtNazivRadnika_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNazivRadnika.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtBarkod.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves through the header fields in this order: cash register, customer ID, customer
    ''' document, reference number, reference date, then barcode.
    ''' </summary>
    Private Sub TxtBrKasa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBrKasa.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            TxtKupacId.Focus()
        End If
        Dim Reg As New Regex("[0-9]")
        If Asc(e.KeyChar) <> 8 Then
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
        ' Only digits, '/', '.', ':' and space get through. The order and shape of the date are
        ' not checked here.
        Dim Reg As New Regex("[0-9/.: ]")
        If Asc(e.KeyChar) <> 8 Then
            If Reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TxtBarkod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtBarkod.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            ' An empty barcode on Enter does nothing. It is neither looked up nor added.
            If TxtBarkod.Text <> "" Then
                Try
                    SifarTableAdapter.Barkod(MivotroDatabaseDataSet.Sifar, TxtBarkod.Text)
                Catch ex As Exception

                End Try
                ' These run after the lookup whether or not it raised an exception.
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

        ' A typed point or comma is swapped for separator before the check, so either key gives
        ' the same decimal mark.
        If e.KeyChar = "." Or e.KeyChar = "," Then
            e.KeyChar = separator
        End If
        If Asc(e.KeyChar) <> 8 Then
            If Reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub Txtkol_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtkol.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            ' With no article name there is nothing to add, so Enter goes back to the barcode
            ' field instead of the add button.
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
        If Asc(e.KeyChar) <> 8 Then
            If Reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enter on the cash amount moves to the charge button rather than pressing it.
    ''' </summary>
    Private Sub TxtGotovina_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtGotovina.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            BtnNaplati.Focus()
        End If
        Dim Reg As New Regex("[0-9.,]")
        If e.KeyChar = "." Or e.KeyChar = "," Then
            e.KeyChar = separator
        End If
        If Asc(e.KeyChar) <> 8 Then
            If Reg.Matches(e.KeyChar.ToString).Count <> 1 Then
                e.Handled = True
            End If
        End If
    End Sub
End Class
