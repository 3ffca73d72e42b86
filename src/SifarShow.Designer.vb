<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SifarShow
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        TxtTrazi = New TextBox()
        DataSifar = New DataGridView()
        CType(DataSifar, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' TxtTrazi
        ' 
        TxtTrazi.BorderStyle = BorderStyle.FixedSingle
        TxtTrazi.Location = New Point(12, 12)
        TxtTrazi.Name = "TxtTrazi"
        TxtTrazi.Size = New Size(560, 22)
        TxtTrazi.TabIndex = 0
        ' 
        ' DataSifar
        ' 
        DataSifar.AllowUserToAddRows = False
        DataSifar.AllowUserToDeleteRows = False
        DataSifar.BackgroundColor = SystemColors.Menu
        DataSifar.Location = New Point(12, 40)
        DataSifar.MultiSelect = False
        DataSifar.Name = "DataSifar"
        DataSifar.ReadOnly = True
        DataSifar.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataSifar.Size = New Size(560, 360)
        DataSifar.TabIndex = 1
        ' 
        ' SifarShow
        ' 
        AutoScaleDimensions = New SizeF(7F, 16F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.GradientInactiveCaption
        ClientSize = New Size(584, 412)
        Controls.Add(DataSifar)
        Controls.Add(TxtTrazi)
        Font = New Font("Arial", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        FormBorderStyle = FormBorderStyle.FixedSingle
        Name = "SifarShow"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Artikli"
        CType(DataSifar, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TxtTrazi As TextBox
    Friend WithEvents DataSifar As DataGridView
End Class
