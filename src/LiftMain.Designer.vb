<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LiftMain
    Inherits ISH.PlugInLib.AbstractPlugInUC

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LiftMain))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.panTop = New System.Windows.Forms.Panel()
        Me.cmdReports1 = New System.Windows.Forms.Button()
        Me.panMain = New System.Windows.Forms.Panel()
        Me.panLift = New System.Windows.Forms.Panel()
        Me.DataGridFilterBox1 = New ISH.DataGridFilterBox()
        Me.dgLift = New ISH.ISH_DataGridView()
        Me.colLIEGID = New ISH.ISH_LinkColumn()
        Me.colWirtschaftskoerper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colObjId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colObjBez = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLiftID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFabriksNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAdresse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cmnuSelect = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeselectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.loeschen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colFill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAutoID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmnuLift = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblFilterCount = New System.Windows.Forms.Label()
        Me.cmdImport = New System.Windows.Forms.Button()
        Me.cmdReports = New System.Windows.Forms.Button()
        Me.chkFilLiegID = New System.Windows.Forms.CheckBox()
        Me.panHTrim_Filter = New System.Windows.Forms.Panel()
        Me.cmbEig = New System.Windows.Forms.ComboBox()
        Me.cmbObjTyp = New System.Windows.Forms.ComboBox()
        Me.chkFilObjBez = New System.Windows.Forms.CheckBox()
        Me.cmdRefreshFilter = New System.Windows.Forms.Button()
        Me.cmbObjBez = New System.Windows.Forms.ComboBox()
        Me.cmbLiegID = New System.Windows.Forms.ComboBox()
        Me.chkFilEig = New System.Windows.Forms.CheckBox()
        Me.cmbWEinheit = New System.Windows.Forms.ComboBox()
        Me.chkFilAdr = New System.Windows.Forms.CheckBox()
        Me.cmbAdresse = New System.Windows.Forms.ComboBox()
        Me.chkFilter = New System.Windows.Forms.CheckBox()
        Me.chkFilObjtyp = New System.Windows.Forms.CheckBox()
        Me.chkFilWIEin = New System.Windows.Forms.CheckBox()
        Me.hlp = New ISH.BLL.ISHHelpProvider()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panMain.SuspendLayout()
        Me.panLift.SuspendLayout()
        CType(Me.dgLift, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuSelect.SuspendLayout()
        Me.cmnuLift.SuspendLayout()
        Me.SuspendLayout()
        '
        'panTop
        '
        Me.panTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panTop.Location = New System.Drawing.Point(0, 0)
        Me.panTop.Name = "panTop"
        Me.panTop.Size = New System.Drawing.Size(969, 60)
        Me.panTop.TabIndex = 0
        '
        'cmdReports1
        '
        Me.cmdReports1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdReports1.Location = New System.Drawing.Point(885, 33)
        Me.cmdReports1.Name = "cmdReports1"
        Me.cmdReports1.Size = New System.Drawing.Size(75, 24)
        Me.cmdReports1.TabIndex = 7
        Me.cmdReports1.Text = "Berichte alt"
        Me.cmdReports1.UseVisualStyleBackColor = True
        Me.cmdReports1.Visible = False
        '
        'panMain
        '
        Me.panMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panMain.Controls.Add(Me.panLift)
        Me.panMain.Location = New System.Drawing.Point(6, 66)
        Me.panMain.Name = "panMain"
        Me.panMain.Size = New System.Drawing.Size(963, 354)
        Me.panMain.TabIndex = 7
        '
        'panLift
        '
        Me.panLift.Controls.Add(Me.DataGridFilterBox1)
        Me.panLift.Controls.Add(Me.cmdImport)
        Me.panLift.Controls.Add(Me.cmdReports)
        Me.panLift.Controls.Add(Me.cmdReports1)
        Me.panLift.Controls.Add(Me.chkFilLiegID)
        Me.panLift.Controls.Add(Me.panHTrim_Filter)
        Me.panLift.Controls.Add(Me.cmbEig)
        Me.panLift.Controls.Add(Me.cmbObjTyp)
        Me.panLift.Controls.Add(Me.chkFilObjBez)
        Me.panLift.Controls.Add(Me.cmdRefreshFilter)
        Me.panLift.Controls.Add(Me.cmbObjBez)
        Me.panLift.Controls.Add(Me.cmbLiegID)
        Me.panLift.Controls.Add(Me.chkFilEig)
        Me.panLift.Controls.Add(Me.cmbWEinheit)
        Me.panLift.Controls.Add(Me.chkFilAdr)
        Me.panLift.Controls.Add(Me.cmbAdresse)
        Me.panLift.Controls.Add(Me.chkFilter)
        Me.panLift.Controls.Add(Me.chkFilObjtyp)
        Me.panLift.Controls.Add(Me.lblFilterCount)
        Me.panLift.Controls.Add(Me.chkFilWIEin)
        Me.panLift.Controls.Add(Me.dgLift)
        Me.panLift.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panLift.Location = New System.Drawing.Point(0, 0)
        Me.panLift.Name = "panLift"
        Me.panLift.Size = New System.Drawing.Size(963, 354)
        Me.panLift.TabIndex = 1
        '
        'DataGridFilterBox1
        '
        Me.DataGridFilterBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridFilterBox1.Datagrid = Me.dgLift
        Me.DataGridFilterBox1.ExcludeColumns = New String(-1) {}
        Me.DataGridFilterBox1.FilterDelay = 250
        Me.DataGridFilterBox1.FilterLabel = Me.lblFilterCount
        Me.DataGridFilterBox1.FilterPrefix = Nothing
        Me.DataGridFilterBox1.FilterPrefixOr = False
        Me.DataGridFilterBox1.Location = New System.Drawing.Point(763, 60)
        Me.DataGridFilterBox1.ManualFilter = Nothing
        Me.DataGridFilterBox1.ManualFilterOr = False
        Me.DataGridFilterBox1.MinimumSize = New System.Drawing.Size(0, 22)
        Me.DataGridFilterBox1.Name = "DataGridFilterBox1"
        Me.DataGridFilterBox1.SetFiltertext = ""
        Me.DataGridFilterBox1.Size = New System.Drawing.Size(197, 22)
        Me.DataGridFilterBox1.TabIndex = 68
        '
        'dgLift
        '
        Me.dgLift.AllowUserToAddRows = False
        Me.dgLift.AllowUserToDeleteRows = False
        Me.dgLift.AllowUserToResizeRows = False
        Me.dgLift.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgLift.BackgroundColor = System.Drawing.Color.White
        Me.dgLift.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgLift.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgLift.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgLift.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgLift.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colLIEGID, Me.colWirtschaftskoerper, Me.colObjId, Me.colObjBez, Me.colLiftID, Me.colFabriksNr, Me.colAdresse, Me.colSelect, Me.loeschen, Me.colFill, Me.colAutoID})
        Me.dgLift.ContextMenuStrip = Me.cmnuLift
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 9.0!)
        DataGridViewCellStyle7.ForeColor = ISH.ISH_Theming.Theming.CurrentTheme.TextColor
        DataGridViewCellStyle7.SelectionBackColor = ISH.ISH_Theming.Theming.CurrentTheme.AccentColor
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgLift.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgLift.EnableHeadersVisualStyles = False
        Me.dgLift.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgLift.GridColor = System.Drawing.Color.White
        Me.dgLift.Location = New System.Drawing.Point(0, 93)
        Me.dgLift.Margin = New System.Windows.Forms.Padding(0)
        Me.dgLift.MultiSelect = False
        Me.dgLift.Name = "dgLift"
        Me.dgLift.RowHeadersVisible = False
        Me.dgLift.RowHeadersWidth = 25
        Me.dgLift.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgLift.ShowEditingIcon = False
        Me.dgLift.Size = New System.Drawing.Size(963, 296)
        Me.dgLift.TabIndex = 0
        '
        'colLIEGID
        '
        Me.colLIEGID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colLIEGID.DataPropertyName = "LIEG_ID"
        DataGridViewCellStyle8.NullValue = "**ND**"
        Me.colLIEGID.DefaultCellStyle = DataGridViewCellStyle8
        Me.colLIEGID.HeaderText = "Lieg-ID"
        Me.colLIEGID.Name = "colLIEGID"
        Me.colLIEGID.ReadOnly = True
        Me.colLIEGID.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colLIEGID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colLIEGID.VisitedLinkColor = System.Drawing.Color.Blue
        Me.colLIEGID.Width = 69
        '
        'colWirtschaftskoerper
        '
        Me.colWirtschaftskoerper.DataPropertyName = "Wirtschaftskoerper"
        Me.colWirtschaftskoerper.HeaderText = "Wirtschaftseinheit"
        Me.colWirtschaftskoerper.Name = "colWirtschaftskoerper"
        Me.colWirtschaftskoerper.ReadOnly = True
        Me.colWirtschaftskoerper.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colWirtschaftskoerper.Width = 290
        '
        'colObjId
        '
        Me.colObjId.DataPropertyName = "Objekt_ID"
        DataGridViewCellStyle9.NullValue = "**ND**"
        Me.colObjId.DefaultCellStyle = DataGridViewCellStyle9
        Me.colObjId.HeaderText = "Objekt-ID"
        Me.colObjId.Name = "colObjId"
        Me.colObjId.ReadOnly = True
        Me.colObjId.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colObjId.Width = 70
        '
        'colObjBez
        '
        Me.colObjBez.DataPropertyName = "objektbezeichnung"
        DataGridViewCellStyle10.NullValue = "**ND**"
        Me.colObjBez.DefaultCellStyle = DataGridViewCellStyle10
        Me.colObjBez.HeaderText = "Obj. Bezeichnung"
        Me.colObjBez.Name = "colObjBez"
        Me.colObjBez.ReadOnly = True
        Me.colObjBez.Width = 180
        '
        'colLiftID
        '
        Me.colLiftID.DataPropertyName = "Lift_ID"
        DataGridViewCellStyle11.NullValue = "**ND**"
        Me.colLiftID.DefaultCellStyle = DataGridViewCellStyle11
        Me.colLiftID.HeaderText = "Lift-ID"
        Me.colLiftID.Name = "colLiftID"
        Me.colLiftID.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colLiftID.Width = 120
        '
        'colFabriksNr
        '
        Me.colFabriksNr.DataPropertyName = "FABRIKSNR"
        Me.colFabriksNr.HeaderText = "Fabriks Nr."
        Me.colFabriksNr.Name = "colFabriksNr"
        Me.colFabriksNr.ReadOnly = True
        '
        'colAdresse
        '
        Me.colAdresse.DataPropertyName = "art"
        Me.colAdresse.HeaderText = "Art"
        Me.colAdresse.Name = "colAdresse"
        Me.colAdresse.ReadOnly = True
        Me.colAdresse.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colAdresse.Width = 180
        '
        'colSelect
        '
        Me.colSelect.ContextMenuStrip = Me.cmnuSelect
        Me.colSelect.HeaderText = ""
        Me.colSelect.Name = "colSelect"
        Me.colSelect.Width = 20
        '
        'cmnuSelect
        '
        Me.cmnuSelect.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelectAll, Me.mnuDeselectAll})
        Me.cmnuSelect.Name = "cmnuAreaSel"
        Me.cmnuSelect.Size = New System.Drawing.Size(163, 48)
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Name = "mnuSelectAll"
        Me.mnuSelectAll.Size = New System.Drawing.Size(162, 22)
        Me.mnuSelectAll.Text = "Alle auswählen"
        '
        'mnuDeselectAll
        '
        Me.mnuDeselectAll.Name = "mnuDeselectAll"
        Me.mnuDeselectAll.Size = New System.Drawing.Size(162, 22)
        Me.mnuDeselectAll.Text = "Keine auswählen"
        '
        'loeschen
        '
        Me.loeschen.FillWeight = 25.0!
        Me.loeschen.HeaderText = ""
        Me.loeschen.Image = CType(resources.GetObject("loeschen.Image"), System.Drawing.Image)
        Me.loeschen.Name = "loeschen"
        Me.loeschen.Width = 25
        '
        'colFill
        '
        Me.colFill.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colFill.HeaderText = ""
        Me.colFill.Name = "colFill"
        Me.colFill.ReadOnly = True
        '
        'colAutoID
        '
        Me.colAutoID.DataPropertyName = "Auto_ID"
        Me.colAutoID.HeaderText = ""
        Me.colAutoID.Name = "colAutoID"
        Me.colAutoID.Visible = False
        '
        'cmnuLift
        '
        Me.cmnuLift.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdd})
        Me.cmnuLift.Name = "ContextMenuStrip1"
        Me.cmnuLift.Size = New System.Drawing.Size(137, 26)
        '
        'mnuAdd
        '
        Me.mnuAdd.Name = "mnuAdd"
        Me.mnuAdd.Size = New System.Drawing.Size(136, 22)
        Me.mnuAdd.Text = "Hinzufügen"
        '
        'lblFilterCount
        '
        Me.lblFilterCount.AutoSize = True
        Me.lblFilterCount.BackColor = System.Drawing.Color.Transparent
        Me.lblFilterCount.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilterCount.ForeColor = System.Drawing.Color.MidnightBlue
        Me.hlp.SetHelpKeyword(Me.lblFilterCount, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.lblFilterCount, System.Windows.Forms.HelpNavigator.Topic)
        Me.lblFilterCount.Location = New System.Drawing.Point(396, 64)
        Me.lblFilterCount.Name = "lblFilterCount"
        Me.hlp.SetShowHelp(Me.lblFilterCount, True)
        Me.lblFilterCount.Size = New System.Drawing.Size(135, 15)
        Me.lblFilterCount.TabIndex = 57
        Me.lblFilterCount.Text = "keine Daten gefunden!"
        Me.lblFilterCount.Visible = False
        '
        'cmdImport
        '
        Me.cmdImport.Location = New System.Drawing.Point(469, 60)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Size = New System.Drawing.Size(50, 23)
        Me.cmdImport.TabIndex = 67
        Me.cmdImport.Text = "Import"
        Me.cmdImport.UseVisualStyleBackColor = True
        '
        'cmdReports
        '
        Me.cmdReports.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdReports.Location = New System.Drawing.Point(885, 4)
        Me.cmdReports.Name = "cmdReports"
        Me.cmdReports.Size = New System.Drawing.Size(75, 23)
        Me.cmdReports.TabIndex = 66
        Me.cmdReports.Text = "Berichte"
        Me.cmdReports.UseVisualStyleBackColor = True
        '
        'chkFilLiegID
        '
        Me.chkFilLiegID.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkFilLiegID.AutoSize = True
        Me.chkFilLiegID.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hlp.SetHelpKeyword(Me.chkFilLiegID, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.chkFilLiegID, System.Windows.Forms.HelpNavigator.Topic)
        Me.chkFilLiegID.Location = New System.Drawing.Point(3, 3)
        Me.chkFilLiegID.Name = "chkFilLiegID"
        Me.hlp.SetShowHelp(Me.chkFilLiegID, True)
        Me.chkFilLiegID.Size = New System.Drawing.Size(54, 23)
        Me.chkFilLiegID.TabIndex = 60
        Me.chkFilLiegID.Text = "Lieg-ID:"
        Me.chkFilLiegID.UseVisualStyleBackColor = False
        '
        'panHTrim_Filter
        '
        Me.panHTrim_Filter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panHTrim_Filter.BackColor = ISH.ISH_Theming.Theming.CurrentTheme.AccentColor
        Me.panHTrim_Filter.Location = New System.Drawing.Point(3, 87)
        Me.panHTrim_Filter.Name = "panHTrim_Filter"
        Me.panHTrim_Filter.Size = New System.Drawing.Size(957, 3)
        Me.panHTrim_Filter.TabIndex = 65
        '
        'cmbEig
        '
        Me.cmbEig.FormattingEnabled = True
        Me.hlp.SetHelpKeyword(Me.cmbEig, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.cmbEig, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmbEig.Location = New System.Drawing.Point(513, 4)
        Me.cmbEig.MaxDropDownItems = 16
        Me.cmbEig.Name = "cmbEig"
        Me.hlp.SetShowHelp(Me.cmbEig, True)
        Me.cmbEig.Size = New System.Drawing.Size(195, 21)
        Me.cmbEig.TabIndex = 64
        '
        'cmbObjTyp
        '
        Me.cmbObjTyp.FormattingEnabled = True
        Me.hlp.SetHelpKeyword(Me.cmbObjTyp, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.cmbObjTyp, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmbObjTyp.Location = New System.Drawing.Point(459, 32)
        Me.cmbObjTyp.MaxDropDownItems = 16
        Me.cmbObjTyp.Name = "cmbObjTyp"
        Me.hlp.SetShowHelp(Me.cmbObjTyp, True)
        Me.cmbObjTyp.Size = New System.Drawing.Size(249, 21)
        Me.cmbObjTyp.TabIndex = 50
        '
        'chkFilObjBez
        '
        Me.chkFilObjBez.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkFilObjBez.AutoSize = True
        Me.chkFilObjBez.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hlp.SetHelpKeyword(Me.chkFilObjBez, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.chkFilObjBez, System.Windows.Forms.HelpNavigator.Topic)
        Me.chkFilObjBez.Location = New System.Drawing.Point(3, 58)
        Me.chkFilObjBez.Name = "chkFilObjBez"
        Me.hlp.SetShowHelp(Me.chkFilObjBez, True)
        Me.chkFilObjBez.Size = New System.Drawing.Size(112, 23)
        Me.chkFilObjBez.TabIndex = 61
        Me.chkFilObjBez.Text = "Objektbezeichnung:"
        Me.chkFilObjBez.UseVisualStyleBackColor = False
        '
        'cmdRefreshFilter
        '
        Me.hlp.SetHelpKeyword(Me.cmdRefreshFilter, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.cmdRefreshFilter, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmdRefreshFilter.Image = CType(resources.GetObject("cmdRefreshFilter.Image"), System.Drawing.Image)
        Me.cmdRefreshFilter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdRefreshFilter.Location = New System.Drawing.Point(550, 60)
        Me.cmdRefreshFilter.Name = "cmdRefreshFilter"
        Me.hlp.SetShowHelp(Me.cmdRefreshFilter, True)
        Me.cmdRefreshFilter.Size = New System.Drawing.Size(94, 22)
        Me.cmdRefreshFilter.TabIndex = 51
        Me.cmdRefreshFilter.Text = "Aktualisieren"
        Me.cmdRefreshFilter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdRefreshFilter.UseVisualStyleBackColor = True
        '
        'cmbObjBez
        '
        Me.cmbObjBez.FormattingEnabled = True
        Me.hlp.SetHelpKeyword(Me.cmbObjBez, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.cmbObjBez, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmbObjBez.Location = New System.Drawing.Point(121, 59)
        Me.cmbObjBez.MaxDropDownItems = 16
        Me.cmbObjBez.Name = "cmbObjBez"
        Me.hlp.SetShowHelp(Me.cmbObjBez, True)
        Me.cmbObjBez.Size = New System.Drawing.Size(263, 21)
        Me.cmbObjBez.TabIndex = 56
        '
        'cmbLiegID
        '
        Me.cmbLiegID.FormattingEnabled = True
        Me.hlp.SetHelpKeyword(Me.cmbLiegID, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.cmbLiegID, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmbLiegID.Location = New System.Drawing.Point(63, 4)
        Me.cmbLiegID.MaxDropDownItems = 16
        Me.cmbLiegID.Name = "cmbLiegID"
        Me.hlp.SetShowHelp(Me.cmbLiegID, True)
        Me.cmbLiegID.Size = New System.Drawing.Size(73, 21)
        Me.cmbLiegID.TabIndex = 52
        '
        'chkFilEig
        '
        Me.chkFilEig.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkFilEig.AutoSize = True
        Me.chkFilEig.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hlp.SetHelpKeyword(Me.chkFilEig, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.chkFilEig, System.Windows.Forms.HelpNavigator.Topic)
        Me.chkFilEig.Location = New System.Drawing.Point(388, 3)
        Me.chkFilEig.Name = "chkFilEig"
        Me.hlp.SetShowHelp(Me.chkFilEig, True)
        Me.chkFilEig.Size = New System.Drawing.Size(114, 23)
        Me.chkFilEig.TabIndex = 63
        Me.chkFilEig.Text = "Eigentumsverhältnis:"
        Me.chkFilEig.UseVisualStyleBackColor = False
        '
        'cmbWEinheit
        '
        Me.cmbWEinheit.FormattingEnabled = True
        Me.hlp.SetHelpKeyword(Me.cmbWEinheit, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.cmbWEinheit, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmbWEinheit.Location = New System.Drawing.Point(111, 33)
        Me.cmbWEinheit.Margin = New System.Windows.Forms.Padding(1)
        Me.cmbWEinheit.MaxDropDownItems = 16
        Me.cmbWEinheit.Name = "cmbWEinheit"
        Me.hlp.SetShowHelp(Me.cmbWEinheit, True)
        Me.cmbWEinheit.Size = New System.Drawing.Size(273, 21)
        Me.cmbWEinheit.TabIndex = 53
        '
        'chkFilAdr
        '
        Me.chkFilAdr.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkFilAdr.AutoSize = True
        Me.chkFilAdr.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hlp.SetHelpKeyword(Me.chkFilAdr, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.chkFilAdr, System.Windows.Forms.HelpNavigator.Topic)
        Me.chkFilAdr.Location = New System.Drawing.Point(142, 3)
        Me.chkFilAdr.Name = "chkFilAdr"
        Me.hlp.SetShowHelp(Me.chkFilAdr, True)
        Me.chkFilAdr.Size = New System.Drawing.Size(58, 23)
        Me.chkFilAdr.TabIndex = 62
        Me.chkFilAdr.Text = "Adresse:"
        Me.chkFilAdr.UseVisualStyleBackColor = False
        '
        'cmbAdresse
        '
        Me.cmbAdresse.FormattingEnabled = True
        Me.hlp.SetHelpKeyword(Me.cmbAdresse, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.cmbAdresse, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmbAdresse.Location = New System.Drawing.Point(206, 3)
        Me.cmbAdresse.MaxDropDownItems = 16
        Me.cmbAdresse.Name = "cmbAdresse"
        Me.hlp.SetShowHelp(Me.cmbAdresse, True)
        Me.cmbAdresse.Size = New System.Drawing.Size(178, 21)
        Me.cmbAdresse.TabIndex = 54
        '
        'chkFilter
        '
        Me.chkFilter.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkFilter.BackColor = System.Drawing.Color.Transparent
        Me.chkFilter.FlatAppearance.CheckedBackColor = System.Drawing.Color.Khaki
        Me.chkFilter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me.hlp.SetHelpKeyword(Me.chkFilter, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.chkFilter, System.Windows.Forms.HelpNavigator.Topic)
        Me.chkFilter.Image = CType(resources.GetObject("chkFilter.Image"), System.Drawing.Image)
        Me.chkFilter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkFilter.Location = New System.Drawing.Point(650, 60)
        Me.chkFilter.Name = "chkFilter"
        Me.hlp.SetShowHelp(Me.chkFilter, True)
        Me.chkFilter.Size = New System.Drawing.Size(58, 22)
        Me.chkFilter.TabIndex = 55
        Me.chkFilter.Text = "Filtern"
        Me.chkFilter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFilter.UseVisualStyleBackColor = False
        '
        'chkFilObjtyp
        '
        Me.chkFilObjtyp.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkFilObjtyp.AutoSize = True
        Me.chkFilObjtyp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hlp.SetHelpKeyword(Me.chkFilObjtyp, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.chkFilObjtyp, System.Windows.Forms.HelpNavigator.Topic)
        Me.chkFilObjtyp.Location = New System.Drawing.Point(388, 31)
        Me.chkFilObjtyp.Name = "chkFilObjtyp"
        Me.hlp.SetShowHelp(Me.chkFilObjtyp, True)
        Me.chkFilObjtyp.Size = New System.Drawing.Size(65, 23)
        Me.chkFilObjtyp.TabIndex = 59
        Me.chkFilObjtyp.Text = "Objekttyp:"
        Me.chkFilObjtyp.UseVisualStyleBackColor = False
        '
        'chkFilWIEin
        '
        Me.chkFilWIEin.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkFilWIEin.AutoSize = True
        Me.chkFilWIEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.hlp.SetHelpKeyword(Me.chkFilWIEin, "aufzugbeschreibung")
        Me.hlp.SetHelpNavigator(Me.chkFilWIEin, System.Windows.Forms.HelpNavigator.Topic)
        Me.chkFilWIEin.Location = New System.Drawing.Point(3, 32)
        Me.chkFilWIEin.Name = "chkFilWIEin"
        Me.hlp.SetShowHelp(Me.chkFilWIEin, True)
        Me.chkFilWIEin.Size = New System.Drawing.Size(104, 23)
        Me.chkFilWIEin.TabIndex = 58
        Me.chkFilWIEin.Text = "Wirtschaftseinheit:"
        Me.chkFilWIEin.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Wirtschaftskoerper"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Wirtschaftseinheit"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.Width = 290
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Objekt_ID"
        DataGridViewCellStyle2.NullValue = "**ND**"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Objekt-ID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "objektbezeichnung"
        DataGridViewCellStyle5.NullValue = "**ND**"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn3.HeaderText = "Obj. Bezeichnung"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 180
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Lift_ID"
        DataGridViewCellStyle6.NullValue = "**ND**"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.HeaderText = "Lift-ID"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "FABRIKSNR"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Fabirks Nr."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "art"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Art"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.Width = 180
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.HeaderText = ""
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Auto_ID"
        Me.DataGridViewTextBoxColumn8.HeaderText = ""
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'LiftMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panTop)
        Me.Controls.Add(Me.panMain)
        Me.Name = "LiftMain"
        Me.Size = New System.Drawing.Size(969, 463)
        Me.panMain.ResumeLayout(False)
        Me.panLift.ResumeLayout(False)
        Me.panLift.PerformLayout()
        CType(Me.dgLift, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuSelect.ResumeLayout(False)
        Me.cmnuLift.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents panTop As System.Windows.Forms.Panel
    Friend WithEvents panMain As System.Windows.Forms.Panel
    Friend WithEvents cmdReports1 As System.Windows.Forms.Button
    Friend WithEvents dgLift As ISH.ISH_DataGridView
    Friend WithEvents cmnuLift As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colDelete As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents panLift As System.Windows.Forms.Panel
    Friend WithEvents chkFilLiegID As System.Windows.Forms.CheckBox
    Friend WithEvents panHTrim_Filter As System.Windows.Forms.Panel
    Friend WithEvents cmbEig As System.Windows.Forms.ComboBox
    Friend WithEvents cmbObjTyp As System.Windows.Forms.ComboBox
    Friend WithEvents chkFilObjBez As System.Windows.Forms.CheckBox
    Friend WithEvents cmdRefreshFilter As System.Windows.Forms.Button
    Friend WithEvents cmbObjBez As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLiegID As System.Windows.Forms.ComboBox
    Friend WithEvents chkFilEig As System.Windows.Forms.CheckBox
    Friend WithEvents cmbWEinheit As System.Windows.Forms.ComboBox
    Friend WithEvents chkFilAdr As System.Windows.Forms.CheckBox
    Friend WithEvents cmbAdresse As System.Windows.Forms.ComboBox
    Friend WithEvents chkFilter As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilObjtyp As System.Windows.Forms.CheckBox
    Friend WithEvents lblFilterCount As System.Windows.Forms.Label
    Friend WithEvents chkFilWIEin As System.Windows.Forms.CheckBox
    Friend WithEvents cmnuSelect As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeselectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdReports As System.Windows.Forms.Button
    Friend WithEvents colLIEGID As ISH.ISH_LinkColumn
    Friend WithEvents colWirtschaftskoerper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colObjId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colObjBez As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLiftID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFabriksNr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAdresse As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents loeschen As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colFill As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAutoID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdImport As System.Windows.Forms.Button
    Friend WithEvents DataGridFilterBox1 As ISH.DataGridFilterBox
    Friend WithEvents hlp As ISH.BLL.ISHHelpProvider

End Class
