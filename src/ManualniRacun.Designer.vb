<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ManualniRacun
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtBrRac As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtNazivRadnika As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtBrKasa As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtKupacId As System.Windows.Forms.TextBox
    Friend WithEvents CBIdSifra As System.Windows.Forms.ComboBox
    Friend WithEvents CBIdDoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtKupacDoc As System.Windows.Forms.TextBox
    Friend WithEvents GroupKupac As System.Windows.Forms.GroupBox
    Friend WithEvents GroupInvType As System.Windows.Forms.GroupBox
    Friend WithEvents RBAvans As System.Windows.Forms.RadioButton
    Friend WithEvents RBKopija As System.Windows.Forms.RadioButton
    Friend WithEvents RBObuka As System.Windows.Forms.RadioButton
    Friend WithEvents RBPred As System.Windows.Forms.RadioButton
    Friend WithEvents RBPromet As System.Windows.Forms.RadioButton
    Friend WithEvents GroupTransType As System.Windows.Forms.GroupBox
    Friend WithEvents RBRefund As System.Windows.Forms.RadioButton
    Friend WithEvents RBProdaja As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtRefDocBr As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtRefDocDt As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupItem As System.Windows.Forms.GroupBox
    Friend WithEvents DataArtikla As System.Windows.Forms.DataGridView
    Friend WithEvents TxtJcena As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtNaziv As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtBarkod As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BtnDelArt As System.Windows.Forms.Button
    Friend WithEvents BtnAddArt As System.Windows.Forms.Button
    Friend WithEvents TxtLabels As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Txtkol As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupNaplata As System.Windows.Forms.GroupBox
    Friend WithEvents CheckGotovina As System.Windows.Forms.CheckBox
    Friend WithEvents TxtGotovina As System.Windows.Forms.TextBox
    Friend WithEvents CheckDrugi As System.Windows.Forms.CheckBox
    Friend WithEvents CheckInstant As System.Windows.Forms.CheckBox
    Friend WithEvents CheckCek As System.Windows.Forms.CheckBox
    Friend WithEvents CheckKartica As System.Windows.Forms.CheckBox
    Friend WithEvents CheckVoucer As System.Windows.Forms.CheckBox
    Friend WithEvents CheckVirman As System.Windows.Forms.CheckBox
    Friend WithEvents TxtDrugi As System.Windows.Forms.TextBox
    Friend WithEvents TxtInstant As System.Windows.Forms.TextBox
    Friend WithEvents TxtCek As System.Windows.Forms.TextBox
    Friend WithEvents TxtKartica As System.Windows.Forms.TextBox
    Friend WithEvents TxtVoucer As System.Windows.Forms.TextBox
    Friend WithEvents TxtVirman As System.Windows.Forms.TextBox
    Friend WithEvents TxtUkupNapl As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents BtnNaplati As System.Windows.Forms.Button
    Friend WithEvents BtnReset As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents CheckAvans As System.Windows.Forms.CheckBox
    Friend WithEvents TxtAvans As System.Windows.Forms.TextBox
    Friend WithEvents BarCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents naz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Jcen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lab As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ListLabels As System.Windows.Forms.ListBox
    Friend WithEvents BtnArtikli As System.Windows.Forms.Button
    Friend WithEvents DataArts As System.Windows.Forms.DataGridView
    Friend WithEvents MidlDatabaseDataSet As ValriNix.MidlDatabaseDataSet
    Friend WithEvents SifarBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SifarTableAdapter As ValriNix.MidlDatabaseDataSetTableAdapters.SifarTableAdapter
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GtinDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NazivDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JmereDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JcenaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpisDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtJmere As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents BtnDodajOzn As System.Windows.Forms.Button
    Friend WithEvents BtnBrisiOzn As System.Windows.Forms.Button
    Friend WithEvents BtnAddDrugi As System.Windows.Forms.Button
    Friend WithEvents BtnAddVou As System.Windows.Forms.Button
    Friend WithEvents BtnAddVir As System.Windows.Forms.Button
    Friend WithEvents BtnAddGot As System.Windows.Forms.Button
    Friend WithEvents BtnAddInst As System.Windows.Forms.Button
    Friend WithEvents BtnAddCek As System.Windows.Forms.Button
    Friend WithEvents BtnAddKart As System.Windows.Forms.Button
    Friend WithEvents TxtDatAvans As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BtnRacuni As System.Windows.Forms.Button
    Friend WithEvents Txthelp As System.Windows.Forms.TextBox

    Public Par As Main
    Public BrRac As Integer
    Private separator As String
    Private Req As ReqToFisk
    Public AktLabel As String
    Public LabelHelper As List(Of String)
    Public Demo As Boolean

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ManualniRacun))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtBrRac = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtNazivRadnika = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtBrKasa = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtKupacId = New System.Windows.Forms.TextBox()
        Me.CBIdSifra = New System.Windows.Forms.ComboBox()
        Me.CBIdDoc = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtKupacDoc = New System.Windows.Forms.TextBox()
        Me.GroupKupac = New System.Windows.Forms.GroupBox()
        Me.GroupInvType = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtDatAvans = New System.Windows.Forms.TextBox()
        Me.RBAvans = New System.Windows.Forms.RadioButton()
        Me.RBKopija = New System.Windows.Forms.RadioButton()
        Me.RBObuka = New System.Windows.Forms.RadioButton()
        Me.RBPred = New System.Windows.Forms.RadioButton()
        Me.RBPromet = New System.Windows.Forms.RadioButton()
        Me.GroupTransType = New System.Windows.Forms.GroupBox()
        Me.RBRefund = New System.Windows.Forms.RadioButton()
        Me.RBProdaja = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtRefDocBr = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtRefDocDt = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupItem = New System.Windows.Forms.GroupBox()
        Me.BtnDodajOzn = New System.Windows.Forms.Button()
        Me.BtnBrisiOzn = New System.Windows.Forms.Button()
        Me.TxtJmere = New System.Windows.Forms.TextBox()
        Me.BtnArtikli = New System.Windows.Forms.Button()
        Me.ListLabels = New System.Windows.Forms.ListBox()
        Me.TxtUkupNapl = New System.Windows.Forms.TextBox()
        Me.BtnDelArt = New System.Windows.Forms.Button()
        Me.BtnAddArt = New System.Windows.Forms.Button()
        Me.DataArtikla = New System.Windows.Forms.DataGridView()
        Me.BarCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.naz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Jcen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lab = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TxtLabels = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txtkol = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtJcena = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtNaziv = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtBarkod = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupNaplata = New System.Windows.Forms.GroupBox()
        Me.BtnAddDrugi = New System.Windows.Forms.Button()
        Me.BtnAddVou = New System.Windows.Forms.Button()
        Me.BtnAddVir = New System.Windows.Forms.Button()
        Me.BtnAddInst = New System.Windows.Forms.Button()
        Me.BtnAddCek = New System.Windows.Forms.Button()
        Me.BtnAddKart = New System.Windows.Forms.Button()
        Me.BtnAddGot = New System.Windows.Forms.Button()
        Me.CheckDrugi = New System.Windows.Forms.CheckBox()
        Me.CheckInstant = New System.Windows.Forms.CheckBox()
        Me.CheckCek = New System.Windows.Forms.CheckBox()
        Me.CheckKartica = New System.Windows.Forms.CheckBox()
        Me.CheckVoucer = New System.Windows.Forms.CheckBox()
        Me.CheckVirman = New System.Windows.Forms.CheckBox()
        Me.CheckGotovina = New System.Windows.Forms.CheckBox()
        Me.TxtDrugi = New System.Windows.Forms.TextBox()
        Me.TxtInstant = New System.Windows.Forms.TextBox()
        Me.TxtCek = New System.Windows.Forms.TextBox()
        Me.TxtKartica = New System.Windows.Forms.TextBox()
        Me.TxtVoucer = New System.Windows.Forms.TextBox()
        Me.TxtVirman = New System.Windows.Forms.TextBox()
        Me.TxtGotovina = New System.Windows.Forms.TextBox()
        Me.CheckAvans = New System.Windows.Forms.CheckBox()
        Me.TxtAvans = New System.Windows.Forms.TextBox()
        Me.BtnNaplati = New System.Windows.Forms.Button()
        Me.BtnReset = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnRacuni = New System.Windows.Forms.Button()
        Me.Txthelp = New System.Windows.Forms.TextBox()
        Me.DataArts = New System.Windows.Forms.DataGridView()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GtinDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NazivDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JmereDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JcenaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OpisDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SifarBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MidlDatabaseDataSet = New ValriNix.MidlDatabaseDataSet()
        Me.SifarTableAdapter = New ValriNix.MidlDatabaseDataSetTableAdapters.SifarTableAdapter()
        Me.GroupKupac.SuspendLayout()
        Me.GroupInvType.SuspendLayout()
        Me.GroupTransType.SuspendLayout()
        Me.GroupItem.SuspendLayout()
        CType(Me.DataArtikla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupNaplata.SuspendLayout()
        CType(Me.DataArts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SifarBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MidlDatabaseDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Broj računa:"
        '
        'TxtBrRac
        '
        Me.TxtBrRac.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TxtBrRac.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBrRac.Location = New System.Drawing.Point(97, 10)
        Me.TxtBrRac.Name = "TxtBrRac"
        Me.TxtBrRac.Size = New System.Drawing.Size(79, 22)
        Me.TxtBrRac.TabIndex = 0
        Me.TxtBrRac.TabStop = False
        Me.ToolTip.SetToolTip(Me.TxtBrRac, "Broj računa")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(184, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "ime radnika:"
        '
        'TxtNazivRadnika
        '
        Me.TxtNazivRadnika.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNazivRadnika.Location = New System.Drawing.Point(269, 10)
        Me.TxtNazivRadnika.Name = "TxtNazivRadnika"
        Me.TxtNazivRadnika.Size = New System.Drawing.Size(166, 22)
        Me.TxtNazivRadnika.TabIndex = 0
        Me.ToolTip.SetToolTip(Me.TxtNazivRadnika, "Ime ili ID radnika")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(441, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "br kase:"
        '
        'TxtBrKasa
        '
        Me.TxtBrKasa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBrKasa.Location = New System.Drawing.Point(502, 10)
        Me.TxtBrKasa.Name = "TxtBrKasa"
        Me.TxtBrKasa.Size = New System.Drawing.Size(46, 22)
        Me.TxtBrKasa.TabIndex = 1
        Me.ToolTip.SetToolTip(Me.TxtBrKasa, "Broj kase")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Kupac Id:"
        '
        'TxtKupacId
        '
        Me.TxtKupacId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtKupacId.Location = New System.Drawing.Point(503, 23)
        Me.TxtKupacId.Name = "TxtKupacId"
        Me.TxtKupacId.Size = New System.Drawing.Size(181, 22)
        Me.TxtKupacId.TabIndex = 1
        Me.ToolTip.SetToolTip(Me.TxtKupacId, "Broj identifikacija kupca")
        '
        'CBIdSifra
        '
        Me.CBIdSifra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBIdSifra.FormattingEnabled = True
        Me.CBIdSifra.Items.AddRange(New Object() {"10: PIB Kupca", "11: JMBG", "12: PIB i JBKJS kupca", "13: Penzioner kartica", "14: PIB Poljop. gazdinstva", "15: JMBG Poljop. gazdinstva", "16: BPG - broj Poljop. gazdinstva", "20: Broj lične karte", "21: Broj izbeličke legitimacije", "22: EBS", "23: Broj pasoša (Domaće fizičko lica )", "30: Broj pasoša ( Strano fizičko lica )", "31: Broj Diplomatske legitimacije / LK", "32: Broj lične karte Makedonija", "33: Broj lične karte Crna Gora", "34: Broj lične karte Albanija", "35: Broj lične karte Bosne i Hercegovina", "36: Broj lične karte po Odluci", "40: Poreski ID iz strane države ( TIN )"})
        Me.CBIdSifra.Location = New System.Drawing.Point(113, 21)
        Me.CBIdSifra.Name = "CBIdSifra"
        Me.CBIdSifra.Size = New System.Drawing.Size(384, 24)
        Me.CBIdSifra.TabIndex = 0
        Me.ToolTip.SetToolTip(Me.CBIdSifra, "Kod za identifikaciju kupca")
        '
        'CBIdDoc
        '
        Me.CBIdDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBIdDoc.FormattingEnabled = True
        Me.CBIdDoc.Items.AddRange(New Object() {"20: Broj SNPDV", "21: Broj LNPDV", "30: Broj PPO-PDV", "31: Broj ZPPO-PDV", "32: Broj MPPO-PDV", "33: Broj IPPO-PDV", "50: Broj korporacijske kartica", "60: Vremenski period storniraju promet ddmmgggg_ddmmgggg"})
        Me.CBIdDoc.Location = New System.Drawing.Point(113, 51)
        Me.CBIdDoc.Name = "CBIdDoc"
        Me.CBIdDoc.Size = New System.Drawing.Size(384, 24)
        Me.CBIdDoc.TabIndex = 2
        Me.ToolTip.SetToolTip(Me.CBIdDoc, "Identifikacija dokumenta")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Opc. polje kupca:"
        '
        'TxtKupacDoc
        '
        Me.TxtKupacDoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtKupacDoc.Location = New System.Drawing.Point(503, 52)
        Me.TxtKupacDoc.Name = "TxtKupacDoc"
        Me.TxtKupacDoc.Size = New System.Drawing.Size(181, 22)
        Me.TxtKupacDoc.TabIndex = 3
        Me.ToolTip.SetToolTip(Me.TxtKupacDoc, "Broj ili naziv dokumenta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Samo za promet prodaje" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ili kopija tog r" &
        "ačuna " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'GroupKupac
        '
        Me.GroupKupac.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupKupac.Controls.Add(Me.CBIdSifra)
        Me.GroupKupac.Controls.Add(Me.CBIdDoc)
        Me.GroupKupac.Controls.Add(Me.TxtKupacDoc)
        Me.GroupKupac.Controls.Add(Me.TxtKupacId)
        Me.GroupKupac.Controls.Add(Me.Label4)
        Me.GroupKupac.Controls.Add(Me.Label5)
        Me.GroupKupac.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupKupac.Location = New System.Drawing.Point(13, 54)
        Me.GroupKupac.Name = "GroupKupac"
        Me.GroupKupac.Size = New System.Drawing.Size(697, 88)
        Me.GroupKupac.TabIndex = 2
        Me.GroupKupac.TabStop = False
        Me.GroupKupac.Text = "Identifikacija kupca"
        '
        'GroupInvType
        '
        Me.GroupInvType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupInvType.Controls.Add(Me.Label16)
        Me.GroupInvType.Controls.Add(Me.TxtDatAvans)
        Me.GroupInvType.Controls.Add(Me.RBAvans)
        Me.GroupInvType.Controls.Add(Me.RBKopija)
        Me.GroupInvType.Controls.Add(Me.RBObuka)
        Me.GroupInvType.Controls.Add(Me.RBPred)
        Me.GroupInvType.Controls.Add(Me.RBPromet)
        Me.GroupInvType.Location = New System.Drawing.Point(716, 10)
        Me.GroupInvType.Name = "GroupInvType"
        Me.GroupInvType.Size = New System.Drawing.Size(248, 106)
        Me.GroupInvType.TabIndex = 3
        Me.GroupInvType.TabStop = False
        Me.GroupInvType.Text = "Tip računa"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(79, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(108, 14)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Datum uplate avansa"
        '
        'TxtDatAvans
        '
        Me.TxtDatAvans.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDatAvans.Location = New System.Drawing.Point(78, 65)
        Me.TxtDatAvans.Name = "TxtDatAvans"
        Me.TxtDatAvans.ReadOnly = True
        Me.TxtDatAvans.Size = New System.Drawing.Size(131, 22)
        Me.TxtDatAvans.TabIndex = 5
        Me.ToolTip.SetToolTip(Me.TxtDatAvans, "Ako je avans uplaćen virmanski na dan koji je pre datuma izdavanja" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
        " računa, ovde treba upisati datum uplate avansa.")
        '
        'RBAvans
        '
        Me.RBAvans.AutoSize = True
        Me.RBAvans.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBAvans.Location = New System.Drawing.Point(15, 69)
        Me.RBAvans.Name = "RBAvans"
        Me.RBAvans.Size = New System.Drawing.Size(57, 18)
        Me.RBAvans.TabIndex = 2
        Me.RBAvans.Text = "Avans"
        Me.ToolTip.SetToolTip(Me.RBAvans, "Avans računa")
        Me.RBAvans.UseVisualStyleBackColor = True
        '
        'RBKopija
        '
        Me.RBKopija.AutoSize = True
        Me.RBKopija.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBKopija.Location = New System.Drawing.Point(155, 21)
        Me.RBKopija.Name = "RBKopija"
        Me.RBKopija.Size = New System.Drawing.Size(54, 18)
        Me.RBKopija.TabIndex = 1
        Me.RBKopija.Text = "Kopija"
        Me.ToolTip.SetToolTip(Me.RBKopija, "Kopija računa")
        Me.RBKopija.UseVisualStyleBackColor = True
        '
        'RBObuka
        '
        Me.RBObuka.AutoSize = True
        Me.RBObuka.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBObuka.Location = New System.Drawing.Point(155, 44)
        Me.RBObuka.Name = "RBObuka"
        Me.RBObuka.Size = New System.Drawing.Size(56, 18)
        Me.RBObuka.TabIndex = 4
        Me.RBObuka.Text = "Obuka"
        Me.ToolTip.SetToolTip(Me.RBObuka, "Obuka račun")
        Me.RBObuka.UseVisualStyleBackColor = True
        '
        'RBPred
        '
        Me.RBPred.AutoSize = True
        Me.RBPred.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBPred.Location = New System.Drawing.Point(15, 45)
        Me.RBPred.Name = "RBPred"
        Me.RBPred.Size = New System.Drawing.Size(75, 18)
        Me.RBPred.TabIndex = 3
        Me.RBPred.Text = "Predračun"
        Me.ToolTip.SetToolTip(Me.RBPred, "Predračun")
        Me.RBPred.UseVisualStyleBackColor = True
        '
        'RBPromet
        '
        Me.RBPromet.AutoSize = True
        Me.RBPromet.Checked = True
        Me.RBPromet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBPromet.Location = New System.Drawing.Point(15, 21)
        Me.RBPromet.Name = "RBPromet"
        Me.RBPromet.Size = New System.Drawing.Size(58, 18)
        Me.RBPromet.TabIndex = 0
        Me.RBPromet.TabStop = True
        Me.RBPromet.Text = "Promet"
        Me.ToolTip.SetToolTip(Me.RBPromet, "Promet račun")
        Me.RBPromet.UseVisualStyleBackColor = True
        '
        'GroupTransType
        '
        Me.GroupTransType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupTransType.Controls.Add(Me.RBRefund)
        Me.GroupTransType.Controls.Add(Me.RBProdaja)
        Me.GroupTransType.Location = New System.Drawing.Point(716, 122)
        Me.GroupTransType.Name = "GroupTransType"
        Me.GroupTransType.Size = New System.Drawing.Size(248, 80)
        Me.GroupTransType.TabIndex = 4
        Me.GroupTransType.TabStop = False
        Me.GroupTransType.Text = "Tip transakcije"
        '
        'RBRefund
        '
        Me.RBRefund.AutoSize = True
        Me.RBRefund.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBRefund.Location = New System.Drawing.Point(62, 43)
        Me.RBRefund.Name = "RBRefund"
        Me.RBRefund.Size = New System.Drawing.Size(117, 18)
        Me.RBRefund.TabIndex = 1
        Me.RBRefund.TabStop = True
        Me.RBRefund.Text = "Refundacija/Storno"
        Me.ToolTip.SetToolTip(Me.RBRefund, "Refundacija/Storniranje računa")
        Me.RBRefund.UseVisualStyleBackColor = True
        '
        'RBProdaja
        '
        Me.RBProdaja.AutoSize = True
        Me.RBProdaja.Checked = True
        Me.RBProdaja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBProdaja.Location = New System.Drawing.Point(62, 19)
        Me.RBProdaja.Name = "RBProdaja"
        Me.RBProdaja.Size = New System.Drawing.Size(61, 18)
        Me.RBProdaja.TabIndex = 0
        Me.RBProdaja.TabStop = True
        Me.RBProdaja.Text = "Prodaja"
        Me.ToolTip.SetToolTip(Me.RBProdaja, "Prodaja")
        Me.RBProdaja.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 165)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Ref. Dok. Broj:"
        '
        'TxtRefDocBr
        '
        Me.TxtRefDocBr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRefDocBr.Location = New System.Drawing.Point(109, 163)
        Me.TxtRefDocBr.Name = "TxtRefDocBr"
        Me.TxtRefDocBr.Size = New System.Drawing.Size(232, 22)
        Me.TxtRefDocBr.TabIndex = 5
        Me.ToolTip.SetToolTip(Me.TxtRefDocBr, "Broj računa " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "za koji se vezuje ovaj račun")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(354, 165)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Ref. Dok. DT:"
        '
        'TxtRefDocDt
        '
        Me.TxtRefDocDt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRefDocDt.Location = New System.Drawing.Point(445, 163)
        Me.TxtRefDocDt.Name = "TxtRefDocDt"
        Me.TxtRefDocDt.Size = New System.Drawing.Size(140, 22)
        Me.TxtRefDocDt.TabIndex = 6
        Me.ToolTip.SetToolTip(Me.TxtRefDocDt, "Datum izdavanje referentnog računa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Format: gggg/MM/dd SS:mm:ss")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(447, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(139, 14)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "gggg/MM/dd SS:mm:ss.milis"
        '
        'GroupItem
        '
        Me.GroupItem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupItem.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupItem.Controls.Add(Me.BtnDodajOzn)
        Me.GroupItem.Controls.Add(Me.BtnBrisiOzn)
        Me.GroupItem.Controls.Add(Me.TxtJmere)
        Me.GroupItem.Controls.Add(Me.BtnArtikli)
        Me.GroupItem.Controls.Add(Me.ListLabels)
        Me.GroupItem.Controls.Add(Me.TxtUkupNapl)
        Me.GroupItem.Controls.Add(Me.BtnDelArt)
        Me.GroupItem.Controls.Add(Me.BtnAddArt)
        Me.GroupItem.Controls.Add(Me.DataArtikla)
        Me.GroupItem.Controls.Add(Me.TxtLabels)
        Me.GroupItem.Controls.Add(Me.Label14)
        Me.GroupItem.Controls.Add(Me.Txtkol)
        Me.GroupItem.Controls.Add(Me.Label12)
        Me.GroupItem.Controls.Add(Me.TxtJcena)
        Me.GroupItem.Controls.Add(Me.Label13)
        Me.GroupItem.Controls.Add(Me.Label11)
        Me.GroupItem.Controls.Add(Me.TxtNaziv)
        Me.GroupItem.Controls.Add(Me.Label10)
        Me.GroupItem.Controls.Add(Me.TxtBarkod)
        Me.GroupItem.Controls.Add(Me.Label9)
        Me.GroupItem.Controls.Add(Me.Label15)
        Me.GroupItem.Location = New System.Drawing.Point(3, 210)
        Me.GroupItem.Name = "GroupItem"
        Me.GroupItem.Size = New System.Drawing.Size(966, 272)
        Me.GroupItem.TabIndex = 7
        Me.GroupItem.TabStop = False
        Me.GroupItem.Text = "Artikli"
        '
        'BtnDodajOzn
        '
        Me.BtnDodajOzn.BackColor = System.Drawing.Color.LightGreen
        Me.BtnDodajOzn.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.BtnDodajOzn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDodajOzn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDodajOzn.Location = New System.Drawing.Point(765, 152)
        Me.BtnDodajOzn.Name = "BtnDodajOzn"
        Me.BtnDodajOzn.Size = New System.Drawing.Size(108, 27)
        Me.BtnDodajOzn.TabIndex = 89
        Me.BtnDodajOzn.Text = "Dodaj oznaku"
        Me.ToolTip.SetToolTip(Me.BtnDodajOzn, "Dodaj poresku oznaku")
        Me.BtnDodajOzn.UseVisualStyleBackColor = False
        '
        'BtnBrisiOzn
        '
        Me.BtnBrisiOzn.BackColor = System.Drawing.Color.Salmon
        Me.BtnBrisiOzn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBrisiOzn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBrisiOzn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBrisiOzn.Location = New System.Drawing.Point(765, 119)
        Me.BtnBrisiOzn.Name = "BtnBrisiOzn"
        Me.BtnBrisiOzn.Size = New System.Drawing.Size(108, 27)
        Me.BtnBrisiOzn.TabIndex = 89
        Me.BtnBrisiOzn.Text = "Briši oznake"
        Me.ToolTip.SetToolTip(Me.BtnBrisiOzn, "Izbriši poreske oznake artikla")
        Me.BtnBrisiOzn.UseVisualStyleBackColor = False
        '
        'TxtJmere
        '
        Me.TxtJmere.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TxtJmere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtJmere.Location = New System.Drawing.Point(639, 116)
        Me.TxtJmere.MaxLength = 5
        Me.TxtJmere.Name = "TxtJmere"
        Me.TxtJmere.Size = New System.Drawing.Size(71, 22)
        Me.TxtJmere.TabIndex = 88
        Me.ToolTip.SetToolTip(Me.TxtJmere, "Jedinica mere artikla " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "max 5 karakter")
        '
        'BtnArtikli
        '
        Me.BtnArtikli.BackColor = System.Drawing.SystemColors.Info
        Me.BtnArtikli.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.BtnArtikli.FlatAppearance.BorderSize = 2
        Me.BtnArtikli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnArtikli.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnArtikli.Location = New System.Drawing.Point(254, 15)
        Me.BtnArtikli.Name = "BtnArtikli"
        Me.BtnArtikli.Size = New System.Drawing.Size(86, 42)
        Me.BtnArtikli.TabIndex = 87
        Me.BtnArtikli.Text = "Artikli"
        Me.ToolTip.SetToolTip(Me.BtnArtikli, "Traži artikal po nazivu")
        Me.BtnArtikli.UseVisualStyleBackColor = False
        '
        'ListLabels
        '
        Me.ListLabels.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListLabels.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListLabels.FormattingEnabled = True
        Me.ListLabels.ItemHeight = 16
        Me.ListLabels.Location = New System.Drawing.Point(879, 63)
        Me.ListLabels.Name = "ListLabels"
        Me.ListLabels.Size = New System.Drawing.Size(64, 146)
        Me.ListLabels.TabIndex = 7
        Me.ListLabels.TabStop = False
        Me.ToolTip.SetToolTip(Me.ListLabels, "Trenutno aktivne labele i njihove vrednosti")
        '
        'TxtUkupNapl
        '
        Me.TxtUkupNapl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtUkupNapl.BackColor = System.Drawing.SystemColors.HotTrack
        Me.TxtUkupNapl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtUkupNapl.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUkupNapl.ForeColor = System.Drawing.SystemColors.Window
        Me.TxtUkupNapl.Location = New System.Drawing.Point(593, 211)
        Me.TxtUkupNapl.Name = "TxtUkupNapl"
        Me.TxtUkupNapl.ReadOnly = True
        Me.TxtUkupNapl.Size = New System.Drawing.Size(280, 50)
        Me.TxtUkupNapl.TabIndex = 86
        Me.TxtUkupNapl.TabStop = False
        Me.TxtUkupNapl.Text = "0,00"
        Me.TxtUkupNapl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip.SetToolTip(Me.TxtUkupNapl, "Ukupan iznos")
        '
        'BtnDelArt
        '
        Me.BtnDelArt.BackColor = System.Drawing.Color.Coral
        Me.BtnDelArt.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.BtnDelArt.FlatAppearance.BorderSize = 2
        Me.BtnDelArt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDelArt.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelArt.Location = New System.Drawing.Point(584, 161)
        Me.BtnDelArt.Name = "BtnDelArt"
        Me.BtnDelArt.Size = New System.Drawing.Size(98, 34)
        Me.BtnDelArt.TabIndex = 6
        Me.BtnDelArt.Text = "-"
        Me.ToolTip.SetToolTip(Me.BtnDelArt, "Izbriši proizvod sa računa")
        Me.BtnDelArt.UseVisualStyleBackColor = False
        '
        'BtnAddArt
        '
        Me.BtnAddArt.BackColor = System.Drawing.Color.LightGreen
        Me.BtnAddArt.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.BtnAddArt.FlatAppearance.BorderSize = 2
        Me.BtnAddArt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddArt.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddArt.Location = New System.Drawing.Point(535, 15)
        Me.BtnAddArt.Name = "BtnAddArt"
        Me.BtnAddArt.Size = New System.Drawing.Size(98, 42)
        Me.BtnAddArt.TabIndex = 5
        Me.BtnAddArt.Text = "+"
        Me.ToolTip.SetToolTip(Me.BtnAddArt, "Dodaj proizvod na račun")
        Me.BtnAddArt.UseVisualStyleBackColor = False
        '
        'DataArtikla
        '
        Me.DataArtikla.AllowUserToAddRows = False
        Me.DataArtikla.AllowUserToDeleteRows = False
        Me.DataArtikla.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataArtikla.BackgroundColor = System.Drawing.SystemColors.Menu
        Me.DataArtikla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataArtikla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BarCode, Me.naz, Me.Jcen, Me.quant, Me.lab, Me.tot})
        Me.DataArtikla.Location = New System.Drawing.Point(6, 63)
        Me.DataArtikla.Name = "DataArtikla"
        Me.DataArtikla.ReadOnly = True
        Me.DataArtikla.Size = New System.Drawing.Size(572, 192)
        Me.DataArtikla.TabIndex = 0
        Me.DataArtikla.TabStop = False
        Me.ToolTip.SetToolTip(Me.DataArtikla, "Lista artikala koji su već dodati na račun")
        '
        'BarCode
        '
        Me.BarCode.HeaderText = "Barkode"
        Me.BarCode.Name = "BarCode"
        Me.BarCode.ReadOnly = True
        Me.BarCode.Width = 90
        '
        'naz
        '
        Me.naz.HeaderText = "naziv"
        Me.naz.Name = "naz"
        Me.naz.ReadOnly = True
        Me.naz.Width = 110
        '
        'Jcen
        '
        Me.Jcen.HeaderText = "J. Cena"
        Me.Jcen.Name = "Jcen"
        Me.Jcen.ReadOnly = True
        '
        'quant
        '
        Me.quant.HeaderText = "Kol."
        Me.quant.Name = "quant"
        Me.quant.ReadOnly = True
        Me.quant.Width = 35
        '
        'lab
        '
        Me.lab.HeaderText = "Por. ozn."
        Me.lab.Name = "lab"
        Me.lab.ReadOnly = True
        Me.lab.Width = 50
        '
        'tot
        '
        Me.tot.HeaderText = "Ukupno"
        Me.tot.Name = "tot"
        Me.tot.ReadOnly = True
        Me.tot.Width = 120
        '
        'TxtLabels
        '
        Me.TxtLabels.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TxtLabels.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLabels.Location = New System.Drawing.Point(830, 91)
        Me.TxtLabels.MaxLength = 30
        Me.TxtLabels.Name = "TxtLabels"
        Me.TxtLabels.ReadOnly = True
        Me.TxtLabels.Size = New System.Drawing.Size(43, 22)
        Me.TxtLabels.TabIndex = 4
        Me.TxtLabels.TabStop = False
        Me.ToolTip.SetToolTip(Me.TxtLabels, "Poreske oznake za taj proizvod")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(722, 93)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(106, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Poreske oznake:"
        '
        'Txtkol
        '
        Me.Txtkol.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Txtkol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtkol.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtkol.Location = New System.Drawing.Point(429, 21)
        Me.Txtkol.MaxLength = 30
        Me.Txtkol.Name = "Txtkol"
        Me.Txtkol.Size = New System.Drawing.Size(88, 35)
        Me.Txtkol.TabIndex = 3
        Me.ToolTip.SetToolTip(Me.Txtkol, "Količina kupovine")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(350, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 19)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Količina:"
        '
        'TxtJcena
        '
        Me.TxtJcena.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TxtJcena.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtJcena.Location = New System.Drawing.Point(639, 91)
        Me.TxtJcena.MaxLength = 30
        Me.TxtJcena.Name = "TxtJcena"
        Me.TxtJcena.Size = New System.Drawing.Size(71, 22)
        Me.TxtJcena.TabIndex = 2
        Me.ToolTip.SetToolTip(Me.TxtJcena, "Cena proizvoda po jedinici mere")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(579, 119)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "J. mere:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(579, 93)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "J. cena:"
        '
        'TxtNaziv
        '
        Me.TxtNaziv.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TxtNaziv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNaziv.Location = New System.Drawing.Point(639, 63)
        Me.TxtNaziv.MaxLength = 30
        Me.TxtNaziv.Name = "TxtNaziv"
        Me.TxtNaziv.Size = New System.Drawing.Size(234, 22)
        Me.TxtNaziv.TabIndex = 1
        Me.ToolTip.SetToolTip(Me.TxtNaziv, "Naziv proizvoda")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(590, 65)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Naziv:"
        '
        'TxtBarkod
        '
        Me.TxtBarkod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBarkod.Location = New System.Drawing.Point(70, 21)
        Me.TxtBarkod.MaxLength = 18
        Me.TxtBarkod.Name = "TxtBarkod"
        Me.TxtBarkod.Size = New System.Drawing.Size(170, 22)
        Me.TxtBarkod.TabIndex = 0
        Me.ToolTip.SetToolTip(Me.TxtBarkod, "Barkod")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Barkod:"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(875, 229)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 24)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "RSD"
        '
        'GroupNaplata
        '
        Me.GroupNaplata.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupNaplata.Controls.Add(Me.BtnAddDrugi)
        Me.GroupNaplata.Controls.Add(Me.BtnAddVou)
        Me.GroupNaplata.Controls.Add(Me.BtnAddVir)
        Me.GroupNaplata.Controls.Add(Me.BtnAddInst)
        Me.GroupNaplata.Controls.Add(Me.BtnAddCek)
        Me.GroupNaplata.Controls.Add(Me.BtnAddKart)
        Me.GroupNaplata.Controls.Add(Me.BtnAddGot)
        Me.GroupNaplata.Controls.Add(Me.CheckDrugi)
        Me.GroupNaplata.Controls.Add(Me.CheckInstant)
        Me.GroupNaplata.Controls.Add(Me.CheckCek)
        Me.GroupNaplata.Controls.Add(Me.CheckKartica)
        Me.GroupNaplata.Controls.Add(Me.CheckVoucer)
        Me.GroupNaplata.Controls.Add(Me.CheckVirman)
        Me.GroupNaplata.Controls.Add(Me.CheckGotovina)
        Me.GroupNaplata.Controls.Add(Me.TxtDrugi)
        Me.GroupNaplata.Controls.Add(Me.TxtInstant)
        Me.GroupNaplata.Controls.Add(Me.TxtCek)
        Me.GroupNaplata.Controls.Add(Me.TxtKartica)
        Me.GroupNaplata.Controls.Add(Me.TxtVoucer)
        Me.GroupNaplata.Controls.Add(Me.TxtVirman)
        Me.GroupNaplata.Controls.Add(Me.TxtGotovina)
        Me.GroupNaplata.Location = New System.Drawing.Point(9, 488)
        Me.GroupNaplata.Name = "GroupNaplata"
        Me.GroupNaplata.Size = New System.Drawing.Size(417, 152)
        Me.GroupNaplata.TabIndex = 8
        Me.GroupNaplata.TabStop = False
        Me.GroupNaplata.Text = "Naplata"
        '
        'BtnAddDrugi
        '
        Me.BtnAddDrugi.BackColor = System.Drawing.Color.LightGreen
        Me.BtnAddDrugi.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.BtnAddDrugi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddDrugi.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddDrugi.Location = New System.Drawing.Point(4, 117)
        Me.BtnAddDrugi.Name = "BtnAddDrugi"
        Me.BtnAddDrugi.Size = New System.Drawing.Size(24, 25)
        Me.BtnAddDrugi.TabIndex = 17
        Me.BtnAddDrugi.Text = "+"
        Me.ToolTip.SetToolTip(Me.BtnAddDrugi, "Sve na drugi bezgotovinski")
        Me.BtnAddDrugi.UseVisualStyleBackColor = False
        '
        'BtnAddVou
        '
        Me.BtnAddVou.BackColor = System.Drawing.Color.LightGreen
        Me.BtnAddVou.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.BtnAddVou.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddVou.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddVou.Location = New System.Drawing.Point(4, 83)
        Me.BtnAddVou.Name = "BtnAddVou"
        Me.BtnAddVou.Size = New System.Drawing.Size(24, 25)
        Me.BtnAddVou.TabIndex = 17
        Me.BtnAddVou.Text = "+"
        Me.ToolTip.SetToolTip(Me.BtnAddVou, "Sve na vaučer")
        Me.BtnAddVou.UseVisualStyleBackColor = False
        '
        'BtnAddVir
        '
        Me.BtnAddVir.BackColor = System.Drawing.Color.LightGreen
        Me.BtnAddVir.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.BtnAddVir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddVir.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddVir.Location = New System.Drawing.Point(4, 48)
        Me.BtnAddVir.Name = "BtnAddVir"
        Me.BtnAddVir.Size = New System.Drawing.Size(24, 25)
        Me.BtnAddVir.TabIndex = 17
        Me.BtnAddVir.Text = "+"
        Me.ToolTip.SetToolTip(Me.BtnAddVir, "Sve na virman")
        Me.BtnAddVir.UseVisualStyleBackColor = False
        '
        'BtnAddInst
        '
        Me.BtnAddInst.BackColor = System.Drawing.Color.LightGreen
        Me.BtnAddInst.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.BtnAddInst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddInst.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddInst.Location = New System.Drawing.Point(223, 84)
        Me.BtnAddInst.Name = "BtnAddInst"
        Me.BtnAddInst.Size = New System.Drawing.Size(24, 25)
        Me.BtnAddInst.TabIndex = 17
        Me.BtnAddInst.Text = "+"
        Me.ToolTip.SetToolTip(Me.BtnAddInst, "Sve na instant")
        Me.BtnAddInst.UseVisualStyleBackColor = False
        '
        'BtnAddCek
        '
        Me.BtnAddCek.BackColor = System.Drawing.Color.LightGreen
        Me.BtnAddCek.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.BtnAddCek.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddCek.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddCek.Location = New System.Drawing.Point(223, 49)
        Me.BtnAddCek.Name = "BtnAddCek"
        Me.BtnAddCek.Size = New System.Drawing.Size(24, 25)
        Me.BtnAddCek.TabIndex = 17
        Me.BtnAddCek.Text = "+"
        Me.ToolTip.SetToolTip(Me.BtnAddCek, "Sve na ček")
        Me.BtnAddCek.UseVisualStyleBackColor = False
        '
        'BtnAddKart
        '
        Me.BtnAddKart.BackColor = System.Drawing.Color.LightGreen
        Me.BtnAddKart.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.BtnAddKart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddKart.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddKart.Location = New System.Drawing.Point(223, 16)
        Me.BtnAddKart.Name = "BtnAddKart"
        Me.BtnAddKart.Size = New System.Drawing.Size(24, 25)
        Me.BtnAddKart.TabIndex = 17
        Me.BtnAddKart.Text = "+"
        Me.ToolTip.SetToolTip(Me.BtnAddKart, "Sve na karticu")
        Me.BtnAddKart.UseVisualStyleBackColor = False
        '
        'BtnAddGot
        '
        Me.BtnAddGot.BackColor = System.Drawing.Color.LightGreen
        Me.BtnAddGot.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.BtnAddGot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAddGot.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddGot.Location = New System.Drawing.Point(4, 16)
        Me.BtnAddGot.Name = "BtnAddGot"
        Me.BtnAddGot.Size = New System.Drawing.Size(24, 25)
        Me.BtnAddGot.TabIndex = 17
        Me.BtnAddGot.Text = "+"
        Me.ToolTip.SetToolTip(Me.BtnAddGot, "Sve na gotovinu")
        Me.BtnAddGot.UseVisualStyleBackColor = False
        '
        'CheckDrugi
        '
        Me.CheckDrugi.AutoSize = True
        Me.CheckDrugi.Location = New System.Drawing.Point(125, 121)
        Me.CheckDrugi.Name = "CheckDrugi"
        Me.CheckDrugi.Size = New System.Drawing.Size(139, 20)
        Me.CheckDrugi.TabIndex = 12
        Me.CheckDrugi.Text = "Drugi bezgotovinski"
        Me.ToolTip.SetToolTip(Me.CheckDrugi, "Izbor plaćanja :Drugi")
        Me.CheckDrugi.UseVisualStyleBackColor = True
        '
        'CheckInstant
        '
        Me.CheckInstant.AutoSize = True
        Me.CheckInstant.Location = New System.Drawing.Point(341, 88)
        Me.CheckInstant.Name = "CheckInstant"
        Me.CheckInstant.Size = New System.Drawing.Size(66, 20)
        Me.CheckInstant.TabIndex = 10
        Me.CheckInstant.Text = "Instant"
        Me.ToolTip.SetToolTip(Me.CheckInstant, "Izbor plaćanja :Instant")
        Me.CheckInstant.UseVisualStyleBackColor = True
        '
        'CheckCek
        '
        Me.CheckCek.AutoSize = True
        Me.CheckCek.Location = New System.Drawing.Point(341, 53)
        Me.CheckCek.Name = "CheckCek"
        Me.CheckCek.Size = New System.Drawing.Size(50, 20)
        Me.CheckCek.TabIndex = 6
        Me.CheckCek.Text = "Ček"
        Me.ToolTip.SetToolTip(Me.CheckCek, "Izbor plaćanja :Ček")
        Me.CheckCek.UseVisualStyleBackColor = True
        '
        'CheckKartica
        '
        Me.CheckKartica.AutoSize = True
        Me.CheckKartica.Location = New System.Drawing.Point(341, 21)
        Me.CheckKartica.Name = "CheckKartica"
        Me.CheckKartica.Size = New System.Drawing.Size(68, 20)
        Me.CheckKartica.TabIndex = 2
        Me.CheckKartica.Text = "Kartica"
        Me.ToolTip.SetToolTip(Me.CheckKartica, "Izbor plaćanja :Kartica")
        Me.CheckKartica.UseVisualStyleBackColor = True
        '
        'CheckVoucer
        '
        Me.CheckVoucer.AutoSize = True
        Me.CheckVoucer.Location = New System.Drawing.Point(125, 88)
        Me.CheckVoucer.Name = "CheckVoucer"
        Me.CheckVoucer.Size = New System.Drawing.Size(67, 20)
        Me.CheckVoucer.TabIndex = 8
        Me.CheckVoucer.Text = "Vaučer"
        Me.ToolTip.SetToolTip(Me.CheckVoucer, "Izbor plaćanja :Vaučer")
        Me.CheckVoucer.UseVisualStyleBackColor = True
        '
        'CheckVirman
        '
        Me.CheckVirman.AutoSize = True
        Me.CheckVirman.Location = New System.Drawing.Point(125, 53)
        Me.CheckVirman.Name = "CheckVirman"
        Me.CheckVirman.Size = New System.Drawing.Size(68, 20)
        Me.CheckVirman.TabIndex = 4
        Me.CheckVirman.Text = "Virman"
        Me.ToolTip.SetToolTip(Me.CheckVirman, "Izbor plaćanja :Virman")
        Me.CheckVirman.UseVisualStyleBackColor = True
        '
        'CheckGotovina
        '
        Me.CheckGotovina.AutoSize = True
        Me.CheckGotovina.Location = New System.Drawing.Point(125, 21)
        Me.CheckGotovina.Name = "CheckGotovina"
        Me.CheckGotovina.Size = New System.Drawing.Size(77, 20)
        Me.CheckGotovina.TabIndex = 0
        Me.CheckGotovina.Text = "Gotovina"
        Me.ToolTip.SetToolTip(Me.CheckGotovina, "Izbor plaćanja :Gotovina")
        Me.CheckGotovina.UseVisualStyleBackColor = True
        '
        'TxtDrugi
        '
        Me.TxtDrugi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDrugi.Location = New System.Drawing.Point(33, 120)
        Me.TxtDrugi.MaxLength = 18
        Me.TxtDrugi.Name = "TxtDrugi"
        Me.TxtDrugi.ReadOnly = True
        Me.TxtDrugi.Size = New System.Drawing.Size(81, 22)
        Me.TxtDrugi.TabIndex = 13
        Me.ToolTip.SetToolTip(Me.TxtDrugi, "Drugi bezgotovinski ")
        '
        'TxtInstant
        '
        Me.TxtInstant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInstant.Location = New System.Drawing.Point(253, 86)
        Me.TxtInstant.MaxLength = 18
        Me.TxtInstant.Name = "TxtInstant"
        Me.TxtInstant.ReadOnly = True
        Me.TxtInstant.Size = New System.Drawing.Size(81, 22)
        Me.TxtInstant.TabIndex = 11
        Me.ToolTip.SetToolTip(Me.TxtInstant, "Instant")
        '
        'TxtCek
        '
        Me.TxtCek.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCek.Location = New System.Drawing.Point(253, 51)
        Me.TxtCek.MaxLength = 18
        Me.TxtCek.Name = "TxtCek"
        Me.TxtCek.ReadOnly = True
        Me.TxtCek.Size = New System.Drawing.Size(81, 22)
        Me.TxtCek.TabIndex = 7
        Me.ToolTip.SetToolTip(Me.TxtCek, "Ček")
        '
        'TxtKartica
        '
        Me.TxtKartica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtKartica.Location = New System.Drawing.Point(253, 19)
        Me.TxtKartica.MaxLength = 18
        Me.TxtKartica.Name = "TxtKartica"
        Me.TxtKartica.ReadOnly = True
        Me.TxtKartica.Size = New System.Drawing.Size(81, 22)
        Me.TxtKartica.TabIndex = 3
        Me.ToolTip.SetToolTip(Me.TxtKartica, "Kartica")
        '
        'TxtVoucer
        '
        Me.TxtVoucer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVoucer.Location = New System.Drawing.Point(33, 86)
        Me.TxtVoucer.MaxLength = 18
        Me.TxtVoucer.Name = "TxtVoucer"
        Me.TxtVoucer.ReadOnly = True
        Me.TxtVoucer.Size = New System.Drawing.Size(81, 22)
        Me.TxtVoucer.TabIndex = 9
        Me.ToolTip.SetToolTip(Me.TxtVoucer, "Vaučer")
        '
        'TxtVirman
        '
        Me.TxtVirman.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtVirman.Location = New System.Drawing.Point(33, 51)
        Me.TxtVirman.MaxLength = 18
        Me.TxtVirman.Name = "TxtVirman"
        Me.TxtVirman.ReadOnly = True
        Me.TxtVirman.Size = New System.Drawing.Size(81, 22)
        Me.TxtVirman.TabIndex = 5
        Me.ToolTip.SetToolTip(Me.TxtVirman, "Virman")
        '
        'TxtGotovina
        '
        Me.TxtGotovina.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtGotovina.Location = New System.Drawing.Point(33, 19)
        Me.TxtGotovina.MaxLength = 18
        Me.TxtGotovina.Name = "TxtGotovina"
        Me.TxtGotovina.ReadOnly = True
        Me.TxtGotovina.Size = New System.Drawing.Size(81, 22)
        Me.TxtGotovina.TabIndex = 1
        Me.ToolTip.SetToolTip(Me.TxtGotovina, "Gotovina")
        '
        'CheckAvans
        '
        Me.CheckAvans.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckAvans.AutoSize = True
        Me.CheckAvans.Location = New System.Drawing.Point(532, 510)
        Me.CheckAvans.Name = "CheckAvans"
        Me.CheckAvans.Size = New System.Drawing.Size(89, 20)
        Me.CheckAvans.TabIndex = 14
        Me.CheckAvans.Text = "Od Avansa"
        Me.ToolTip.SetToolTip(Me.CheckAvans, "Ima avansna uplata za taj račun")
        Me.CheckAvans.UseVisualStyleBackColor = True
        '
        'TxtAvans
        '
        Me.TxtAvans.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtAvans.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAvans.Location = New System.Drawing.Point(445, 508)
        Me.TxtAvans.MaxLength = 18
        Me.TxtAvans.Name = "TxtAvans"
        Me.TxtAvans.ReadOnly = True
        Me.TxtAvans.Size = New System.Drawing.Size(81, 22)
        Me.TxtAvans.TabIndex = 15
        Me.ToolTip.SetToolTip(Me.TxtAvans, "Uplaćen Avans")
        '
        'BtnNaplati
        '
        Me.BtnNaplati.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnNaplati.BackColor = System.Drawing.Color.LightGreen
        Me.BtnNaplati.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.BtnNaplati.FlatAppearance.BorderSize = 2
        Me.BtnNaplati.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNaplati.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNaplati.Location = New System.Drawing.Point(646, 530)
        Me.BtnNaplati.Name = "BtnNaplati"
        Me.BtnNaplati.Size = New System.Drawing.Size(224, 58)
        Me.BtnNaplati.TabIndex = 9
        Me.BtnNaplati.Text = "Naplati"
        Me.ToolTip.SetToolTip(Me.BtnNaplati, "Fiskalizuj ovaj račun")
        Me.BtnNaplati.UseVisualStyleBackColor = False
        '
        'BtnReset
        '
        Me.BtnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnReset.BackColor = System.Drawing.Color.LightGreen
        Me.BtnReset.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.BtnReset.FlatAppearance.BorderSize = 2
        Me.BtnReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnReset.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReset.Location = New System.Drawing.Point(646, 603)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(224, 34)
        Me.BtnReset.TabIndex = 10
        Me.BtnReset.Text = "Zadnji ponovo"
        Me.ToolTip.SetToolTip(Me.BtnReset, "Štampanje zadnjeg računa ponovo")
        Me.BtnReset.UseVisualStyleBackColor = False
        '
        'BtnExit
        '
        Me.BtnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExit.BackColor = System.Drawing.Color.Coral
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.BtnExit.FlatAppearance.BorderSize = 2
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExit.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Location = New System.Drawing.Point(902, 603)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(55, 34)
        Me.BtnExit.TabIndex = 11
        Me.BtnExit.Text = "X"
        Me.ToolTip.SetToolTip(Me.BtnExit, "Zatvori")
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 15000
        Me.ToolTip.InitialDelay = 500
        Me.ToolTip.IsBalloon = True
        Me.ToolTip.ReshowDelay = 100
        '
        'BtnRacuni
        '
        Me.BtnRacuni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRacuni.BackColor = System.Drawing.Color.PaleGreen
        Me.BtnRacuni.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.BtnRacuni.FlatAppearance.BorderSize = 2
        Me.BtnRacuni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRacuni.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRacuni.Location = New System.Drawing.Point(496, 603)
        Me.BtnRacuni.Name = "BtnRacuni"
        Me.BtnRacuni.Size = New System.Drawing.Size(117, 34)
        Me.BtnRacuni.TabIndex = 17
        Me.BtnRacuni.Text = "Računi"
        Me.ToolTip.SetToolTip(Me.BtnRacuni, "Pregled računa")
        Me.BtnRacuni.UseVisualStyleBackColor = False
        '
        'Txthelp
        '
        Me.Txthelp.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Txthelp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txthelp.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txthelp.ForeColor = System.Drawing.Color.Lime
        Me.Txthelp.Location = New System.Drawing.Point(646, 10)
        Me.Txthelp.MaxLength = 1
        Me.Txthelp.Name = "Txthelp"
        Me.Txthelp.ReadOnly = True
        Me.Txthelp.Size = New System.Drawing.Size(28, 41)
        Me.Txthelp.TabIndex = 18
        Me.Txthelp.TabStop = False
        Me.Txthelp.Text = "?"
        Me.Txthelp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip.SetToolTip(Me.Txthelp, resources.GetString("Txthelp.ToolTip"))
        '
        'DataArts
        '
        Me.DataArts.AllowUserToAddRows = False
        Me.DataArts.AllowUserToDeleteRows = False
        Me.DataArts.AutoGenerateColumns = False
        Me.DataArts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataArts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.GtinDataGridViewTextBoxColumn, Me.NazivDataGridViewTextBoxColumn, Me.JmereDataGridViewTextBoxColumn, Me.JcenaDataGridViewTextBoxColumn, Me.LabelsDataGridViewTextBoxColumn, Me.OpisDataGridViewTextBoxColumn})
        Me.DataArts.DataSource = Me.SifarBindingSource
        Me.DataArts.Location = New System.Drawing.Point(555, 12)
        Me.DataArts.Name = "DataArts"
        Me.DataArts.ReadOnly = True
        Me.DataArts.Size = New System.Drawing.Size(53, 20)
        Me.DataArts.TabIndex = 16
        Me.DataArts.TabStop = False
        Me.DataArts.Visible = False
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'GtinDataGridViewTextBoxColumn
        '
        Me.GtinDataGridViewTextBoxColumn.DataPropertyName = "gtin"
        Me.GtinDataGridViewTextBoxColumn.HeaderText = "gtin"
        Me.GtinDataGridViewTextBoxColumn.Name = "GtinDataGridViewTextBoxColumn"
        Me.GtinDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NazivDataGridViewTextBoxColumn
        '
        Me.NazivDataGridViewTextBoxColumn.DataPropertyName = "naziv"
        Me.NazivDataGridViewTextBoxColumn.HeaderText = "naziv"
        Me.NazivDataGridViewTextBoxColumn.Name = "NazivDataGridViewTextBoxColumn"
        Me.NazivDataGridViewTextBoxColumn.ReadOnly = True
        '
        'JmereDataGridViewTextBoxColumn
        '
        Me.JmereDataGridViewTextBoxColumn.DataPropertyName = "jmere"
        Me.JmereDataGridViewTextBoxColumn.HeaderText = "jmere"
        Me.JmereDataGridViewTextBoxColumn.Name = "JmereDataGridViewTextBoxColumn"
        Me.JmereDataGridViewTextBoxColumn.ReadOnly = True
        '
        'JcenaDataGridViewTextBoxColumn
        '
        Me.JcenaDataGridViewTextBoxColumn.DataPropertyName = "jcena"
        Me.JcenaDataGridViewTextBoxColumn.HeaderText = "jcena"
        Me.JcenaDataGridViewTextBoxColumn.Name = "JcenaDataGridViewTextBoxColumn"
        Me.JcenaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'LabelsDataGridViewTextBoxColumn
        '
        Me.LabelsDataGridViewTextBoxColumn.DataPropertyName = "labels"
        Me.LabelsDataGridViewTextBoxColumn.HeaderText = "labels"
        Me.LabelsDataGridViewTextBoxColumn.Name = "LabelsDataGridViewTextBoxColumn"
        Me.LabelsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'OpisDataGridViewTextBoxColumn
        '
        Me.OpisDataGridViewTextBoxColumn.DataPropertyName = "opis"
        Me.OpisDataGridViewTextBoxColumn.HeaderText = "opis"
        Me.OpisDataGridViewTextBoxColumn.Name = "OpisDataGridViewTextBoxColumn"
        Me.OpisDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SifarBindingSource
        '
        Me.SifarBindingSource.DataMember = "Sifar"
        Me.SifarBindingSource.DataSource = Me.MidlDatabaseDataSet
        '
        'MidlDatabaseDataSet
        '
        Me.MidlDatabaseDataSet.DataSetName = "MidlDatabaseDataSet"
        Me.MidlDatabaseDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SifarTableAdapter
        '
        Me.SifarTableAdapter.ClearBeforeFill = True
        '
        'ManualniRacun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(979, 650)
        Me.Controls.Add(Me.Txthelp)
        Me.Controls.Add(Me.BtnRacuni)
        Me.Controls.Add(Me.DataArts)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.CheckAvans)
        Me.Controls.Add(Me.BtnReset)
        Me.Controls.Add(Me.BtnNaplati)
        Me.Controls.Add(Me.GroupNaplata)
        Me.Controls.Add(Me.GroupItem)
        Me.Controls.Add(Me.GroupTransType)
        Me.Controls.Add(Me.GroupInvType)
        Me.Controls.Add(Me.GroupKupac)
        Me.Controls.Add(Me.TxtBrKasa)
        Me.Controls.Add(Me.TxtAvans)
        Me.Controls.Add(Me.TxtNazivRadnika)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtRefDocDt)
        Me.Controls.Add(Me.TxtRefDocBr)
        Me.Controls.Add(Me.TxtBrRac)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ManualniRacun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Račun"
        Me.GroupKupac.ResumeLayout(False)
        Me.GroupKupac.PerformLayout()
        Me.GroupInvType.ResumeLayout(False)
        Me.GroupInvType.PerformLayout()
        Me.GroupTransType.ResumeLayout(False)
        Me.GroupTransType.PerformLayout()
        Me.GroupItem.ResumeLayout(False)
        Me.GroupItem.PerformLayout()
        CType(Me.DataArtikla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupNaplata.ResumeLayout(False)
        Me.GroupNaplata.PerformLayout()
        CType(Me.DataArts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SifarBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MidlDatabaseDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
