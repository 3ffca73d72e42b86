' FiskalniProcesor: a stand-in for the fiscal processor (L-PFR, a device/service that signs
' invoices). It listens on 127.0.0.1 on the port given on its command line and answers the
' status and invoice calls of ValriNix. It is not the real device: nothing is signed here.

Public Class Procesor

    ' Its own rate table: label -> rate in %.
    Private Shared ReadOnly Stope As New Dictionary(Of String, Double) From {
        {"A", 20.0}, {"E", 10.0}, {"G", 0.0}}

    Private Shared Brojac As Integer = 0
    Private Const Sirina As Integer = 40

    Public Shared Function Start(port As Integer) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim nit As New Threading.Thread(Sub() Slusaj(listener))
        nit.IsBackground = True
        nit.Start()
        Return listener
    End Function

    Private Shared Sub Slusaj(listener As HttpListener)
        Do While listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch
                Exit Do ' the listener was stopped
            End Try
            Try
                Obradi(ctx)
            Catch ex As Exception
                Try
                    Posalji(ctx, 500, Greska(ex.Message))
                Catch
                End Try
            End Try
        Loop
    End Sub

    Private Shared Sub Obradi(ctx As HttpListenerContext)
        Dim putanja = ctx.Request.Url.AbsolutePath
        Dim metod = ctx.Request.HttpMethod
        If metod = "GET" AndAlso putanja = "/api/v3/status" Then
            Posalji(ctx, 200, Status())
        ElseIf metod = "POST" AndAlso putanja = "/api/v3/invoices" Then
            Dim telo As String
            Using r As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                telo = r.ReadToEnd()
            End Using
            Dim kod As Integer = 200
            Dim odgovor = Racun(telo, kod)
            Posalji(ctx, kod, odgovor)
        Else
            Posalji(ctx, 404, Greska("Nije pronađeno: " & putanja))
        End If
    End Sub

    Private Shared Function Status() As JObject
        Dim niz As New JArray()
        For Each par In Stope
            niz.Add(New JObject(New JProperty("label", par.Key), New JProperty("rate", par.Value)))
        Next
        Return New JObject(New JProperty("taxRates", niz))
    End Function

    ' Works out the invoice; on a refusal sets kod to 400 and returns {"message": ...}.
    Private Shared Function Racun(telo As String, ByRef kod As Integer) As JObject
        Dim req As JObject
        Try
            ' DateParseHandling.None: date strings (referentDocumentDT) stay as they were sent.
            req = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JObject)(telo,
                New Newtonsoft.Json.JsonSerializerSettings With {.DateParseHandling = Newtonsoft.Json.DateParseHandling.None})
        Catch ex As Exception
            req = Nothing
        End Try
        If req Is Nothing Then
            kod = 400
            Return Greska("Neispravan JSON zahtev.")
        End If

        Dim items = TryCast(req("items"), JArray)
        If items Is Nothing OrElse items.Count = 0 Then
            kod = 400
            Return Greska("Račun nema nijedan artikal.")
        End If

        ' Sum of totalAmount per label, and the whole total.
        Dim poOznaci As New Dictionary(Of String, Double)
        Dim ukupno As Double = 0
        For Each it As JObject In items
            Dim labels = TryCast(it("labels"), JArray)
            If labels Is Nothing OrElse labels.Count = 0 Then
                kod = 400
                Return Greska("Artikal '" & it.Value(Of String)("name") & "' nema poresku oznaku.")
            End If
            Dim iznos = Broj(it, "totalAmount")
            For Each l In labels
                Dim oznaka = l.Value(Of String)()
                If Not Stope.ContainsKey(oznaka) Then
                    kod = 400
                    Return Greska("Nepoznata poreska oznaka: " & oznaka)
                End If
                If poOznaci.ContainsKey(oznaka) Then
                    poOznaci(oznaka) += iznos
                Else
                    poOznaci(oznaka) = iznos
                End If
            Next
            ukupno += iznos
        Next

        Dim taxItems As New JArray()
        For Each par In Stope
            If poOznaci.ContainsKey(par.Key) Then
                Dim porez = Math.Round(poOznaci(par.Key) * par.Value / (100 + par.Value), 2)
                taxItems.Add(New JObject(New JProperty("label", par.Key),
                                         New JProperty("rate", par.Value),
                                         New JProperty("amount", porez)))
            End If
        Next

        Dim sada = Date.Now
        Dim rb = Threading.Interlocked.Increment(Brojac)
        Dim brojRacuna = "VNXPFR01-VNXPFR01-" & sada.ToString("yyyyMMddHHmmssfff", CultureInfo.InvariantCulture) & "-" & rb
        Dim vreme = sada.ToString("yyyy-MM-ddTHH:mm:ss.fff", CultureInfo.InvariantCulture)
        ukupno = Math.Round(ukupno, 2)

        Return New JObject(
            New JProperty("invoiceNumber", brojRacuna),
            New JProperty("sdcDateTime", vreme),
            New JProperty("totalAmount", ukupno),
            New JProperty("taxItems", taxItems),
            New JProperty("journal", Zurnal(req, items, ukupno, taxItems, brojRacuna, vreme)))
    End Function

    Private Shared Function Zurnal(req As JObject, items As JArray, ukupno As Double,
                                   taxItems As JArray, brojRacuna As String, vreme As String) As String
        Dim vrste = {"PROMET", "PREDRAČUN", "KOPIJA", "OBUKA", "AVANS"}
        Dim transakcije = {"PRODAJA", "REFUNDACIJA"}
        Dim placanja = {"Drugo bezgotovinsko", "Gotovina", "Platna kartica", "Ček",
                        "Prenos na račun", "Vaučer", "Instant plaćanje"}
        Dim dupla = New String("="c, Sirina)
        Dim crta = New String("-"c, Sirina)

        Dim sb As New StringBuilder()
        sb.AppendLine(dupla)
        Dim naslov = Naziv(vrste, CInt(Broj(req, "invoiceType"))) & " " &
                     Naziv(transakcije, CInt(Broj(req, "transactionType")))
        sb.AppendLine(naslov.PadLeft((Sirina + naslov.Length) \ 2))
        sb.AppendLine(dupla)
        sb.AppendLine(Red("Kasir:", req.Value(Of String)("cashier")))
        Dim kupac = req.Value(Of String)("buyerId")
        If Not String.IsNullOrWhiteSpace(kupac) Then sb.AppendLine(Red("ID kupca:", kupac))
        Dim mesto = req.Value(Of String)("buyerCostCenterId")
        If Not String.IsNullOrWhiteSpace(mesto) Then sb.AppendLine(Red("Opcioni ID kupca:", mesto))
        Dim refBroj = req.Value(Of String)("referentDocumentNumber")
        If Not String.IsNullOrWhiteSpace(refBroj) Then sb.AppendLine(Red("Ref. broj:", refBroj))
        Dim refVreme = req.Value(Of String)("referentDocumentDT")
        If Not String.IsNullOrWhiteSpace(refVreme) Then sb.AppendLine(Red("Ref. vreme:", refVreme))

        sb.AppendLine(crta)
        sb.AppendLine("Artikli")
        sb.AppendLine(crta)
        For Each it As JObject In items
            Dim oznake = String.Join(", ", it("labels").Values(Of String)())
            sb.AppendLine(it.Value(Of String)("name"))
            sb.AppendLine(Red("  " & Iznos(Broj(it, "unitPrice")) & " x " & Iznos(Broj(it, "quantity")) & " =",
                              Iznos(Broj(it, "totalAmount")) & " (" & oznake & ")"))
        Next
        sb.AppendLine(crta)
        sb.AppendLine(Red("Ukupan iznos:", Iznos(ukupno)))
        Dim payment = TryCast(req("payment"), JArray)
        If payment IsNot Nothing Then
            For Each p As JObject In payment
                sb.AppendLine(Red(Naziv(placanja, CInt(Broj(p, "paymentType"))) & ":", Iznos(Broj(p, "amount"))))
            Next
        End If
        Dim kusur = Broj(req, "cashBack")
        If kusur > 0 Then sb.AppendLine(Red("Povraćaj:", Iznos(kusur)))
        Dim avans = Broj(req, "fromAvans")
        If avans > 0 Then sb.AppendLine(Red("Plaćeno avansom:", Iznos(avans)))

        sb.AppendLine(crta)
        sb.AppendLine(Red("Oznaka  Stopa", "Porez"))
        For Each t As JObject In taxItems
            sb.AppendLine(Red(t.Value(Of String)("label") & "       " & Iznos(Broj(t, "rate")) & "%",
                              Iznos(Broj(t, "amount"))))
        Next
        sb.AppendLine(crta)
        sb.AppendLine(Red("PFR vreme:", vreme))
        sb.AppendLine(Red("PFR broj računa:", brojRacuna))
        sb.AppendLine(dupla)
        Return sb.ToString()
    End Function

    ' A line with the text on the left and the value on the right, Sirina wide.
    Private Shared Function Red(levo As String, desno As String) As String
        If levo.Length + desno.Length + 1 > Sirina Then Return levo & " " & desno
        Return levo & desno.PadLeft(Sirina - levo.Length)
    End Function

    Private Shared Function Naziv(nazivi As String(), kod As Integer) As String
        If kod >= 0 AndAlso kod < nazivi.Length Then Return nazivi(kod)
        Return kod.ToString()
    End Function

    ' A number from the JSON (invariant culture); 0 when missing or null.
    Private Shared Function Broj(o As JObject, ime As String) As Double
        Dim t = o(ime)
        If t Is Nothing OrElse t.Type = JTokenType.Null Then Return 0
        Return t.Value(Of Double)()
    End Function

    Private Shared Function Iznos(d As Double) As String
        Return d.ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Greska(poruka As String) As JObject
        Return New JObject(New JProperty("message", poruka))
    End Function

    Private Shared Sub Posalji(ctx As HttpListenerContext, kod As Integer, json As JObject)
        Dim bajtovi = Encoding.UTF8.GetBytes(json.ToString(Newtonsoft.Json.Formatting.None))
        ctx.Response.StatusCode = kod
        ctx.Response.ContentType = "application/json; charset=utf-8"
        ctx.Response.ContentLength64 = bajtovi.Length
        ctx.Response.OutputStream.Write(bajtovi, 0, bajtovi.Length)
        ctx.Response.OutputStream.Close()
    End Sub

End Class

Module Program

    Sub Main(args As String())
        Dim port = CInt(args(0))
        Procesor.Start(port)
        Console.WriteLine("FiskalniProcesor (zamena za L-PFR) slusa na http://127.0.0.1:" & port & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
