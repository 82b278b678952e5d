Partial Class LiftEdit
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmnuEdit = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuFinalize = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCancel = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbEigentuemer = New System.Windows.Forms.ComboBox()
        Me.txtBetriebsort = New System.Windows.Forms.TextBox()
        Me.cbArtAnlage = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtNennlast = New System.Windows.Forms.TextBox()
        Me.txtLiegID = New System.Windows.Forms.TextBox()
        Me.txtLiegBez = New System.Windows.Forms.TextBox()
        Me.txtObjID = New System.Windows.Forms.TextBox()
        Me.txtObjektbez = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNennlastPers = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtNenngeschw = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtFoerderhoehe = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtHaltestellen = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtLadestellen = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txterrichter = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtBaujahr = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtFahrbahn_vom = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtKarteinr = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtFahrban_bis = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtGesetzWann = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtBemerkung = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtDatumBaubew = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtDatumBenuetz = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtAbnahmne = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtzusaetzlicheBeschr = New System.Windows.Forms.TextBox()
        Me.txtAntriebsart = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtautoID = New System.Windows.Forms.TextBox()
        Me.txtPruefungWann = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtFirmapruefer = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtNamePruefer = New System.Windows.Forms.TextBox()
        Me.txtStrassePruefer = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtOrtPruefer = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtPLZPruefer = New System.Windows.Forms.TextBox()
        Me.txtHausnrPruefer = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtDatumBaubewZl = New System.Windows.Forms.TextBox()
        Me.txtDatumBenuetzZl = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.dpickDatBaubewill = New System.Windows.Forms.DateTimePicker()
        Me.dpickDatBenutz = New System.Windows.Forms.DateTimePicker()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.dpPickLetzte = New System.Windows.Forms.DateTimePicker()
        Me.dpPickNaechste = New System.Windows.Forms.DateTimePicker()
        Me.dpPickErinnerung = New System.Windows.Forms.DateTimePicker()
        Me.tbLetztePr = New System.Windows.Forms.TextBox()
        Me.tbNaechstePr = New System.Windows.Forms.TextBox()
        Me.tbErinnerung = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.tbFirma = New System.Windows.Forms.TextBox()
        Me.tbAnsprech = New System.Windows.Forms.TextBox()
        Me.tbTel = New System.Windows.Forms.TextBox()
        Me.tbMobil = New System.Windows.Forms.TextBox()
        Me.tbEmail = New System.Windows.Forms.TextBox()
        Me.cbWartung = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.cmdMaengel = New System.Windows.Forms.Button()
        Me.lblDokument = New System.Windows.Forms.LinkLabel()
        Me.cmbLiftId = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtFabriksnummer = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.tbPruefnr = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.tbModernisierung = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.tbKabineBreite = New System.Windows.Forms.TextBox()
        Me.tbKabineTiefe = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtNotruf = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.chkLichtgitter = New System.Windows.Forms.CheckBox()
        Me.chkEinzel = New System.Windows.Forms.CheckBox()
        Me.chkLichtvorhang = New System.Windows.Forms.CheckBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.chkDuplex = New System.Windows.Forms.CheckBox()
        Me.chkSchacht = New System.Windows.Forms.CheckBox()
        Me.chkKabine = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.radSchachtSchiebe = New System.Windows.Forms.RadioButton()
        Me.radSchachtDreh = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.radKabineSchiebe = New System.Windows.Forms.RadioButton()
        Me.radKabineRolltor = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.dgStammdaten = New ISH.ISH_DataGridView()
        Me.lblPersonAdd = New System.Windows.Forms.LinkLabel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmdFinalize = New System.Windows.Forms.Button()
        Me.hlp = New ISH.BLL.ISHHelpProvider()
        Me.TableLayoutPanel1.SuspendLayout
        Me.cmnuEdit.SuspendLayout
        Me.TableLayoutPanel3.SuspendLayout
        Me.TableLayoutPanel4.SuspendLayout
        Me.TableLayoutPanel5.SuspendLayout
        Me.TableLayoutPanel6.SuspendLayout
        CType(Me.dgStammdaten,System.ComponentModel.ISupportInitialize).BeginInit
        Me.FlowLayoutPanel1.SuspendLayout
        Me.SuspendLayout
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(95, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(113, 24)
        Me.cmdSave.TabIndex = 0
        Me.cmdSave.Text = "Speichern"
        Me.cmdSave.UseVisualStyleBackColor = true
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(214, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(160, 24)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "Bearbeitung abbrechen"
        Me.cmdCancel.UseVisualStyleBackColor = true
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.AutoScroll = true
        Me.TableLayoutPanel1.ColumnCount = 8
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 204!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 168!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 124!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 117!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 117!))
        Me.TableLayoutPanel1.ContextMenuStrip = Me.cmnuEdit
        Me.TableLayoutPanel1.Controls.Add(Me.Label48, 0, 43)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 42)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label65, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel9, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.cbEigentuemer, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBetriebsort, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.cbArtAnlage, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNennlast, 1, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLiegID, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLiegBez, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtObjID, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtObjektbez, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 2, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNennlastPers, 3, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 4, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNenngeschw, 5, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 6, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFoerderhoehe, 7, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label22, 0, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHaltestellen, 1, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.Label23, 2, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLadestellen, 3, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 0, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.txterrichter, 1, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 3, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBaujahr, 4, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.Label27, 0, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFahrbahn_vom, 2, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.txtKarteinr, 4, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label28, 3, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFahrban_bis, 4, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.Label29, 0, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.txtGesetzWann, 4, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 0, 25)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBemerkung, 1, 25)
        Me.TableLayoutPanel1.Controls.Add(Me.Label30, 0, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDatumBaubew, 1, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 0, 27)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDatumBenuetz, 1, 27)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 3, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAbnahmne, 2, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.txtzusaetzlicheBeschr, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAntriebsart, 5, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 4, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.txtautoID, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPruefungWann, 5, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 0, 35)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFirmapruefer, 1, 35)
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 0, 36)
        Me.TableLayoutPanel1.Controls.Add(Me.Label37, 0, 37)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNamePruefer, 1, 36)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStrassePruefer, 1, 37)
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 0, 38)
        Me.TableLayoutPanel1.Controls.Add(Me.txtOrtPruefer, 1, 38)
        Me.TableLayoutPanel1.Controls.Add(Me.Label39, 2, 38)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPLZPruefer, 3, 38)
        Me.TableLayoutPanel1.Controls.Add(Me.txtHausnrPruefer, 5, 37)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 4, 37)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 33)
        Me.TableLayoutPanel1.Controls.Add(Me.Label44, 0, 34)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDatumBaubewZl, 4, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDatumBenuetzZl, 4, 27)
        Me.TableLayoutPanel1.Controls.Add(Me.Label31, 3, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 3, 27)
        Me.TableLayoutPanel1.Controls.Add(Me.dpickDatBaubewill, 2, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.dpickDatBenutz, 2, 27)
        Me.TableLayoutPanel1.Controls.Add(Me.Label45, 0, 39)
        Me.TableLayoutPanel1.Controls.Add(Me.Label46, 0, 40)
        Me.TableLayoutPanel1.Controls.Add(Me.Label47, 0, 41)
        Me.TableLayoutPanel1.Controls.Add(Me.dpPickLetzte, 2, 39)
        Me.TableLayoutPanel1.Controls.Add(Me.dpPickNaechste, 2, 40)
        Me.TableLayoutPanel1.Controls.Add(Me.dpPickErinnerung, 2, 41)
        Me.TableLayoutPanel1.Controls.Add(Me.tbLetztePr, 1, 39)
        Me.TableLayoutPanel1.Controls.Add(Me.tbNaechstePr, 1, 40)
        Me.TableLayoutPanel1.Controls.Add(Me.tbErinnerung, 1, 41)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 4, 44)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdMaengel, 6, 35)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDokument, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbLiftId, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label26, 0, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFabriksnummer, 1, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.Label57, 3, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.tbPruefnr, 4, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.Label58, 5, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.tbModernisierung, 7, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.Label59, 0, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.Label60, 3, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.tbKabineBreite, 1, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.tbKabineTiefe, 4, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.Label34, 0, 28)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNotruf, 1, 28)
        Me.TableLayoutPanel1.Controls.Add(Me.Label61, 0, 29)
        Me.TableLayoutPanel1.Controls.Add(Me.Label62, 0, 30)
        Me.TableLayoutPanel1.Controls.Add(Me.Label63, 0, 31)
        Me.TableLayoutPanel1.Controls.Add(Me.Label64, 0, 32)
        Me.TableLayoutPanel1.Controls.Add(Me.Label67, 3, 30)
        Me.TableLayoutPanel1.Controls.Add(Me.chkLichtgitter, 1, 29)
        Me.TableLayoutPanel1.Controls.Add(Me.chkEinzel, 1, 30)
        Me.TableLayoutPanel1.Controls.Add(Me.chkLichtvorhang, 5, 29)
        Me.TableLayoutPanel1.Controls.Add(Me.Label66, 4, 29)
        Me.TableLayoutPanel1.Controls.Add(Me.Label68, 4, 31)
        Me.TableLayoutPanel1.Controls.Add(Me.Label69, 4, 32)
        Me.TableLayoutPanel1.Controls.Add(Me.chkDuplex, 5, 30)
        Me.TableLayoutPanel1.Controls.Add(Me.chkSchacht, 1, 31)
        Me.TableLayoutPanel1.Controls.Add(Me.chkKabine, 1, 32)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 5, 31)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 5, 32)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel6, 0, 44)
        Me.TableLayoutPanel1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.hlp.SetHelpKeyword(Me.TableLayoutPanel1, "ms-its:hilfesystem.chm::/Aufzugsmanagement.chm::/Aufzugsmanagement.htm#AufzugEdi"& _ 
                "t")
        Me.hlp.SetHelpNavigator(Me.TableLayoutPanel1, System.Windows.Forms.HelpNavigator.Topic)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 45
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 11!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 11!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 222!))
        Me.hlp.SetShowHelp(Me.TableLayoutPanel1, true)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1008, 543)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'cmnuEdit
        '
        Me.cmnuEdit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFinalize, Me.mnuSave, Me.mnuCancel})
        Me.cmnuEdit.Name = "cmnuEdit"
        Me.cmnuEdit.Size = New System.Drawing.Size(198, 70)
        '
        'mnuFinalize
        '
        Me.mnuFinalize.Name = "mnuFinalize"
        Me.mnuFinalize.Size = New System.Drawing.Size(197, 22)
        Me.mnuFinalize.Text = "Abschließen"
        '
        'mnuSave
        '
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.Size = New System.Drawing.Size(197, 22)
        Me.mnuSave.Text = "Speichern"
        '
        'mnuCancel
        '
        Me.mnuCancel.Name = "mnuCancel"
        Me.mnuCancel.Size = New System.Drawing.Size(197, 22)
        Me.mnuCancel.Text = "Bearbeitung abbrechen"
        '
        'Label48
        '
        Me.Label48.AutoSize = true
        Me.Label48.Font = New System.Drawing.Font("Arial", 12.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label48.Location = New System.Drawing.Point(3, 1053)
        Me.Label48.Margin = New System.Windows.Forms.Padding(3)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(138, 19)
        Me.Label48.TabIndex = 229
        Me.Label48.Text = "Aufzugswartung"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = Global.ISH.ISH_Theming.Theming.CurrentTheme.AccentColor
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel2, 8)
        Me.Panel2.Location = New System.Drawing.Point(3, 1042)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1034, 4)
        Me.Panel2.TabIndex = 213
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label3, 2)
        Me.Label3.Location = New System.Drawing.Point(3, 188)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 15)
        Me.Label3.TabIndex = 144
        Me.Label3.Text = "Objektbezeichnung"
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Location = New System.Drawing.Point(3, 163)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 15)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Objekt-ID"
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label4, 2)
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 53)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "FM-Eingabe"
        '
        'Label65
        '
        Me.Label65.AutoSize = true
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label65, 4)
        Me.Label65.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label65.Location = New System.Drawing.Point(3, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(251, 19)
        Me.Label65.TabIndex = 140
        Me.Label65.Text = "BESCHREIBUNG DER ANLAGE"
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Location = New System.Drawing.Point(3, 298)
        Me.Label11.Margin = New System.Windows.Forms.Padding(3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 15)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Art der Anlage"
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Location = New System.Drawing.Point(3, 273)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 15)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Eigentümer"
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Location = New System.Drawing.Point(3, 248)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 15)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Bertriebsort"
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label8, 2)
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 223)
        Me.Label8.Margin = New System.Windows.Forms.Padding(3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Aufzugsdaten"
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(3, 78)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Lift-ID"
        '
        'Panel9
        '
        Me.Panel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Panel9.BackColor = Global.ISH.ISH_Theming.Theming.CurrentTheme.AccentColor
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel9, 8)
        Me.Panel9.Location = New System.Drawing.Point(3, 103)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1034, 4)
        Me.Panel9.TabIndex = 143
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = Global.ISH.ISH_Theming.Theming.CurrentTheme.AccentColor
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel1, 8)
        Me.Panel1.Location = New System.Drawing.Point(3, 213)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1034, 4)
        Me.Panel1.TabIndex = 148
        '
        'cbEigentuemer
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cbEigentuemer, 5)
        Me.cbEigentuemer.FormattingEnabled = true
        Me.cbEigentuemer.Location = New System.Drawing.Point(206, 272)
        Me.cbEigentuemer.Margin = New System.Windows.Forms.Padding(2)
        Me.cbEigentuemer.Name = "cbEigentuemer"
        Me.cbEigentuemer.Size = New System.Drawing.Size(514, 23)
        Me.cbEigentuemer.TabIndex = 7
        '
        'txtBetriebsort
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtBetriebsort, 5)
        Me.txtBetriebsort.Location = New System.Drawing.Point(206, 247)
        Me.txtBetriebsort.Margin = New System.Windows.Forms.Padding(2)
        Me.txtBetriebsort.MaxLength = 250
        Me.txtBetriebsort.Name = "txtBetriebsort"
        Me.txtBetriebsort.Size = New System.Drawing.Size(516, 21)
        Me.txtBetriebsort.TabIndex = 6
        '
        'cbArtAnlage
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cbArtAnlage, 3)
        Me.cbArtAnlage.FormattingEnabled = true
        Me.cbArtAnlage.Location = New System.Drawing.Point(206, 297)
        Me.cbArtAnlage.Margin = New System.Windows.Forms.Padding(2)
        Me.cbArtAnlage.Name = "cbArtAnlage"
        Me.cbArtAnlage.Size = New System.Drawing.Size(270, 23)
        Me.cbArtAnlage.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.Location = New System.Drawing.Point(3, 348)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(94, 15)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Nennlast (in kg)"
        '
        'txtNennlast
        '
        Me.txtNennlast.Location = New System.Drawing.Point(206, 347)
        Me.txtNennlast.Margin = New System.Windows.Forms.Padding(2)
        Me.txtNennlast.Name = "txtNennlast"
        Me.txtNennlast.Size = New System.Drawing.Size(53, 21)
        Me.txtNennlast.TabIndex = 11
        '
        'txtLiegID
        '
        Me.txtLiegID.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.txtLiegID.Location = New System.Drawing.Point(298, 112)
        Me.txtLiegID.Margin = New System.Windows.Forms.Padding(2)
        Me.txtLiegID.MaxLength = 6
        Me.txtLiegID.Name = "txtLiegID"
        Me.txtLiegID.Size = New System.Drawing.Size(65, 21)
        Me.txtLiegID.TabIndex = 1
        '
        'txtLiegBez
        '
        Me.txtLiegBez.BackColor = Global.ISH.ISH_Theming.Theming.CurrentTheme.InfoColor
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtLiegBez, 3)
        Me.txtLiegBez.Location = New System.Drawing.Point(298, 137)
        Me.txtLiegBez.Margin = New System.Windows.Forms.Padding(2)
        Me.txtLiegBez.Name = "txtLiegBez"
        Me.txtLiegBez.ReadOnly = true
        Me.txtLiegBez.Size = New System.Drawing.Size(326, 21)
        Me.txtLiegBez.TabIndex = 2
        '
        'txtObjID
        '
        Me.txtObjID.Location = New System.Drawing.Point(298, 162)
        Me.txtObjID.Margin = New System.Windows.Forms.Padding(2)
        Me.txtObjID.MaxLength = 3
        Me.txtObjID.Name = "txtObjID"
        Me.txtObjID.Size = New System.Drawing.Size(50, 21)
        Me.txtObjID.TabIndex = 3
        '
        'txtObjektbez
        '
        Me.txtObjektbez.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtObjektbez.BackColor = Global.ISH.ISH_Theming.Theming.CurrentTheme.InfoColor
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtObjektbez, 5)
        Me.txtObjektbez.Location = New System.Drawing.Point(298, 187)
        Me.txtObjektbez.Margin = New System.Windows.Forms.Padding(2)
        Me.txtObjektbez.Name = "txtObjektbez"
        Me.txtObjektbez.ReadOnly = true
        Me.txtObjektbez.Size = New System.Drawing.Size(623, 21)
        Me.txtObjektbez.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label6, 2)
        Me.Label6.Location = New System.Drawing.Point(3, 138)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 15)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Wirtschaftskörper"
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Location = New System.Drawing.Point(3, 113)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 15)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Lieg-ID"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(299, 348)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 15)
        Me.Label1.TabIndex = 151
        Me.Label1.Text = "Nennlast Pers."
        '
        'txtNennlastPers
        '
        Me.txtNennlastPers.Location = New System.Drawing.Point(423, 347)
        Me.txtNennlastPers.Margin = New System.Windows.Forms.Padding(2)
        Me.txtNennlastPers.Name = "txtNennlastPers"
        Me.txtNennlastPers.Size = New System.Drawing.Size(114, 21)
        Me.txtNennlastPers.TabIndex = 12
        '
        'Label17
        '
        Me.Label17.AutoSize = true
        Me.Label17.Location = New System.Drawing.Point(592, 348)
        Me.Label17.Margin = New System.Windows.Forms.Padding(3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 15)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "Nenngeschw."
        '
        'txtNenngeschw
        '
        Me.txtNenngeschw.Location = New System.Drawing.Point(684, 347)
        Me.txtNenngeschw.Margin = New System.Windows.Forms.Padding(2)
        Me.txtNenngeschw.Name = "txtNenngeschw"
        Me.txtNenngeschw.Size = New System.Drawing.Size(71, 21)
        Me.txtNenngeschw.TabIndex = 13
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = true
        Me.Label20.Location = New System.Drawing.Point(849, 348)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 15)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "Förderhöhe"
        '
        'txtFoerderhoehe
        '
        Me.txtFoerderhoehe.Location = New System.Drawing.Point(925, 347)
        Me.txtFoerderhoehe.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFoerderhoehe.Name = "txtFoerderhoehe"
        Me.txtFoerderhoehe.Size = New System.Drawing.Size(51, 21)
        Me.txtFoerderhoehe.TabIndex = 14
        '
        'Label22
        '
        Me.Label22.AutoSize = true
        Me.Label22.Location = New System.Drawing.Point(3, 373)
        Me.Label22.Margin = New System.Windows.Forms.Padding(3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 15)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "Haltestellen"
        '
        'txtHaltestellen
        '
        Me.txtHaltestellen.Location = New System.Drawing.Point(206, 372)
        Me.txtHaltestellen.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHaltestellen.Name = "txtHaltestellen"
        Me.txtHaltestellen.Size = New System.Drawing.Size(53, 21)
        Me.txtHaltestellen.TabIndex = 15
        '
        'Label23
        '
        Me.Label23.AutoSize = true
        Me.Label23.Location = New System.Drawing.Point(299, 373)
        Me.Label23.Margin = New System.Windows.Forms.Padding(3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 15)
        Me.Label23.TabIndex = 47
        Me.Label23.Text = "Ladestellen"
        '
        'txtLadestellen
        '
        Me.txtLadestellen.Location = New System.Drawing.Point(423, 372)
        Me.txtLadestellen.Margin = New System.Windows.Forms.Padding(2)
        Me.txtLadestellen.Name = "txtLadestellen"
        Me.txtLadestellen.Size = New System.Drawing.Size(114, 21)
        Me.txtLadestellen.TabIndex = 16
        '
        'Label24
        '
        Me.Label24.AutoSize = true
        Me.Label24.Location = New System.Drawing.Point(3, 423)
        Me.Label24.Margin = New System.Windows.Forms.Padding(3)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 15)
        Me.Label24.TabIndex = 50
        Me.Label24.Text = "Errichter"
        '
        'txterrichter
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txterrichter, 2)
        Me.txterrichter.Location = New System.Drawing.Point(206, 422)
        Me.txterrichter.Margin = New System.Windows.Forms.Padding(2)
        Me.txterrichter.Name = "txterrichter"
        Me.txterrichter.Size = New System.Drawing.Size(181, 21)
        Me.txterrichter.TabIndex = 17
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = true
        Me.Label25.Location = New System.Drawing.Point(536, 423)
        Me.Label25.Margin = New System.Windows.Forms.Padding(3)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(50, 15)
        Me.Label25.TabIndex = 51
        Me.Label25.Text = "Baujahr"
        '
        'txtBaujahr
        '
        Me.txtBaujahr.Location = New System.Drawing.Point(591, 422)
        Me.txtBaujahr.Margin = New System.Windows.Forms.Padding(2)
        Me.txtBaujahr.MaxLength = 4
        Me.txtBaujahr.Name = "txtBaujahr"
        Me.txtBaujahr.Size = New System.Drawing.Size(89, 21)
        Me.txtBaujahr.TabIndex = 18
        '
        'Label27
        '
        Me.Label27.AutoSize = true
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label27, 2)
        Me.Label27.Location = New System.Drawing.Point(3, 473)
        Me.Label27.Margin = New System.Windows.Forms.Padding(3)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(113, 15)
        Me.Label27.TabIndex = 53
        Me.Label27.Text = "Fahrbahn führt vom"
        '
        'txtFahrbahn_vom
        '
        Me.txtFahrbahn_vom.Location = New System.Drawing.Point(298, 472)
        Me.txtFahrbahn_vom.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFahrbahn_vom.Name = "txtFahrbahn_vom"
        Me.txtFahrbahn_vom.Size = New System.Drawing.Size(99, 21)
        Me.txtFahrbahn_vom.TabIndex = 20
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label15.Location = New System.Drawing.Point(424, 223)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(93, 15)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "Kartennummer:"
        '
        'txtKarteinr
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtKarteinr, 2)
        Me.txtKarteinr.Location = New System.Drawing.Point(591, 222)
        Me.txtKarteinr.Margin = New System.Windows.Forms.Padding(2)
        Me.txtKarteinr.Name = "txtKarteinr"
        Me.txtKarteinr.Size = New System.Drawing.Size(195, 21)
        Me.txtKarteinr.TabIndex = 5
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = true
        Me.Label28.Location = New System.Drawing.Point(562, 473)
        Me.Label28.Margin = New System.Windows.Forms.Padding(3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 15)
        Me.Label28.TabIndex = 54
        Me.Label28.Text = "bis"
        '
        'txtFahrban_bis
        '
        Me.txtFahrban_bis.Location = New System.Drawing.Point(591, 472)
        Me.txtFahrban_bis.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFahrban_bis.Name = "txtFahrban_bis"
        Me.txtFahrban_bis.Size = New System.Drawing.Size(89, 21)
        Me.txtFahrban_bis.TabIndex = 21
        '
        'Label29
        '
        Me.Label29.AutoSize = true
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label29, 5)
        Me.Label29.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label29.Location = New System.Drawing.Point(3, 498)
        Me.Label29.Margin = New System.Windows.Forms.Padding(3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(630, 15)
        Me.Label29.TabIndex = 55
        Me.Label29.Text = "Wiederkehrende Prüfungen durch den Sachverständigen(Aufzugsprüfer) gemäß den gese"& _ 
            "tzlichen Vorschriften alle"
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label16, 4)
        Me.Label16.Location = New System.Drawing.Point(3, 523)
        Me.Label16.Margin = New System.Windows.Forms.Padding(3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(430, 15)
        Me.Label16.TabIndex = 154
        Me.Label16.Text = "Prüfungen durch den Aufzugswärter gemäß den gesetzlichen Vorschriften alle"
        '
        'txtGesetzWann
        '
        Me.txtGesetzWann.Location = New System.Drawing.Point(591, 522)
        Me.txtGesetzWann.Margin = New System.Windows.Forms.Padding(2)
        Me.txtGesetzWann.Name = "txtGesetzWann"
        Me.txtGesetzWann.Size = New System.Drawing.Size(89, 21)
        Me.txtGesetzWann.TabIndex = 23
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.Location = New System.Drawing.Point(3, 548)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(142, 15)
        Me.Label14.TabIndex = 156
        Me.Label14.Text = "Die Abnahme wurde am "
        '
        'Label19
        '
        Me.Label19.AutoSize = true
        Me.Label19.Location = New System.Drawing.Point(3, 598)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 15)
        Me.Label19.TabIndex = 159
        Me.Label19.Text = "Bemerkungen"
        '
        'txtBemerkung
        '
        Me.txtBemerkung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtBemerkung, 5)
        Me.txtBemerkung.Location = New System.Drawing.Point(206, 597)
        Me.txtBemerkung.Margin = New System.Windows.Forms.Padding(2)
        Me.txtBemerkung.Multiline = true
        Me.txtBemerkung.Name = "txtBemerkung"
        Me.txtBemerkung.Size = New System.Drawing.Size(598, 45)
        Me.txtBemerkung.TabIndex = 25
        '
        'Label30
        '
        Me.Label30.AutoSize = true
        Me.Label30.Location = New System.Drawing.Point(3, 648)
        Me.Label30.Margin = New System.Windows.Forms.Padding(3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(132, 15)
        Me.Label30.TabIndex = 161
        Me.Label30.Text = "Datum Baubewilligung"
        '
        'txtDatumBaubew
        '
        Me.txtDatumBaubew.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtDatumBaubew.Location = New System.Drawing.Point(206, 647)
        Me.txtDatumBaubew.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDatumBaubew.Name = "txtDatumBaubew"
        Me.txtDatumBaubew.Size = New System.Drawing.Size(88, 21)
        Me.txtDatumBaubew.TabIndex = 26
        '
        'Label32
        '
        Me.Label32.AutoSize = true
        Me.Label32.Location = New System.Drawing.Point(3, 673)
        Me.Label32.Margin = New System.Windows.Forms.Padding(3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(175, 15)
        Me.Label32.TabIndex = 164
        Me.Label32.Text = "Datum Benützungsbewilligung"
        '
        'txtDatumBenuetz
        '
        Me.txtDatumBenuetz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtDatumBenuetz.Location = New System.Drawing.Point(206, 672)
        Me.txtDatumBenuetz.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDatumBenuetz.Name = "txtDatumBenuetz"
        Me.txtDatumBenuetz.Size = New System.Drawing.Size(88, 21)
        Me.txtDatumBenuetz.TabIndex = 28
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label18, 4)
        Me.Label18.Location = New System.Drawing.Point(592, 548)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(353, 15)
        Me.Label18.TabIndex = 158
        Me.Label18.Text = "durchgeführt, der Befund/das Gutachten ist im Buch eingeheftet"
        '
        'txtAbnahmne
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtAbnahmne, 2)
        Me.txtAbnahmne.Location = New System.Drawing.Point(298, 547)
        Me.txtAbnahmne.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAbnahmne.Name = "txtAbnahmne"
        Me.txtAbnahmne.Size = New System.Drawing.Size(252, 21)
        Me.txtAbnahmne.TabIndex = 24
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.Location = New System.Drawing.Point(3, 323)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(149, 15)
        Me.Label12.TabIndex = 184
        Me.Label12.Text = "Zusätzliche Beschreibung"
        '
        'txtzusaetzlicheBeschr
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtzusaetzlicheBeschr, 3)
        Me.txtzusaetzlicheBeschr.Location = New System.Drawing.Point(206, 322)
        Me.txtzusaetzlicheBeschr.Margin = New System.Windows.Forms.Padding(2)
        Me.txtzusaetzlicheBeschr.Name = "txtzusaetzlicheBeschr"
        Me.txtzusaetzlicheBeschr.Size = New System.Drawing.Size(324, 21)
        Me.txtzusaetzlicheBeschr.TabIndex = 9
        '
        'txtAntriebsart
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtAntriebsart, 2)
        Me.txtAntriebsart.Location = New System.Drawing.Point(684, 322)
        Me.txtAntriebsart.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAntriebsart.Name = "txtAntriebsart"
        Me.txtAntriebsart.Size = New System.Drawing.Size(150, 21)
        Me.txtAntriebsart.TabIndex = 10
        '
        'Label21
        '
        Me.Label21.AutoSize = true
        Me.Label21.Location = New System.Drawing.Point(592, 323)
        Me.Label21.Margin = New System.Windows.Forms.Padding(3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 15)
        Me.Label21.TabIndex = 43
        Me.Label21.Text = "Antriebsart"
        '
        'txtautoID
        '
        Me.txtautoID.AcceptsReturn = true
        Me.txtautoID.Location = New System.Drawing.Point(591, 77)
        Me.txtautoID.Margin = New System.Windows.Forms.Padding(2)
        Me.txtautoID.Name = "txtautoID"
        Me.txtautoID.Size = New System.Drawing.Size(89, 21)
        Me.txtautoID.TabIndex = 186
        Me.txtautoID.Visible = false
        '
        'txtPruefungWann
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtPruefungWann, 2)
        Me.txtPruefungWann.Location = New System.Drawing.Point(684, 497)
        Me.txtPruefungWann.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPruefungWann.Name = "txtPruefungWann"
        Me.txtPruefungWann.Size = New System.Drawing.Size(150, 21)
        Me.txtPruefungWann.TabIndex = 22
        '
        'Label35
        '
        Me.Label35.AutoSize = true
        Me.Label35.Location = New System.Drawing.Point(3, 867)
        Me.Label35.Margin = New System.Windows.Forms.Padding(3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(39, 15)
        Me.Label35.TabIndex = 169
        Me.Label35.Text = "Firma"
        '
        'txtFirmapruefer
        '
        Me.txtFirmapruefer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtFirmapruefer, 3)
        Me.txtFirmapruefer.Location = New System.Drawing.Point(206, 866)
        Me.txtFirmapruefer.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFirmapruefer.Name = "txtFirmapruefer"
        Me.txtFirmapruefer.Size = New System.Drawing.Size(381, 21)
        Me.txtFirmapruefer.TabIndex = 31
        '
        'Label36
        '
        Me.Label36.AutoSize = true
        Me.Label36.Location = New System.Drawing.Point(3, 894)
        Me.Label36.Margin = New System.Windows.Forms.Padding(3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(77, 15)
        Me.Label36.TabIndex = 170
        Me.Label36.Text = "Name Prüfer"
        '
        'Label37
        '
        Me.Label37.AutoSize = true
        Me.Label37.Location = New System.Drawing.Point(3, 917)
        Me.Label37.Margin = New System.Windows.Forms.Padding(3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(80, 15)
        Me.Label37.TabIndex = 171
        Me.Label37.Text = "Straße Prüfer"
        '
        'txtNamePruefer
        '
        Me.txtNamePruefer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtNamePruefer, 3)
        Me.txtNamePruefer.Location = New System.Drawing.Point(206, 893)
        Me.txtNamePruefer.Margin = New System.Windows.Forms.Padding(2)
        Me.txtNamePruefer.Name = "txtNamePruefer"
        Me.txtNamePruefer.Size = New System.Drawing.Size(381, 21)
        Me.txtNamePruefer.TabIndex = 32
        '
        'txtStrassePruefer
        '
        Me.txtStrassePruefer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtStrassePruefer, 3)
        Me.txtStrassePruefer.Location = New System.Drawing.Point(206, 916)
        Me.txtStrassePruefer.Margin = New System.Windows.Forms.Padding(2)
        Me.txtStrassePruefer.Name = "txtStrassePruefer"
        Me.txtStrassePruefer.Size = New System.Drawing.Size(381, 21)
        Me.txtStrassePruefer.TabIndex = 33
        '
        'Label40
        '
        Me.Label40.AutoSize = true
        Me.Label40.Location = New System.Drawing.Point(3, 942)
        Me.Label40.Margin = New System.Windows.Forms.Padding(3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(29, 15)
        Me.Label40.TabIndex = 174
        Me.Label40.Text = "PLZ"
        '
        'txtOrtPruefer
        '
        Me.txtOrtPruefer.Location = New System.Drawing.Point(206, 941)
        Me.txtOrtPruefer.Margin = New System.Windows.Forms.Padding(2)
        Me.txtOrtPruefer.Name = "txtOrtPruefer"
        Me.txtOrtPruefer.Size = New System.Drawing.Size(88, 21)
        Me.txtOrtPruefer.TabIndex = 35
        '
        'Label39
        '
        Me.Label39.AutoSize = true
        Me.Label39.Location = New System.Drawing.Point(299, 942)
        Me.Label39.Margin = New System.Windows.Forms.Padding(3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(23, 15)
        Me.Label39.TabIndex = 173
        Me.Label39.Text = "Ort"
        '
        'txtPLZPruefer
        '
        Me.txtPLZPruefer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtPLZPruefer, 2)
        Me.txtPLZPruefer.Location = New System.Drawing.Point(423, 941)
        Me.txtPLZPruefer.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPLZPruefer.Name = "txtPLZPruefer"
        Me.txtPLZPruefer.Size = New System.Drawing.Size(257, 21)
        Me.txtPLZPruefer.TabIndex = 36
        '
        'txtHausnrPruefer
        '
        Me.txtHausnrPruefer.Location = New System.Drawing.Point(684, 916)
        Me.txtHausnrPruefer.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHausnrPruefer.Name = "txtHausnrPruefer"
        Me.txtHausnrPruefer.Size = New System.Drawing.Size(120, 21)
        Me.txtHausnrPruefer.TabIndex = 34
        '
        'Label38
        '
        Me.Label38.AutoSize = true
        Me.Label38.Location = New System.Drawing.Point(592, 917)
        Me.Label38.Margin = New System.Windows.Forms.Padding(3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(84, 15)
        Me.Label38.TabIndex = 172
        Me.Label38.Text = "Hausnummer"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = Global.ISH.ISH_Theming.Theming.CurrentTheme.AccentColor
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel3, 8)
        Me.Panel3.Location = New System.Drawing.Point(3, 831)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1034, 4)
        Me.Panel3.TabIndex = 213
        '
        'Label44
        '
        Me.Label44.AutoSize = true
        Me.Label44.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label44.Location = New System.Drawing.Point(3, 842)
        Me.Label44.Margin = New System.Windows.Forms.Padding(3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(154, 18)
        Me.Label44.TabIndex = 168
        Me.Label44.Text = "Gesetzliche Prüfung"
        '
        'txtDatumBaubewZl
        '
        Me.txtDatumBaubewZl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtDatumBaubewZl.Location = New System.Drawing.Point(591, 647)
        Me.txtDatumBaubewZl.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDatumBaubewZl.MaxLength = 50
        Me.txtDatumBaubewZl.Name = "txtDatumBaubewZl"
        Me.txtDatumBaubewZl.Size = New System.Drawing.Size(89, 21)
        Me.txtDatumBaubewZl.TabIndex = 27
        '
        'txtDatumBenuetzZl
        '
        Me.txtDatumBenuetzZl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtDatumBenuetzZl.Location = New System.Drawing.Point(591, 672)
        Me.txtDatumBenuetzZl.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDatumBenuetzZl.MaxLength = 50
        Me.txtDatumBenuetzZl.Name = "txtDatumBenuetzZl"
        Me.txtDatumBenuetzZl.Size = New System.Drawing.Size(89, 21)
        Me.txtDatumBenuetzZl.TabIndex = 29
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = true
        Me.Label31.Location = New System.Drawing.Point(569, 648)
        Me.Label31.Margin = New System.Windows.Forms.Padding(3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(17, 15)
        Me.Label31.TabIndex = 163
        Me.Label31.Text = "Zl"
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = true
        Me.Label33.Location = New System.Drawing.Point(569, 673)
        Me.Label33.Margin = New System.Windows.Forms.Padding(3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 15)
        Me.Label33.TabIndex = 166
        Me.Label33.Text = "Zl"
        '
        'dpickDatBaubewill
        '
        Me.dpickDatBaubewill.Location = New System.Drawing.Point(296, 646)
        Me.dpickDatBaubewill.Margin = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dpickDatBaubewill.Name = "dpickDatBaubewill"
        Me.dpickDatBaubewill.Size = New System.Drawing.Size(21, 21)
        Me.dpickDatBaubewill.TabIndex = 228
        '
        'dpickDatBenutz
        '
        Me.dpickDatBenutz.Location = New System.Drawing.Point(296, 671)
        Me.dpickDatBenutz.Margin = New System.Windows.Forms.Padding(0, 1, 1, 1)
        Me.dpickDatBenutz.Name = "dpickDatBenutz"
        Me.dpickDatBenutz.Size = New System.Drawing.Size(21, 21)
        Me.dpickDatBenutz.TabIndex = 228
        '
        'Label45
        '
        Me.Label45.AutoSize = true
        Me.Label45.Location = New System.Drawing.Point(3, 967)
        Me.Label45.Margin = New System.Windows.Forms.Padding(3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(149, 15)
        Me.Label45.TabIndex = 230
        Me.Label45.Text = "Datum der letzten Prüfung"
        '
        'Label46
        '
        Me.Label46.AutoSize = true
        Me.Label46.Location = New System.Drawing.Point(3, 992)
        Me.Label46.Margin = New System.Windows.Forms.Padding(3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(165, 15)
        Me.Label46.TabIndex = 231
        Me.Label46.Text = "Datum der nächsten Prüfung"
        '
        'Label47
        '
        Me.Label47.AutoSize = true
        Me.Label47.Location = New System.Drawing.Point(3, 1017)
        Me.Label47.Margin = New System.Windows.Forms.Padding(3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(129, 15)
        Me.Label47.TabIndex = 232
        Me.Label47.Text = "Datum der Erinnerung"
        '
        'dpPickLetzte
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.dpPickLetzte, 2)
        Me.dpPickLetzte.Location = New System.Drawing.Point(299, 967)
        Me.dpPickLetzte.Name = "dpPickLetzte"
        Me.dpPickLetzte.Size = New System.Drawing.Size(17, 21)
        Me.dpPickLetzte.TabIndex = 236
        '
        'dpPickNaechste
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.dpPickNaechste, 2)
        Me.dpPickNaechste.Location = New System.Drawing.Point(299, 992)
        Me.dpPickNaechste.Name = "dpPickNaechste"
        Me.dpPickNaechste.Size = New System.Drawing.Size(17, 21)
        Me.dpPickNaechste.TabIndex = 237
        '
        'dpPickErinnerung
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.dpPickErinnerung, 2)
        Me.dpPickErinnerung.Location = New System.Drawing.Point(299, 1017)
        Me.dpPickErinnerung.Name = "dpPickErinnerung"
        Me.dpPickErinnerung.Size = New System.Drawing.Size(17, 21)
        Me.dpPickErinnerung.TabIndex = 238
        '
        'tbLetztePr
        '
        Me.tbLetztePr.BackColor = System.Drawing.Color.White
        Me.tbLetztePr.Location = New System.Drawing.Point(207, 967)
        Me.tbLetztePr.Name = "tbLetztePr"
        Me.tbLetztePr.ReadOnly = true
        Me.tbLetztePr.Size = New System.Drawing.Size(86, 21)
        Me.tbLetztePr.TabIndex = 239
        '
        'tbNaechstePr
        '
        Me.tbNaechstePr.BackColor = System.Drawing.Color.White
        Me.tbNaechstePr.Location = New System.Drawing.Point(207, 992)
        Me.tbNaechstePr.Name = "tbNaechstePr"
        Me.tbNaechstePr.ReadOnly = true
        Me.tbNaechstePr.Size = New System.Drawing.Size(86, 21)
        Me.tbNaechstePr.TabIndex = 240
        '
        'tbErinnerung
        '
        Me.tbErinnerung.BackColor = System.Drawing.Color.White
        Me.tbErinnerung.Location = New System.Drawing.Point(207, 1017)
        Me.tbErinnerung.Name = "tbErinnerung"
        Me.tbErinnerung.ReadOnly = true
        Me.tbErinnerung.Size = New System.Drawing.Size(86, 21)
        Me.tbErinnerung.TabIndex = 241
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel3, 3)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 69.19431!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.80569!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 162!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label49, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label50, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label51, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label52, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label53, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label54, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label55, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.tbFirma, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.tbAnsprech, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.tbTel, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.tbMobil, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.tbEmail, 1, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.cbWartung, 1, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label56, 2, 7)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(592, 1083)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 8
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(328, 215)
        Me.TableLayoutPanel3.TabIndex = 243
        '
        'Label49
        '
        Me.Label49.AutoSize = true
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label49, 3)
        Me.Label49.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label49.Location = New System.Drawing.Point(3, 3)
        Me.Label49.Margin = New System.Windows.Forms.Padding(3)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(181, 18)
        Me.Label49.TabIndex = 169
        Me.Label49.Text = "Externe Aufzugswartung"
        '
        'Label50
        '
        Me.Label50.AutoSize = true
        Me.Label50.Location = New System.Drawing.Point(3, 58)
        Me.Label50.Margin = New System.Windows.Forms.Padding(3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(39, 15)
        Me.Label50.TabIndex = 175
        Me.Label50.Text = "Firma"
        '
        'Label51
        '
        Me.Label51.AutoSize = true
        Me.Label51.Location = New System.Drawing.Point(3, 83)
        Me.Label51.Margin = New System.Windows.Forms.Padding(3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(98, 15)
        Me.Label51.TabIndex = 176
        Me.Label51.Text = "Ansprechpartner"
        '
        'Label52
        '
        Me.Label52.AutoSize = true
        Me.Label52.Location = New System.Drawing.Point(3, 108)
        Me.Label52.Margin = New System.Windows.Forms.Padding(3)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(94, 15)
        Me.Label52.TabIndex = 177
        Me.Label52.Text = "Telefonnummer"
        '
        'Label53
        '
        Me.Label53.AutoSize = true
        Me.Label53.Location = New System.Drawing.Point(3, 133)
        Me.Label53.Margin = New System.Windows.Forms.Padding(3)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(98, 19)
        Me.Label53.TabIndex = 178
        Me.Label53.Text = "Mobiltelefonnummer"
        '
        'Label54
        '
        Me.Label54.AutoSize = true
        Me.Label54.Location = New System.Drawing.Point(3, 183)
        Me.Label54.Margin = New System.Windows.Forms.Padding(3)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(102, 15)
        Me.Label54.TabIndex = 179
        Me.Label54.Text = "Wartungsintervall"
        '
        'Label55
        '
        Me.Label55.AutoSize = true
        Me.Label55.Location = New System.Drawing.Point(3, 158)
        Me.Label55.Margin = New System.Windows.Forms.Padding(3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(39, 15)
        Me.Label55.TabIndex = 180
        Me.Label55.Text = "Email"
        '
        'tbFirma
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.tbFirma, 2)
        Me.tbFirma.Location = New System.Drawing.Point(117, 58)
        Me.tbFirma.Name = "tbFirma"
        Me.tbFirma.Size = New System.Drawing.Size(173, 21)
        Me.tbFirma.TabIndex = 240
        '
        'tbAnsprech
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.tbAnsprech, 2)
        Me.tbAnsprech.Location = New System.Drawing.Point(117, 83)
        Me.tbAnsprech.Name = "tbAnsprech"
        Me.tbAnsprech.Size = New System.Drawing.Size(173, 21)
        Me.tbAnsprech.TabIndex = 241
        '
        'tbTel
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.tbTel, 2)
        Me.tbTel.Location = New System.Drawing.Point(117, 108)
        Me.tbTel.Name = "tbTel"
        Me.tbTel.Size = New System.Drawing.Size(173, 21)
        Me.tbTel.TabIndex = 242
        '
        'tbMobil
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.tbMobil, 2)
        Me.tbMobil.Location = New System.Drawing.Point(117, 133)
        Me.tbMobil.Name = "tbMobil"
        Me.tbMobil.Size = New System.Drawing.Size(173, 21)
        Me.tbMobil.TabIndex = 243
        '
        'tbEmail
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.tbEmail, 2)
        Me.tbEmail.Location = New System.Drawing.Point(117, 158)
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(173, 21)
        Me.tbEmail.TabIndex = 244
        '
        'cbWartung
        '
        Me.cbWartung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbWartung.FormattingEnabled = true
        Me.cbWartung.Items.AddRange(New Object() {"", "2", "3", "6", "12"})
        Me.cbWartung.Location = New System.Drawing.Point(117, 183)
        Me.cbWartung.Name = "cbWartung"
        Me.cbWartung.Size = New System.Drawing.Size(45, 23)
        Me.cbWartung.TabIndex = 245
        '
        'Label56
        '
        Me.Label56.AutoSize = true
        Me.Label56.Location = New System.Drawing.Point(168, 183)
        Me.Label56.Margin = New System.Windows.Forms.Padding(3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(47, 15)
        Me.Label56.TabIndex = 246
        Me.Label56.Text = "Monate"
        '
        'cmdMaengel
        '
        Me.cmdMaengel.Location = New System.Drawing.Point(809, 867)
        Me.cmdMaengel.Name = "cmdMaengel"
        Me.TableLayoutPanel1.SetRowSpan(Me.cmdMaengel, 2)
        Me.cmdMaengel.Size = New System.Drawing.Size(68, 22)
        Me.cmdMaengel.TabIndex = 244
        Me.cmdMaengel.Text = "Mängel"
        Me.cmdMaengel.UseVisualStyleBackColor = true
        '
        'lblDokument
        '
        Me.lblDokument.AutoSize = true
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblDokument, 2)
        Me.lblDokument.Location = New System.Drawing.Point(809, 80)
        Me.lblDokument.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblDokument.Name = "lblDokument"
        Me.lblDokument.Size = New System.Drawing.Size(71, 15)
        Me.lblDokument.TabIndex = 245
        Me.lblDokument.TabStop = true
        Me.lblDokument.Text = "Dokumente"
        '
        'cmbLiftId
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbLiftId, 2)
        Me.cmbLiftId.FormattingEnabled = true
        Me.cmbLiftId.Location = New System.Drawing.Point(297, 76)
        Me.cmbLiftId.Margin = New System.Windows.Forms.Padding(1)
        Me.cmbLiftId.Name = "cmbLiftId"
        Me.cmbLiftId.Size = New System.Drawing.Size(163, 23)
        Me.cmbLiftId.TabIndex = 246
        '
        'Label26
        '
        Me.Label26.AutoSize = true
        Me.Label26.Location = New System.Drawing.Point(3, 448)
        Me.Label26.Margin = New System.Windows.Forms.Padding(3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(95, 15)
        Me.Label26.TabIndex = 52
        Me.Label26.Text = "Fabriksnummer"
        '
        'txtFabriksnummer
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtFabriksnummer, 2)
        Me.txtFabriksnummer.Location = New System.Drawing.Point(206, 447)
        Me.txtFabriksnummer.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFabriksnummer.Name = "txtFabriksnummer"
        Me.txtFabriksnummer.Size = New System.Drawing.Size(150, 21)
        Me.txtFabriksnummer.TabIndex = 19
        '
        'Label57
        '
        Me.Label57.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label57.AutoSize = true
        Me.Label57.Location = New System.Drawing.Point(433, 448)
        Me.Label57.Margin = New System.Windows.Forms.Padding(3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(153, 15)
        Me.Label57.TabIndex = 247
        Me.Label57.Text = "Prüfnr. (TÜV Aufzugsprüfer)"
        '
        'tbPruefnr
        '
        Me.tbPruefnr.Location = New System.Drawing.Point(592, 448)
        Me.tbPruefnr.Name = "tbPruefnr"
        Me.tbPruefnr.Size = New System.Drawing.Size(87, 21)
        Me.tbPruefnr.TabIndex = 248
        '
        'Label58
        '
        Me.Label58.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label58.AutoSize = true
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label58, 2)
        Me.Label58.Location = New System.Drawing.Point(757, 423)
        Me.Label58.Margin = New System.Windows.Forms.Padding(3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(163, 15)
        Me.Label58.TabIndex = 249
        Me.Label58.Text = "Letzte Modernisierung (Jahr)"
        '
        'tbModernisierung
        '
        Me.tbModernisierung.Location = New System.Drawing.Point(926, 423)
        Me.tbModernisierung.Name = "tbModernisierung"
        Me.tbModernisierung.Size = New System.Drawing.Size(63, 21)
        Me.tbModernisierung.TabIndex = 250
        '
        'Label59
        '
        Me.Label59.AutoSize = true
        Me.Label59.Location = New System.Drawing.Point(3, 398)
        Me.Label59.Margin = New System.Windows.Forms.Padding(3)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(149, 15)
        Me.Label59.TabIndex = 45
        Me.Label59.Text = "Kabinengröße Breite (cm)"
        '
        'Label60
        '
        Me.Label60.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label60.AutoSize = true
        Me.Label60.Location = New System.Drawing.Point(442, 398)
        Me.Label60.Margin = New System.Windows.Forms.Padding(3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(144, 15)
        Me.Label60.TabIndex = 45
        Me.Label60.Text = "Kabinengröße Tiefe (cm)"
        '
        'tbKabineBreite
        '
        Me.tbKabineBreite.Location = New System.Drawing.Point(207, 398)
        Me.tbKabineBreite.Name = "tbKabineBreite"
        Me.tbKabineBreite.Size = New System.Drawing.Size(86, 21)
        Me.tbKabineBreite.TabIndex = 251
        '
        'tbKabineTiefe
        '
        Me.tbKabineTiefe.Location = New System.Drawing.Point(592, 398)
        Me.tbKabineTiefe.Name = "tbKabineTiefe"
        Me.tbKabineTiefe.Size = New System.Drawing.Size(87, 21)
        Me.tbKabineTiefe.TabIndex = 252
        '
        'Label34
        '
        Me.Label34.AutoSize = true
        Me.Label34.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label34.Location = New System.Drawing.Point(3, 698)
        Me.Label34.Margin = New System.Windows.Forms.Padding(3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(95, 15)
        Me.Label34.TabIndex = 167
        Me.Label34.Text = "Notruf ergeht an"
        '
        'txtNotruf
        '
        Me.txtNotruf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtNotruf, 3)
        Me.txtNotruf.Location = New System.Drawing.Point(206, 697)
        Me.txtNotruf.Margin = New System.Windows.Forms.Padding(2)
        Me.txtNotruf.Name = "txtNotruf"
        Me.txtNotruf.Size = New System.Drawing.Size(381, 21)
        Me.txtNotruf.TabIndex = 30
        '
        'Label61
        '
        Me.Label61.AutoSize = true
        Me.Label61.Location = New System.Drawing.Point(3, 723)
        Me.Label61.Margin = New System.Windows.Forms.Padding(3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(57, 15)
        Me.Label61.TabIndex = 253
        Me.Label61.Text = "Lichgitter"
        '
        'Label62
        '
        Me.Label62.AutoSize = true
        Me.Label62.Location = New System.Drawing.Point(3, 748)
        Me.Label62.Margin = New System.Windows.Forms.Padding(3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(178, 15)
        Me.Label62.TabIndex = 253
        Me.Label62.Text = "Einzelanlage (eigener Schacht)"
        '
        'Label63
        '
        Me.Label63.AutoSize = true
        Me.Label63.Location = New System.Drawing.Point(3, 773)
        Me.Label63.Margin = New System.Windows.Forms.Padding(3)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(79, 15)
        Me.Label63.TabIndex = 253
        Me.Label63.Text = "Schachttüren"
        '
        'Label64
        '
        Me.Label64.AutoSize = true
        Me.Label64.Location = New System.Drawing.Point(3, 802)
        Me.Label64.Margin = New System.Windows.Forms.Padding(3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(74, 15)
        Me.Label64.TabIndex = 253
        Me.Label64.Text = "Kabinentüre"
        '
        'Label67
        '
        Me.Label67.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label67.AutoSize = true
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label67, 2)
        Me.Label67.Location = New System.Drawing.Point(496, 748)
        Me.Label67.Margin = New System.Windows.Forms.Padding(3)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(183, 15)
        Me.Label67.TabIndex = 253
        Me.Label67.Text = "Duplexanlage (eigener Schacht)"
        '
        'chkLichtgitter
        '
        Me.chkLichtgitter.AutoSize = true
        Me.chkLichtgitter.Location = New System.Drawing.Point(207, 723)
        Me.chkLichtgitter.Name = "chkLichtgitter"
        Me.chkLichtgitter.Size = New System.Drawing.Size(15, 14)
        Me.chkLichtgitter.TabIndex = 254
        Me.chkLichtgitter.UseVisualStyleBackColor = true
        '
        'chkEinzel
        '
        Me.chkEinzel.AutoSize = true
        Me.chkEinzel.Location = New System.Drawing.Point(207, 748)
        Me.chkEinzel.Name = "chkEinzel"
        Me.chkEinzel.Size = New System.Drawing.Size(15, 14)
        Me.chkEinzel.TabIndex = 256
        Me.chkEinzel.UseVisualStyleBackColor = true
        '
        'chkLichtvorhang
        '
        Me.chkLichtvorhang.AutoSize = true
        Me.chkLichtvorhang.Location = New System.Drawing.Point(685, 723)
        Me.chkLichtvorhang.Name = "chkLichtvorhang"
        Me.chkLichtvorhang.Size = New System.Drawing.Size(15, 14)
        Me.chkLichtvorhang.TabIndex = 255
        Me.chkLichtvorhang.UseVisualStyleBackColor = true
        '
        'Label66
        '
        Me.Label66.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label66.AutoSize = true
        Me.Label66.Location = New System.Drawing.Point(602, 723)
        Me.Label66.Margin = New System.Windows.Forms.Padding(3)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(77, 15)
        Me.Label66.TabIndex = 253
        Me.Label66.Text = "Lichtvorhang"
        '
        'Label68
        '
        Me.Label68.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label68.AutoSize = true
        Me.Label68.Location = New System.Drawing.Point(640, 773)
        Me.Label68.Margin = New System.Windows.Forms.Padding(3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(39, 15)
        Me.Label68.TabIndex = 253
        Me.Label68.Text = "Türart"
        '
        'Label69
        '
        Me.Label69.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label69.AutoSize = true
        Me.Label69.Location = New System.Drawing.Point(640, 802)
        Me.Label69.Margin = New System.Windows.Forms.Padding(3)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(39, 15)
        Me.Label69.TabIndex = 253
        Me.Label69.Text = "Türart"
        '
        'chkDuplex
        '
        Me.chkDuplex.AutoSize = true
        Me.chkDuplex.Location = New System.Drawing.Point(685, 748)
        Me.chkDuplex.Name = "chkDuplex"
        Me.chkDuplex.Size = New System.Drawing.Size(15, 14)
        Me.chkDuplex.TabIndex = 257
        Me.chkDuplex.UseVisualStyleBackColor = true
        '
        'chkSchacht
        '
        Me.chkSchacht.AutoSize = true
        Me.chkSchacht.Location = New System.Drawing.Point(207, 773)
        Me.chkSchacht.Name = "chkSchacht"
        Me.chkSchacht.Size = New System.Drawing.Size(15, 14)
        Me.chkSchacht.TabIndex = 258
        Me.chkSchacht.UseVisualStyleBackColor = true
        '
        'chkKabine
        '
        Me.chkKabine.AutoSize = true
        Me.chkKabine.Location = New System.Drawing.Point(207, 802)
        Me.chkKabine.Name = "chkKabine"
        Me.chkKabine.Size = New System.Drawing.Size(15, 14)
        Me.chkKabine.TabIndex = 259
        Me.chkKabine.UseVisualStyleBackColor = true
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel4, 2)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel4.Controls.Add(Me.radSchachtSchiebe, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.radSchachtDreh, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(685, 773)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(200, 23)
        Me.TableLayoutPanel4.TabIndex = 265
        '
        'radSchachtSchiebe
        '
        Me.radSchachtSchiebe.AutoSize = true
        Me.radSchachtSchiebe.Location = New System.Drawing.Point(3, 3)
        Me.radSchachtSchiebe.Name = "radSchachtSchiebe"
        Me.radSchachtSchiebe.Size = New System.Drawing.Size(91, 17)
        Me.radSchachtSchiebe.TabIndex = 262
        Me.radSchachtSchiebe.TabStop = true
        Me.radSchachtSchiebe.Text = "Schiebetüre"
        Me.radSchachtSchiebe.UseVisualStyleBackColor = true
        '
        'radSchachtDreh
        '
        Me.radSchachtDreh.AutoSize = true
        Me.radSchachtDreh.Location = New System.Drawing.Point(103, 3)
        Me.radSchachtDreh.Name = "radSchachtDreh"
        Me.radSchachtDreh.Size = New System.Drawing.Size(66, 17)
        Me.radSchachtDreh.TabIndex = 263
        Me.radSchachtDreh.TabStop = true
        Me.radSchachtDreh.Text = "Drehtür"
        Me.radSchachtDreh.UseVisualStyleBackColor = true
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel5, 2)
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel5.Controls.Add(Me.radKabineSchiebe, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.radKabineRolltor, 1, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(685, 802)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(200, 23)
        Me.TableLayoutPanel5.TabIndex = 266
        '
        'radKabineSchiebe
        '
        Me.radKabineSchiebe.AutoSize = true
        Me.radKabineSchiebe.Location = New System.Drawing.Point(3, 3)
        Me.radKabineSchiebe.Name = "radKabineSchiebe"
        Me.radKabineSchiebe.Size = New System.Drawing.Size(91, 17)
        Me.radKabineSchiebe.TabIndex = 262
        Me.radKabineSchiebe.TabStop = true
        Me.radKabineSchiebe.Text = "Schiebetüre"
        Me.radKabineSchiebe.UseVisualStyleBackColor = true
        '
        'radKabineRolltor
        '
        Me.radKabineRolltor.AutoSize = true
        Me.radKabineRolltor.Location = New System.Drawing.Point(103, 3)
        Me.radKabineRolltor.Name = "radKabineRolltor"
        Me.radKabineRolltor.Size = New System.Drawing.Size(75, 17)
        Me.radKabineRolltor.TabIndex = 264
        Me.radKabineRolltor.TabStop = true
        Me.radKabineRolltor.Text = "(Roll) Tor"
        Me.radKabineRolltor.UseVisualStyleBackColor = true
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel6, 4)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.66666!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label70, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.dgStammdaten, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.lblPersonAdd, 1, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 1083)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(583, 216)
        Me.TableLayoutPanel6.TabIndex = 268
        '
        'Label70
        '
        Me.Label70.AutoSize = true
        Me.Label70.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label70.Location = New System.Drawing.Point(3, 3)
        Me.Label70.Margin = New System.Windows.Forms.Padding(3)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(176, 18)
        Me.Label70.TabIndex = 168
        Me.Label70.Text = "Interne Aufzugswartung"
        '
        'dgStammdaten
        '
        Me.dgStammdaten.AllowUserToAddRows = false
        Me.dgStammdaten.AllowUserToDeleteRows = false
        Me.dgStammdaten.AllowUserToResizeRows = false
        Me.dgStammdaten.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dgStammdaten.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgStammdaten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableLayoutPanel6.SetColumnSpan(Me.dgStammdaten, 2)
        Me.dgStammdaten.EnableHeadersVisualStyles = false
        Me.dgStammdaten.Location = New System.Drawing.Point(6, 30)
        Me.dgStammdaten.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.dgStammdaten.MultiSelect = false
        Me.dgStammdaten.Name = "dgStammdaten"
        Me.dgStammdaten.RowHeadersWidth = 25
        Me.dgStammdaten.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgStammdaten.ShowEditingIcon = false
        Me.dgStammdaten.Size = New System.Drawing.Size(571, 186)
        Me.dgStammdaten.TabIndex = 267
        '
        'lblPersonAdd
        '
        Me.lblPersonAdd.AutoSize = true
        Me.lblPersonAdd.Location = New System.Drawing.Point(391, 3)
        Me.lblPersonAdd.Margin = New System.Windows.Forms.Padding(3)
        Me.lblPersonAdd.Name = "lblPersonAdd"
        Me.lblPersonAdd.Size = New System.Drawing.Size(110, 15)
        Me.lblPersonAdd.TabIndex = 268
        Me.lblPersonAdd.TabStop = true
        Me.lblPersonAdd.Text = "Person hinzufügen"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdFinalize)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdSave)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdCancel)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(629, 546)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(379, 30)
        Me.FlowLayoutPanel1.TabIndex = 229
        '
        'cmdFinalize
        '
        Me.cmdFinalize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cmdFinalize.Location = New System.Drawing.Point(3, 3)
        Me.cmdFinalize.Name = "cmdFinalize"
        Me.cmdFinalize.Size = New System.Drawing.Size(86, 24)
        Me.cmdFinalize.TabIndex = 187
        Me.cmdFinalize.Text = "Abschließen"
        Me.cmdFinalize.UseVisualStyleBackColor = true
        '
        'LiftEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 14!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Name = "LiftEdit"
        Me.Size = New System.Drawing.Size(1008, 576)
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.TableLayoutPanel1.PerformLayout
        Me.cmnuEdit.ResumeLayout(false)
        Me.TableLayoutPanel3.ResumeLayout(false)
        Me.TableLayoutPanel3.PerformLayout
        Me.TableLayoutPanel4.ResumeLayout(false)
        Me.TableLayoutPanel4.PerformLayout
        Me.TableLayoutPanel5.ResumeLayout(false)
        Me.TableLayoutPanel5.PerformLayout
        Me.TableLayoutPanel6.ResumeLayout(false)
        Me.TableLayoutPanel6.PerformLayout
        CType(Me.dgStammdaten,System.ComponentModel.ISupportInitialize).EndInit
        Me.FlowLayoutPanel1.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
End Class
