<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        BtnRacun = New Button()
        BtnIzvestaj = New Button()
        SuspendLayout()
        ' 
        ' BtnRacun
        ' 
        BtnRacun.BackColor = Color.LightGreen
        BtnRacun.FlatAppearance.BorderColor = Color.Green
        BtnRacun.FlatStyle = FlatStyle.Flat
        BtnRacun.Location = New Point(12, 12)
        BtnRacun.Name = "BtnRacun"
        BtnRacun.Size = New Size(200, 40)
        BtnRacun.TabIndex = 0
        BtnRacun.Text = "Račun"
        BtnRacun.UseVisualStyleBackColor = False
        ' 
        ' BtnIzvestaj
        ' 
        BtnIzvestaj.BackColor = Color.PaleGreen
        BtnIzvestaj.FlatAppearance.BorderColor = Color.Green
        BtnIzvestaj.FlatStyle = FlatStyle.Flat
        BtnIzvestaj.Location = New Point(12, 58)
        BtnIzvestaj.Name = "BtnIzvestaj"
        BtnIzvestaj.Size = New Size(200, 40)
        BtnIzvestaj.TabIndex = 1
        BtnIzvestaj.Text = "Izveštaj"
        BtnIzvestaj.UseVisualStyleBackColor = False
        ' 
        ' Main
        ' 
        AutoScaleDimensions = New SizeF(7F, 16F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.GradientInactiveCaption
        ClientSize = New Size(224, 110)
        Controls.Add(BtnRacun)
        Controls.Add(BtnIzvestaj)
        Font = New Font("Arial", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        FormBorderStyle = FormBorderStyle.FixedSingle
        MaximizeBox = False
        Name = "Main"
        StartPosition = FormStartPosition.CenterScreen
        Text = "ValriNix"
        ResumeLayout(False)
    End Sub

    Friend WithEvents BtnRacun As Button
    Friend WithEvents BtnIzvestaj As Button
End Class
