Imports Newtonsoft.Json

''' <summary>
''' The invoice request that the manual receipt hands to the fiscal processor, as SetReq fills it.
''' </summary>
Public Class ReqToFisk
    Public cashier As String
    Public buyerId As String
    Public buyerCostCenterId As String
    Public invoiceType As Integer
    Public transactionType As Integer
    Public referentDocumentNumber As String
    Public referentDocumentDT As String
    Public fromAvans As Double
    Public dateAndTimeOfIssue As String
    Public print As Integer
    Public reprint As Integer
    Public cashBack As Double
    ' Stored in Racuni.SEND and read back by RacunModel under the name "items".
    <JsonProperty("items")>
    Public item As New List(Of art)
    Public payment As New List(Of paymentModel)

    Public Class art
        Public GTIN As String
        Public name As String
        Public unitPrice As Double
        Public quantity As Double
        Public labels As New List(Of String)
        Public totalAmount As Double
    End Class

    Public Class paymentModel
        Public paymentType As Integer
        Public amount As Double
    End Class
End Class
