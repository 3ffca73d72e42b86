' Fills a local report viewer from four lists and a set of totals that the caller must assign to
' the public fields before showing the form. On load it binds the lists, passes the totals as text
' parameters, then refreshes the viewer.
Imports Microsoft.Reporting.WinForms

Public Class IzvestajReport

    Public IzlazList As List(Of RacIzvModel)
    Public StornoList As List(Of RacIzvModel)
    Public UplataTips As List(Of RacIzvPayModel)
    Public RefundTips As List(Of RacIzvPayModel)

    Public IzlUkup As Double
    Public IzlPDV As Double
    Public StornUkup As Double
    Public StornPDV As Double
    Public Promet As Double
    Public PrometPDV As Double
    Public DoDate As String
    Public OdDate As String
    Public Pazar As Double


    ''' <summary>
    ''' Each data source name has to match a dataset name in the report definition, or the viewer
    ''' cannot bind that list.
    ''' </summary>
    Private Sub IzvestajReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ReportViewer.LocalReport.DataSources.Add(New ReportDataSource("IzlazUkup", IzlazList))

        Me.ReportViewer.LocalReport.DataSources.Add(New ReportDataSource("RefunUkup", StornoList))

        Me.ReportViewer.LocalReport.DataSources.Add(New ReportDataSource("IzlazTip", UplataTips))

        Me.ReportViewer.LocalReport.DataSources.Add(New ReportDataSource("StornoTip", RefundTips))

        ' The "n" format adds group separators and two decimals in the current culture, so 1234.5
        ' becomes "1,234.50" under en-US. Only the last three values get an " RSD" suffix.
        Dim repPar() As ReportParameter = {New ReportParameter("OdDate", OdDate), New ReportParameter("DoDate", DoDate), New ReportParameter("IzUkup", IzlUkup.ToString("n")), New ReportParameter("IzUkupPDV", IzlPDV.ToString("n")), New ReportParameter("StornUkup", StornUkup.ToString("n")), New ReportParameter("StornPDV", StornPDV.ToString("n")), New ReportParameter("PrometUkup", Promet.ToString("n") & " RSD"), New ReportParameter("PrometPDV", PrometPDV.ToString("n") & " RSD"), New ReportParameter("Pazar", Pazar.ToString("n") & " RSD")}
        Me.ReportViewer.LocalReport.SetParameters(repPar)
        Me.ReportViewer.RefreshReport()

    End Sub


    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()

    End Sub

End Class
