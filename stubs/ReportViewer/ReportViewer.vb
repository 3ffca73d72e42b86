' A stand-in for the ReportViewer WinForms control (Microsoft.Reporting.WinForms).
' It shows a local report's parameters and data as text; it is not the real renderer.
' It has only the members that ValriNix calls. The classes sit in the root namespace,
' Microsoft.Reporting.WinForms.

''' <summary>The control: one read-only text box that shows the rendered text.</summary>
Public Class ReportViewer
    Inherits UserControl

    Private ReadOnly Output As New TextBox()

    Public ReadOnly Property LocalReport As New LocalReport()
    Public ReadOnly Property ServerReport As New ServerReport()

    Public Sub New()
        Output.Multiline = True
        Output.ReadOnly = True
        Output.ScrollBars = ScrollBars.Both
        Output.WordWrap = False
        Output.Dock = DockStyle.Fill
        Controls.Add(Output)
    End Sub

    Public Sub RefreshReport()
        Output.Text = LocalReport.Render()
    End Sub
End Class

''' <summary>A report read from an .rdlc embedded in one of the loaded assemblies.</summary>
Public Class LocalReport

    Public Property ReportEmbeddedResource As String
    Public ReadOnly Property DataSources As New System.Collections.ObjectModel.Collection(Of ReportDataSource)

    Private ReadOnly Values As New Dictionary(Of String, String)

    Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
        Dim declared = ParameterNames(LoadDefinition())
        For Each p In parameters
            If Not declared.Contains(p.Name) Then
                Throw New ArgumentException("An attempt was made to set a report parameter '" & p.Name &
                                            "' that is not defined in this report.")
            End If
            Values(p.Name) = p.Value
        Next
    End Sub

    ''' <summary>The text that the viewer shows: the parameters, then each dataset's rows.</summary>
    Friend Function Render() As String
        Dim report = LoadDefinition()
        If report Is Nothing Then
            Return "The report definition '" & ReportEmbeddedResource & "' was not found."
        End If
        Dim ns = report.Name.Namespace
        Dim dataSets = report.Elements(ns + "DataSets").Elements(ns + "DataSet").ToList()

        ' The real control shows only an error when a dataset has no data source.
        For Each ds In dataSets
            If FindSource(ds.@Name) Is Nothing Then
                Return "A data source instance has not been supplied for the data source '" & ds.@Name & "'."
            End If
        Next

        Dim lines As New List(Of String)
        For Each name In ParameterNames(report)
            Dim value As String = Nothing
            Values.TryGetValue(name, value)
            lines.Add(name & ": " & value)
        Next

        For Each ds In dataSets
            Dim fields = ds.Elements(ns + "Fields").Elements(ns + "Field").ToList()
            lines.Add("")
            lines.Add(ds.@Name)
            lines.Add(String.Join(" | ", fields.Select(Function(f) f.@Name)))
            Dim items = TryCast(FindSource(ds.@Name).Value, IEnumerable)
            If items Is Nothing Then Continue For
            For Each item In items
                Dim cells As New List(Of String)
                Dim errorLine As String = Nothing
                For Each f In fields
                    Dim prop = item.GetType().GetProperty(f.Element(ns + "DataField").Value)
                    If prop Is Nothing Then
                        errorLine = "#Error: the field '" & f.@Name & "' names the property '" &
                                    f.Element(ns + "DataField").Value & "', which " & item.GetType().FullName & " does not have."
                        Exit For
                    End If
                    cells.Add(Convert.ToString(prop.GetValue(item, Nothing)))
                Next
                lines.Add(If(errorLine, String.Join(" | ", cells)))
            Next
        Next
        Return String.Join(vbCrLf, lines)
    End Function

    Private Function FindSource(name As String) As ReportDataSource
        Return DataSources.FirstOrDefault(Function(s) s.Name = name)
    End Function

    Private Shared Function ParameterNames(report As XElement) As List(Of String)
        If report Is Nothing Then Return New List(Of String)
        Dim ns = report.Name.Namespace
        Return report.Elements(ns + "ReportParameters").Elements(ns + "ReportParameter").
            Select(Function(p) p.@Name).ToList()
    End Function

    ''' <summary>The root element of the embedded .rdlc, or Nothing when no assembly has it.</summary>
    Private Function LoadDefinition() As XElement
        For Each asm In AppDomain.CurrentDomain.GetAssemblies()
            If asm.IsDynamic Then Continue For
            If asm.GetManifestResourceNames().Contains(ReportEmbeddedResource) Then
                Using stream = asm.GetManifestResourceStream(ReportEmbeddedResource)
                    Return XElement.Load(stream)
                End Using
            End If
        Next
        Return Nothing
    End Function
End Class

Public Class ServerReport
    Public Property BearerToken As String
End Class

Public Class ReportDataSource
    Public Property Name As String
    Public Property Value As Object

    Public Sub New(name As String, value As Object)
        Me.Name = name
        Me.Value = value
    End Sub
End Class

Public Class ReportParameter
    Public Property Name As String
    Public Property Value As String

    Public Sub New(name As String, value As String)
        Me.Name = name
        Me.Value = value
    End Sub
End Class
