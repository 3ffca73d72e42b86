<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class IzvestajChoice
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
        Me.components = New System.ComponentModel.Container()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PanelBtns = New System.Windows.Forms.Panel()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.IzvChoice = New System.Windows.Forms.GroupBox()
        Me.RBDatum = New System.Windows.Forms.RadioButton()
        Me.RBDanas = New System.Windows.Forms.RadioButton()
        Me.PanelDatums = New System.Windows.Forms.Panel()
        Me.TxtOdGodina = New System.Windows.Forms.TextBox()
        Me.TxtDoGodina = New System.Windows.Forms.TextBox()
        Me.TxtDoMesec = New System.Windows.Forms.TextBox()
        Me.TxtDoDan = New System.Windows.Forms.TextBox()
        Me.TxtOdMesec = New System.Windows.Forms.TextBox()
        Me.TxtOdDan = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtStatus = New System.Windows.Forms.TextBox()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelTop.SuspendLayout()
        Me.PanelBtns.SuspendLayout()
        Me.IzvChoice.SuspendLayout()
        Me.PanelDatums.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.PanelTop.Controls.Add(Me.Label10)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(298, 60)
        Me.PanelTop.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(93, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(113, 32)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Izveštaj"
        '
        'PanelBtns
        '
        Me.PanelBtns.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.PanelBtns.Controls.Add(Me.BtnClose)
        Me.PanelBtns.Controls.Add(Me.BtnOk)
        Me.PanelBtns.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtns.Location = New System.Drawing.Point(0, 339)
        Me.PanelBtns.Name = "PanelBtns"
        Me.PanelBtns.Size = New System.Drawing.Size(298, 70)
        Me.PanelBtns.TabIndex = 1
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.LightSalmon
        Me.BtnClose.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.BtnClose.FlatAppearance.BorderSize = 2
        Me.BtnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(214, 16)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(58, 33)
        Me.BtnClose.TabIndex = 9
        Me.BtnClose.Text = "X"
        Me.ToolTip.SetToolTip(Me.BtnClose, "Zatvaraj")
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'BtnOk
        '
        Me.BtnOk.BackColor = System.Drawing.Color.GreenYellow
        Me.BtnOk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnOk.FlatAppearance.BorderSize = 2
        Me.BtnOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.BtnOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOk.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(44, 16)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(130, 34)
        Me.BtnOk.TabIndex = 8
        Me.BtnOk.Text = "Uradi izveštaj"
        Me.ToolTip.SetToolTip(Me.BtnOk, "Uradi izveštaj")
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'IzvChoice
        '
        Me.IzvChoice.Controls.Add(Me.RBDatum)
        Me.IzvChoice.Controls.Add(Me.RBDanas)
        Me.IzvChoice.Location = New System.Drawing.Point(12, 66)
        Me.IzvChoice.Name = "IzvChoice"
        Me.IzvChoice.Size = New System.Drawing.Size(275, 67)
        Me.IzvChoice.TabIndex = 1
        Me.IzvChoice.TabStop = False
        Me.IzvChoice.Text = "Tip Izveštaja"
        '
        'RBDatum
        '
        Me.RBDatum.AutoSize = True
        Me.RBDatum.Location = New System.Drawing.Point(166, 26)
        Me.RBDatum.Name = "RBDatum"
        Me.RBDatum.Size = New System.Drawing.Size(73, 22)
        Me.RBDatum.TabIndex = 1
        Me.RBDatum.Text = "Period"
        Me.ToolTip.SetToolTip(Me.RBDatum, "Uradi izveštaj za " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zadati period")
        Me.RBDatum.UseVisualStyleBackColor = True
        '
        'RBDanas
        '
        Me.RBDanas.AutoSize = True
        Me.RBDanas.Checked = True
        Me.RBDanas.Location = New System.Drawing.Point(40, 26)
        Me.RBDanas.Name = "RBDanas"
        Me.RBDanas.Size = New System.Drawing.Size(72, 22)
        Me.RBDanas.TabIndex = 0
        Me.RBDanas.TabStop = True
        Me.RBDanas.Text = "Danas"
        Me.ToolTip.SetToolTip(Me.RBDanas, "Napravi izveštaj" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o danas izdatim računima")
        Me.RBDanas.UseVisualStyleBackColor = True
        '
        'PanelDatums
        '
        Me.PanelDatums.Controls.Add(Me.TxtOdGodina)
        Me.PanelDatums.Controls.Add(Me.TxtDoGodina)
        Me.PanelDatums.Controls.Add(Me.TxtDoMesec)
        Me.PanelDatums.Controls.Add(Me.TxtDoDan)
        Me.PanelDatums.Controls.Add(Me.TxtOdMesec)
        Me.PanelDatums.Controls.Add(Me.TxtOdDan)
        Me.PanelDatums.Controls.Add(Me.Label2)
        Me.PanelDatums.Controls.Add(Me.Label6)
        Me.PanelDatums.Controls.Add(Me.Label4)
        Me.PanelDatums.Controls.Add(Me.Label5)
        Me.PanelDatums.Controls.Add(Me.Label9)
        Me.PanelDatums.Controls.Add(Me.Label8)
        Me.PanelDatums.Controls.Add(Me.Label7)
        Me.PanelDatums.Controls.Add(Me.Label3)
        Me.PanelDatums.Controls.Add(Me.Label1)
        Me.PanelDatums.Location = New System.Drawing.Point(12, 139)
        Me.PanelDatums.Name = "PanelDatums"
        Me.PanelDatums.Size = New System.Drawing.Size(275, 114)
        Me.PanelDatums.TabIndex = 2
        '
        'TxtOdGodina
        '
        Me.TxtOdGodina.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOdGodina.Location = New System.Drawing.Point(181, 21)
        Me.TxtOdGodina.MaxLength = 4
        Me.TxtOdGodina.Name = "TxtOdGodina"
        Me.TxtOdGodina.Size = New System.Drawing.Size(79, 26)
        Me.TxtOdGodina.TabIndex = 4
        '
        'TxtDoGodina
        '
        Me.TxtDoGodina.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDoGodina.Location = New System.Drawing.Point(181, 75)
        Me.TxtDoGodina.MaxLength = 4
        Me.TxtDoGodina.Name = "TxtDoGodina"
        Me.TxtDoGodina.Size = New System.Drawing.Size(79, 26)
        Me.TxtDoGodina.TabIndex = 7
        '
        'TxtDoMesec
        '
        Me.TxtDoMesec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDoMesec.Location = New System.Drawing.Point(118, 75)
        Me.TxtDoMesec.MaxLength = 2
        Me.TxtDoMesec.Name = "TxtDoMesec"
        Me.TxtDoMesec.Size = New System.Drawing.Size(39, 26)
        Me.TxtDoMesec.TabIndex = 6
        '
        'TxtDoDan
        '
        Me.TxtDoDan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDoDan.Location = New System.Drawing.Point(55, 75)
        Me.TxtDoDan.MaxLength = 2
        Me.TxtDoDan.Name = "TxtDoDan"
        Me.TxtDoDan.Size = New System.Drawing.Size(39, 26)
        Me.TxtDoDan.TabIndex = 5
        '
        'TxtOdMesec
        '
        Me.TxtOdMesec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOdMesec.Location = New System.Drawing.Point(118, 21)
        Me.TxtOdMesec.MaxLength = 2
        Me.TxtOdMesec.Name = "TxtOdMesec"
        Me.TxtOdMesec.Size = New System.Drawing.Size(39, 26)
        Me.TxtOdMesec.TabIndex = 3
        '
        'TxtOdDan
        '
        Me.TxtOdDan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOdDan.Location = New System.Drawing.Point(55, 21)
        Me.TxtOdDan.MaxLength = 2
        Me.TxtOdDan.Name = "TxtOdDan"
        Me.TxtOdDan.Size = New System.Drawing.Size(39, 26)
        Me.TxtOdDan.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Do:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(163, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 18)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "/"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(163, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 18)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "/"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(100, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 18)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "/"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(182, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 18)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Godina"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(111, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 18)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Mesec"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(55, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 18)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Dan"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(100, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(12, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "/"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Od:"
        '
        'TxtStatus
        '
        Me.TxtStatus.BackColor = System.Drawing.SystemColors.Window
        Me.TxtStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtStatus.Location = New System.Drawing.Point(12, 259)
        Me.TxtStatus.Multiline = True
        Me.TxtStatus.Name = "TxtStatus"
        Me.TxtStatus.ReadOnly = True
        Me.TxtStatus.Size = New System.Drawing.Size(275, 74)
        Me.TxtStatus.TabIndex = 3
        Me.TxtStatus.TabStop = False
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'IzvestajChoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(298, 409)
        Me.Controls.Add(Me.TxtStatus)
        Me.Controls.Add(Me.PanelDatums)
        Me.Controls.Add(Me.IzvChoice)
        Me.Controls.Add(Me.PanelBtns)
        Me.Controls.Add(Me.PanelTop)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IzvestajChoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Izveštaj"
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.PanelBtns.ResumeLayout(False)
        Me.IzvChoice.ResumeLayout(False)
        Me.IzvChoice.PerformLayout()
        Me.PanelDatums.ResumeLayout(False)
        Me.PanelDatums.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelTop As Panel
    Friend WithEvents PanelBtns As Panel
    Friend WithEvents IzvChoice As GroupBox
    Friend WithEvents RBDatum As RadioButton
    Friend WithEvents RBDanas As RadioButton
    Friend WithEvents PanelDatums As Panel
    Friend WithEvents TxtOdGodina As TextBox
    Friend WithEvents TxtDoGodina As TextBox
    Friend WithEvents TxtDoMesec As TextBox
    Friend WithEvents TxtDoDan As TextBox
    Friend WithEvents TxtOdMesec As TextBox
    Friend WithEvents TxtOdDan As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents BtnClose As Button
    Friend WithEvents BtnOk As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TxtStatus As TextBox
    Friend WithEvents ToolTip As ToolTip
End Class
