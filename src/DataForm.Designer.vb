<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DataForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        DataRacuni = New DataGridView()
        CType(DataRacuni, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' DataRacuni
        ' 
        DataRacuni.AllowUserToAddRows = False
        DataRacuni.AllowUserToDeleteRows = False
        DataRacuni.BackgroundColor = SystemColors.Menu
        DataRacuni.Dock = DockStyle.Fill
        DataRacuni.Name = "DataRacuni"
        DataRacuni.ReadOnly = True
        DataRacuni.TabIndex = 0
        ' 
        ' DataForm
        ' 
        AutoScaleDimensions = New SizeF(7F, 16F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(900, 500)
        Controls.Add(DataRacuni)
        Font = New Font("Arial", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Name = "DataForm"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Računi"
        CType(DataRacuni, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents DataRacuni As DataGridView
End Class
