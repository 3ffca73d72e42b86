Imports System.Configuration
Imports System.IO
Imports System.Net
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

''' <summary>
''' The main window: opens the manual receipt and the report, and sends each receipt to the fiscal
''' processor (address "FiskalniProcesor" in the settings).
''' </summary>
Public Class Main

    ' The answer to the last receipt, shown again when a receipt asks for a reprint.
    Private LastOdg As OdgovorModel

    Private Sub BtnRacun_Click(sender As Object, e As EventArgs) Handles BtnRacun.Click
        Dim MR As New ManualniRacun
        MR.Par = Me
        MR.BrRac = NextBrRac()
        MR.LabelHelper = Labels()
        MR.Demo = CBool(ConfigurationManager.AppSettings("Demo"))
        MR.Show()
    End Sub

    Private Sub BtnIzvestaj_Click(sender As Object, e As EventArgs) Handles BtnIzvestaj.Click
        Dim IC As New IzvestajChoice
        IC.Show()
    End Sub

    ''' <summary>
    ''' The number after the receipts already stored in Racuni.
    ''' </summary>
    Private Function NextBrRac() As Integer
        Dim SQL As New SQLControl
        SQL.ExecQuery("SELECT COUNT(*) AS broj FROM Racuni")
        If SQL.Exception <> "" Then
            MsgBox(SQL.Exception)
            Return 1
        End If
        Return SQL.DBDT(0).Item("broj") + 1
    End Function

    ''' <summary>
    ''' The fiscal processor's current labels with their rates, such as "A-20%"; an empty list when
    ''' it can't be reached.
    ''' </summary>
    Private Function Labels() As List(Of String)
        Dim Lista As New List(Of String)
        Try
            Using WC As New WebClient
                Dim Status As JObject = JObject.Parse(WC.DownloadString(ConfigurationManager.AppSettings("FiskalniProcesor") & "/api/v3/status"))
                For Each Stopa As JToken In Status("taxRates")
                    Lista.Add(Stopa("label").ToString & "-" & Stopa("rate").ToString & "%")
                Next
            End Using
        Catch ex As WebException
            MsgBox("Fiskalni procesor nije dostupan: " & ex.Message)
        End Try
        Return Lista
    End Function

    ''' <summary>
    ''' Has the receipt fiscalized, stores it in Racuni and shows its journal. A refusal, or no
    ''' answer, shows the reason and stores nothing. A reprint shows the last journal again.
    ''' </summary>
    Public Sub FromManualRac(Req As ReqToFisk)
        If Req.reprint = 1 Then
            If LastOdg IsNot Nothing Then ShowJournal(LastOdg)
            Return
        End If
        Dim Send As String = JsonConvert.SerializeObject(Req)
        Dim Respond As String
        Try
            Using WC As New WebClient
                WC.Encoding = System.Text.Encoding.UTF8
                WC.Headers(HttpRequestHeader.ContentType) = "application/json"
                Respond = WC.UploadString(ConfigurationManager.AppSettings("FiskalniProcesor") & "/api/v3/invoices", Send)
            End Using
        Catch ex As WebException
            Dim Razlog As String = ex.Message
            If ex.Response IsNot Nothing Then
                Using Reader As New StreamReader(ex.Response.GetResponseStream())
                    Razlog = JObject.Parse(Reader.ReadToEnd())("message").ToString
                End Using
            End If
            MsgBox("Račun nije fiskalizovan: " & Razlog)
            Return
        End Try

        Dim Odg As OdgovorModel = JsonConvert.DeserializeObject(Of OdgovorModel)(Respond)
        Dim SQL As New SQLControl
        SQL.AddParam("@datum", Date.Now)
        SQL.AddParam("@send", Send)
        SQL.AddParam("@respond", Respond)
        SQL.ExecQuery("INSERT INTO Racuni (DATUM, SEND, RESPOND) VALUES (@datum, @send, @respond)")
        If SQL.Exception <> "" Then MsgBox(SQL.Exception)
        LastOdg = Odg
        If Req.print = 1 Then ShowJournal(Odg)
    End Sub

    Private Sub ShowJournal(Odg As OdgovorModel)
        Dim J As New Journal
        J.RacBr = Odg.invoiceNumber
        J.JournalText = Odg.journal
        J.Show()
    End Sub
End Class
