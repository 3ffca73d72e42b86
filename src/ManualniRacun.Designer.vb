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
End Class
