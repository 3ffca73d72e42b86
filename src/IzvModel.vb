''' <summary>
''' One stored receipt for the report: the request (Racuni.SEND) and the fiscal processor's answer
''' (Racuni.RESPOND).
''' </summary>
Public Class IzvModel
    Public Rac As RacunModel
    Public Odg As OdgovorModel
End Class

Public Enum TT
    Sale = 0
    Refund = 1
End Enum

Public Enum IT
    Normal = 0
    ProForma = 1
    Copy = 2
    Training = 3
    Advance = 4
End Enum

''' <summary>
''' The stored request, read back from the JSON of ReqToFisk.
''' </summary>
Public Class RacunModel
    Public transactionType As TT
    Public invoiceType As IT
    Public referentDocumentNumber As String
    Public referentDocumentDT As String
    Public items As New List(Of ReqToFisk.art)
    Public payment As New List(Of ReqToFisk.paymentModel)
End Class

''' <summary>
''' The fiscal processor's answer to an invoice request.
''' </summary>
Public Class OdgovorModel
    Public invoiceNumber As String
    Public taxItems As New List(Of taxItem)
    Public journal As String

    Public Class taxItem
        Public label As String
        Public rate As Double
        Public amount As Double
    End Class
End Class

''' <summary>
''' A line of the report's article tables; the report binds these properties by name.
''' </summary>
Public Class RacIzvModel
    Public Property Sifra As String
    Public Property NazivArtikla As String
    Public Property Kolicina As Double
    Public Property Ukup As Double
    Public Property Vrednost As Double
End Class

''' <summary>
''' A line of the report's payment tables.
''' </summary>
Public Class RacIzvPayModel
    Public Property IdPay As Integer
    Public Property UkupPay As Double
    Public Property NazivPay As String
End Class
