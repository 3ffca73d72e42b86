''' <summary>
''' Checks Main's two buttons: with two stored receipts, the receipt screen opens with Main as Par,
''' number 3 and labels A-20%, E-10% and G-0%, and shows no message box; with the processor's
''' listener stopped it opens with no labels and one message; the shared listener is restarted in
''' Finally so that later tests still reach it.
''' </summary>
Public Class MainTests
    Inherits FormTest

    <Fact>
    Public Sub MainOpensTheReceiptWithTheNextNumberAndTheLabels()
        Sql("INSERT INTO Racuni (DATUM, SEND, RESPOND) VALUES (now(), '{}', '{}'), (now(), '{}', '{}')")
        Dim MR = OtvoriRacun()
        Assert.Same(Forme(Of Main).Single, MR.Par)
        Assert.Equal(3, MR.BrRac)
        Assert.Equal("3", MR.TxtBrRac.Text)
        Assert.Equal({"A-20%", "E-10%", "G-0%"}, MR.ListLabels.Items.Cast(Of String))
        Assert.Equal(0, Poruke)
    End Sub

    <Fact>
    Public Sub WithoutTheFiscalProcessorTheReceiptOpensWithNoLabelsAndSaysSo()
        Listener.Stop()
        Try
            Dim MR = OtvoriRacun()
            Assert.Empty(MR.LabelHelper)
            Assert.Equal(1, Poruke)
        Finally
            Listener = FiskalniProcesor.Procesor.Start(Port)
        End Try
    End Sub

    <Fact>
    Public Sub MainOpensTheReport()
        Dim M As New Main
        M.Show()
        M.BtnIzvestaj.PerformClick()
        Assert.Single(Forme(Of IzvestajChoice))
    End Sub
End Class
