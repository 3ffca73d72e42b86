<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class IzvestajReport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        BtnClose = New Button()
        ReportViewer = New Microsoft.Reporting.WinForms.ReportViewer()
        SuspendLayout()
        ' 
        ' BtnClose
        ' 
        BtnClose.BackColor = Color.Salmon
        BtnClose.FlatAppearance.BorderColor = Color.OrangeRed
        BtnClose.FlatStyle = FlatStyle.Flat
        BtnClose.Font = New Font("Arial", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnClose.Location = New Point(760, 737)
        BtnClose.Name = "BtnClose"
        BtnClose.Size = New Size(52, 29)
        BtnClose.TabIndex = 0
        BtnClose.Text = "X"
        BtnClose.UseVisualStyleBackColor = False
        ' 
        ' ReportViewer
        ' 
        ReportViewer.LocalReport.ReportEmbeddedResource = "ValriNix.Izvestaj.rdlc"
        ReportViewer.Location = New Point(12, 12)
        ReportViewer.Name = "ReportViewer"
        ReportViewer.ServerReport.BearerToken = Nothing
        ReportViewer.Size = New Size(814, 719)
        ReportViewer.TabIndex = 1
        ' 
        ' IzvestajReport
        ' 
        AutoScaleDimensions = New SizeF(7F, 16F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.Window
        ClientSize = New Size(838, 778)
        Controls.Add(ReportViewer)
        Controls.Add(BtnClose)
        Font = New Font("Arial", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        FormBorderStyle = FormBorderStyle.FixedSingle
        Margin = New Padding(3, 4, 3, 4)
        MaximizeBox = False
        MinimizeBox = False
        Name = "IzvestajReport"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Izveštaj Report"
        ResumeLayout(False)
    End Sub
    Friend WithEvents BtnClose As Button
    Friend WithEvents ReportViewer As Microsoft.Reporting.WinForms.ReportViewer
End Class
