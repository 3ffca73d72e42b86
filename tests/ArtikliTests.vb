''' <summary>
''' Drives the manual receipt form's article entry through its own controls, with no mouse or
''' keyboard: each test opens a receipt with OtvoriRacun, fills and adds articles with DodajRucno or
''' picks one from SifarShow, then reads the grid DataArtikla, the total TxtUkupNapl and the colour
''' and focus of the entry fields.
''' </summary>
Public Class ArtikliTests
    Inherits FormTest

    <Fact>
    Public Sub ATypedArticleWithALabelFromTheListIsAddedAndSummed()
        Dim MR = OtvoriRacun()
        MR.ListLabels.SelectedItem = "E-10%"
        MR.BtnDodajOzn.PerformClick()
        ' The label field is filled from the list pick, so the row's label below comes from
        ' "E-10%" and not from a typed value.
        DodajRucno(MR, "Mleko", "99.99", "3", "l", MR.TxtLabels.Text)
        DodajRucno(MR, "Hleb", "60", "0.5", "kom", "A")

        ' The first cell stays empty because no barcode was typed; 99.99 × 3 = 299.97.
        Assert.Equal({"", "Mleko", "99.99", "3", "E", "299.97"}, MR.DataArtikla.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))
        ' 299.97 for the milk plus 60 × 0.5 = 30 for the bread gives 329.97.
        Assert.Equal("329.97", MR.TxtUkupNapl.Text)
        Assert.Equal("", MR.TxtNaziv.Text)
        Assert.Equal("1", MR.Txtkol.Text)
        Assert.True(MR.TxtBarkod.Focused)
    End Sub

    <Fact>
    Public Sub AnArticleMissingAFieldIsRefusedAndMarkedUntilTyped()
        Dim MR = OtvoriRacun()
        ' All five cases run on one form in turn, and each case leaves exactly one field empty or
        ' unparsable ("x" as the price).
        For Each Slucaj In {
                ({"", "60", "1", "kom", "A"}, MR.TxtNaziv),
                ({"Hleb", "x", "1", "kom", "A"}, MR.TxtJcena),
                ({"Hleb", "60", "", "kom", "A"}, MR.Txtkol),
                ({"Hleb", "60", "1", "", "A"}, MR.TxtJmere),
                ({"Hleb", "60", "1", "kom", ""}, MR.TxtLabels)}
            Dim Polja = Slucaj.Item1
            DodajRucno(MR, Polja(0), Polja(1), Polja(2), Polja(3), Polja(4))
            Assert.Equal(0, MR.DataArtikla.Rows.Count)
            Assert.Equal(Color.Red, Slucaj.Item2.BackColor)
            Assert.True(Slucaj.Item2.Focused)
            ' Any typed change to the marked field turns it back from red to AntiqueWhite.
            Slucaj.Item2.Text &= "1"
            Assert.Equal(Color.AntiqueWhite, Slucaj.Item2.BackColor)
        Next
    End Sub

    <Fact>
    Public Sub MinusRemovesTheSelectedArticleAndTheTotalFollows()
        Dim MR = OtvoriRacun()
        DodajRucno(MR, "Mleko", "100", "1", "l", "E")
        DodajRucno(MR, "Hleb", "60", "1", "kom", "A")
        ' The current row decides what the minus button removes, so row 0, the milk, goes.
        MR.DataArtikla.CurrentCell = MR.DataArtikla.Rows(0).Cells(1)
        MR.BtnDelArt.PerformClick()
        Assert.Equal("Hleb", MR.DataArtikla.Rows.Cast(Of DataGridViewRow).Single.Cells(1).Value)
        Assert.Equal("60.00", MR.TxtUkupNapl.Text)
    End Sub

    <Fact>
    Public Sub AnArticlePickedFromTheListFillsTheFields()
        Sql("INSERT INTO Sifar (gtin, naziv, jmere, jcena, labels) VALUES ('1', 'Crni hleb', 'kom', 70, 'A'), ('2', 'Mleko', 'l', 120, 'E')")
        Dim MR = OtvoriRacun()
        MR.BtnArtikli.PerformClick()
        Dim SS = Forme(Of SifarShow).Single
        ' "HLEB" finds "Crni hleb" because the search matches case-insensitively anywhere in the
        ' name, and it leaves out "Mleko".
        SS.TxtTrazi.Text = "HLEB"
        Assert.Equal(1, SS.DataSifar.Rows.Count)
        ' OnKeyDown is protected, so it is called through reflection to raise the text box's
        ' KeyDown with Enter, which picks the current row and closes the list.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(SS.TxtTrazi, {New KeyEventArgs(Keys.Enter)})

        Assert.Empty(Forme(Of SifarShow))
        ' The price is shown with the current culture's "n" format, so the expected text is built
        ' the same way.
        Assert.Equal({"1", "Crni hleb", "kom", 70.ToString("n"), "A"}, {MR.TxtBarkod.Text, MR.TxtNaziv.Text, MR.TxtJmere.Text, MR.TxtJcena.Text, MR.TxtLabels.Text})
    End Sub

    <Fact>
    Public Sub TheQuestionMarkCarriesTheHelp()
        Dim MR = OtvoriRacun()
        Assert.Contains("Naplati", MR.ToolTip.GetToolTip(MR.Txthelp))
    End Sub
End Class
