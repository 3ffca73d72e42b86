<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Journal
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
        RT = New RichTextBox()
        BtnClose = New Button()
        SuspendLayout()
        ' 
        ' RT
        ' 
        RT.BorderStyle = BorderStyle.FixedSingle
        RT.Location = New Point(12, 12)
        RT.Name = "RT"
        RT.ReadOnly = True
        RT.Size = New Size(269, 574)
        RT.TabIndex = 0
        RT.TabStop = False
        RT.Text = ""
        ' 
        ' BtnClose
        ' 
        BtnClose.BackColor = Color.LightSalmon
        BtnClose.FlatAppearance.BorderColor = Color.Red
        BtnClose.FlatStyle = FlatStyle.Flat
        BtnClose.Font = New Font("Arial", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        BtnClose.Location = New Point(114, 592)
        BtnClose.Name = "BtnClose"
        BtnClose.Size = New Size(66, 24)
        BtnClose.TabIndex = 1
        BtnClose.Text = "X"
        BtnClose.UseVisualStyleBackColor = False
        ' 
        ' Journal
        ' 
        AutoScaleDimensions = New SizeF(6F, 14F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.Window
        ClientSize = New Size(294, 628)
        Controls.Add(BtnClose)
        Controls.Add(RT)
        Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        FormBorderStyle = FormBorderStyle.FixedSingle
        MaximizeBox = False
        MinimizeBox = False
        Name = "Journal"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Journal"
        ResumeLayout(False)
    End Sub

    Friend WithEvents RT As RichTextBox
    Friend WithEvents BtnClose As Button
End Class
