Imports System.Resources
Imports ISH.BLL.Persons
Imports ISH.int_engine
Imports ISH.XMLStructure
Imports ISH.BLL
Imports ISH.Classes
Imports ISH.Utils
Imports ISH.CustomFieldView
Imports ISH.CustomComboBox
Imports ISH.ISH_ComboBox
Imports ISH.CustomFieldsLoaderMenue
Imports System.Data.SqlClient
Imports ISH.ISH_DataGridView
Imports ISH.ISHClasses

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class LiftEdit
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Designer-managed container; components created with it are disposed together with it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each of these six boxes is saved through CheckMap as a plain true or false. A null column
    ''' loads as unchecked and is written back as false, never as null.
    ''' </summary>
    Friend WithEvents chkLichtgitter As System.Windows.Forms.CheckBox
    Friend WithEvents chkEinzel As System.Windows.Forms.CheckBox
    Friend WithEvents chkLichtvorhang As System.Windows.Forms.CheckBox
    Friend WithEvents chkDuplex As System.Windows.Forms.CheckBox
    Friend WithEvents chkSchacht As System.Windows.Forms.CheckBox
    Friend WithEvents chkKabine As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Radio buttons exclude each other only within the same parent container. Which of these four
    ''' switch each other off depends on the panels they are placed in, not on their names.
    ''' </summary>
    Friend WithEvents radSchachtSchiebe As System.Windows.Forms.RadioButton
    Friend WithEvents radSchachtDreh As System.Windows.Forms.RadioButton
    Friend WithEvents radKabineSchiebe As System.Windows.Forms.RadioButton
    Friend WithEvents radKabineRolltor As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The grid's DataSource is the DataTable from LoadWartung. lblPersonAdd_LinkClicked and
    ''' SaveLift both cast it back to DataTable and rely on its column names Datum, PNR, Person,
    ''' Betreuung and Notbefreiung.
    ''' </summary>
    Friend WithEvents dgStammdaten As ISH.ISH_DataGridView
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents lblPersonAdd As System.Windows.Forms.LinkLabel

#Region "Variables"
    ''' <summary>
    ''' Raised after a successful finalize and also on cancel, always with empty EventArgs. A
    ''' listener therefore cannot tell whether anything was saved.
    ''' </summary>
    Public Event editfinalized As EventHandler
    Private m_DataSource As ISHDataSource
    Private m_SecPolicy As LROOESecurityPolicy
    ''' <summary>
    ''' Chooses between insert (neu) and update (bearbeiten) in SaveLift. After the first successful
    ''' save it switches to bearbeiten, so later saves update the same row.
    ''' </summary>
    Private m_liftmode As ModeEnum

    ''' <summary>
    ''' The auto_id of the t_aufzug row. In mode neu it starts as the value passed in and is
    ''' replaced by the key the insert returns.
    ''' </summary>
    Private m_autoId As Integer

    ''' <summary>
    ''' Set only when an existing lift is loaded, from the property description, and handed on to
    ''' the LiftMaengel window.
    ''' </summary>
    Private m_LiegInfo As String

    Private m_ExternalAction As ISH.BLL.Persons.PersonSelector.ExternalActions

    ''' <summary>
    ''' Result of the edit query in LoadLift; only its first row is read.
    ''' </summary>
    Dim m_dt As DataTable
    ''' <summary>
    ''' Separator between the personnel numbers in PersonSelector.SelectedPNRs.
    ''' </summary>
    Private Const SepPNR As String = ";"
    Public Const ProvidedName As String = "Aufzugsmanagement"
    ''' <summary>
    ''' Day-month-year with dashes. It is used both to display dates and, through ParseDate, to read
    ''' them back, so the two must stay identical.
    ''' </summary>
    Public Const DateTimeFormatStr As String = "dd-MM-yyyy"
    ''' <summary>
    ''' Set by SaveLift and read right after it by the save and finalize handlers to decide whether
    ''' to report success or raise editfinalized.
    ''' </summary>
    Private ErrSaving As Boolean


    Private m_DocCatID As Integer
    ''' <summary>
    ''' Record key for the document plug-in; LoadLift and SaveLift keep it equal to m_autoId.
    ''' </summary>
    Private m_DocWID As Integer
    Private m_LiegID As String

    Private m_PluginManager As ISH.PlugInLib.PlugInManager

#End Region

    ''' <summary>
    ''' autoID arrives as a string and is converted with CInt, so a non-numeric value throws here,
    ''' before the control is shown.
    ''' </summary>
    Public Sub New(ByVal autoID As String, ByVal DataSource As ISHDataSource, ByVal liftmode As ModeEnum, ByVal liegid As String, ByVal PluginManager As ISH.PlugInLib.PlugInManager)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        m_autoId = CInt(autoID)
        m_DataSource = DataSource
        m_liftmode = liftmode
        m_LiegID = liegid
        m_PluginManager = PluginManager
        ' Permissions are looked up under ProvidedName; LiftEdit_Load uses AllowWrite from this
        ' policy to enable or disable every saving control.
        m_SecPolicy = LROOESecurityProvider.GetInheritedSecPolicy(ProvidedName)
    End Sub

    ''' <summary>
    ''' The text fields and their t_aufzug columns; date fields hold DateTimeFormatStr.
    ''' </summary>
    Private Function FieldMap() As Dictionary(Of Control, String)
        ' A new dictionary is built on each call. LoadLift, SaveLift and FieldValue all walk it,
        ' so adding a control and column here makes it load and save, provided the edit query and
        ' t_aufzug both have that column.
        Return New Dictionary(Of Control, String) From {
            {cmbLiftId, "lift_id"}, {txtLiegID, "lieg_id"}, {txtObjID, "objekt_id"}, {txtKarteinr, "karteinr"},
            {txtBetriebsort, "betriebsort"}, {cbEigentuemer, "eigentuemer"}, {cbArtAnlage, "art"},
            {txtzusaetzlicheBeschr, "beschreibung"}, {txtAntriebsart, "antriebsart"}, {txtNennlast, "nennlast_kg"},
            {txtNennlastPers, "nennlast_pers"}, {txtNenngeschw, "nenngeschw"}, {txtFoerderhoehe, "foerderhoehe"},
            {txtHaltestellen, "haltestellen"}, {txtLadestellen, "ladestellen"}, {tbKabineBreite, "kabine_breite"},
            {tbKabineTiefe, "kabine_tiefe"}, {txterrichter, "errichter"}, {txtBaujahr, "baujahr"},
            {tbModernisierung, "modernisierung"}, {txtFabriksnummer, "fabriksnr"}, {tbPruefnr, "pruefnr"},
            {txtFahrbahn_vom, "vom"}, {txtFahrban_bis, "bis"}, {txtPruefungWann, "pruefung_sachv"},
            {txtGesetzWann, "pruefung_aufzugsw"}, {txtAbnahmne, "datum_abnahme"}, {txtBemerkung, "bemerkungen"},
            {txtDatumBaubew, "datum_baubew"}, {txtDatumBaubewZl, "zl_baubew"}, {txtDatumBenuetz, "datum_benuetzungsbew"},
            {txtDatumBenuetzZl, "zl_benuetzungsbew"}, {txtNotruf, "notruf"}, {txtFirmapruefer, "firma_pruefer"},
            {txtNamePruefer, "pruefer"}, {txtStrassePruefer, "strasse_pruefer"}, {txtHausnrPruefer, "hausnummer_pruefer"},
            {txtOrtPruefer, "ort_pruefer"}, {txtPLZPruefer, "plz_pruefer"}, {tbLetztePr, "letzte_pruefung"},
            {tbNaechstePr, "naechste_pruefung"}, {tbErinnerung, "erinnerung"}, {tbFirma, "fa_name"},
            {tbAnsprech, "fa_ansprechpartner"}, {tbTel, "fa_telefon"}, {tbMobil, "fa_mobil"}, {tbEmail, "fa_email"},
            {cbWartung, "fa_wartungsintervall"}}
    End Function

    ''' <summary>
    ''' Same scheme as FieldMap, for the check boxes and their boolean columns.
    ''' </summary>
    Private Function CheckMap() As Dictionary(Of CheckBox, String)
        Return New Dictionary(Of CheckBox, String) From {
            {chkLichtgitter, "lichtgitter"}, {chkEinzel, "einzelanlage"}, {chkLichtvorhang, "lichtvorhang"},
            {chkDuplex, "duplex"}, {chkSchacht, "schachttueren"}, {chkKabine, "kabinentuere"}}
    End Function

    Private Sub LiftEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without write permission nothing can be saved.
        cmdSave.Enabled = m_SecPolicy.AllowWrite
        cmdFinalize.Enabled = m_SecPolicy.AllowWrite
        mnuSave.Enabled = m_SecPolicy.AllowWrite
        mnuFinalize.Enabled = m_SecPolicy.AllowWrite
        lblPersonAdd.Enabled = m_SecPolicy.AllowWrite
        LoadLift()
    End Sub

    ''' <summary>
    ''' Opens the connection first because RunQuery, FillLiftIds and LoadWartung all use
    ''' m_DataSource.Connection directly. Any failure, including an edit query that returns no row,
    ''' ends in one error box.
    ''' </summary>
    Private Sub LoadLift()
        Try
            m_DataSource.OpenConnection()
            ' Both combos offer the distinct values already stored in t_aufzug, so the user can
            ' reuse earlier entries or type a new one.
            cbEigentuemer.DataSource = m_DataSource.RunQuery("select distinct eigentuemer from t_aufzug where eigentuemer is not null order by 1").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToList
            cbArtAnlage.DataSource = m_DataSource.RunQuery("select distinct art from t_aufzug where art is not null order by 1").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToList
            ' Binding a list selects its first item, so the text is cleared to keep a new lift
            ' from inheriting the first owner or type.
            cbEigentuemer.Text = ""
            cbArtAnlage.Text = ""

            If m_liftmode = ModeEnum.bearbeiten Then
                m_dt = RunQuery(My.Resources.sqlLiftDataEdit, "@autoid", m_autoId)
                Dim row As DataRow = m_dt.Rows(0)

                For Each field In FieldMap()
                    ' Null becomes an empty box, and Date values are shown in DateTimeFormatStr so
                    ' FieldValue can parse them back. Everything else uses ToString.
                    If IsDBNull(row(field.Value)) Then
                        field.Key.Text = ""
                    ElseIf TypeOf row(field.Value) Is Date Then
                        field.Key.Text = CDate(row(field.Value)).ToString(DateTimeFormatStr)
                    Else
                        field.Key.Text = row(field.Value).ToString
                    End If
                Next
                For Each check In CheckMap()
                    check.Key.Checked = Not IsDBNull(row(check.Value)) AndAlso CBool(row(check.Value))
                Next
                ' Each nullable door column drives two radio buttons. True checks the sliding one,
                ' false checks the other, and null leaves both unchecked; SaveLift reverses this
                ' mapping.
                radSchachtSchiebe.Checked = Not IsDBNull(row("schachttuer_schiebe")) AndAlso CBool(row("schachttuer_schiebe"))
                radSchachtDreh.Checked = Not IsDBNull(row("schachttuer_schiebe")) AndAlso Not CBool(row("schachttuer_schiebe"))
                radKabineSchiebe.Checked = Not IsDBNull(row("kabinentuer_schiebe")) AndAlso CBool(row("kabinentuer_schiebe"))
                radKabineRolltor.Checked = Not IsDBNull(row("kabinentuer_schiebe")) AndAlso Not CBool(row("kabinentuer_schiebe"))
                txtLiegBez.Text = row("wirtschaftskoerper").ToString
                txtObjektbez.Text = row("objektbezeichnung").ToString
                ' For an existing lift, the property ID comes from the stored row rather than from
                ' the constructor argument.
                m_LiegID = txtLiegID.Text
                m_LiegInfo = txtLiegBez.Text
            End If
            ' In mode neu this still shows the ID passed to the constructor until SaveLift
            ' replaces it.
            txtautoID.Text = CStr(m_autoId)
            m_DocWID = m_autoId
            ' Runs after the fields are filled so FillLiftIds keeps the loaded lift_id. In mode
            ' neu, LoadWartung still returns an empty table with the right columns, which adding
            ' persons and saving depend on.
            FillLiftIds()
            LoadWartung()
            m_DataSource.CloseConnection()
        Catch ex As Exception
            MsgBox("Fehler beim Laden der Aufzugsdaten!", MsgBoxStyle.Critical)
        Finally
            ' Covers the failure path; on success the connection has already been closed above.
            If Not m_DataSource Is Nothing Then
                m_DataSource.CloseConnection()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The Lift-ID combo offers the lift points of the property.
    ''' </summary>
    Private Sub FillLiftIds()
        ' Replacing the DataSource changes the combo's text, so the current Lift-ID is saved first
        ' and put back afterwards.
        Dim liftId As String = cmbLiftId.Text
        ' Only points whose rkv_id starts with exactly the six characters of the property ID
        ' match. For example, "AB1234" matches "AB1234-07", but an ID of any other length matches
        ' nothing.
        Dim dt As DataTable = RunQuery("select rkv_id from t_items_point where left(rkv_id, 6) = @liegid order by rkv_id", "@liegid", txtLiegID.Text)
        cmbLiftId.DataSource = dt.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToList
        cmbLiftId.Text = liftId
    End Sub

    Private Sub txtLiegID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLiegID.Leave
        Try
            ' Errors are swallowed, so leaving the field never shows a message and the combo keeps
            ' its previous list.
            FillLiftIds()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The internal maintenance of the lift: one row per person.
    ''' </summary>
    Private Sub LoadWartung()
        ' The aliases are the column names used later by positional row adds and by SaveLift. The
        ' left join keeps rows whose person no longer exists, with an empty Person.
        dgStammdaten.DataSource = RunQuery("select w.datum as ""Datum"", w.pnr as ""PNR"", p.ident as ""Person"", w.betreuung as ""Betreuung"", w.notbefreiung as ""Notbefreiung"" " &
            "from t_aufzug_wartung w left join t_fms_person p on p.pnr = w.pnr where w.liftid = @liftid order by w.datum, w.pnr", "@liftid", m_autoId)
    End Sub

    ''' <summary>
    ''' Runs a query with one parameter.
    ''' </summary>
    Private Function RunQuery(ByVal sql As String, ByVal name As String, ByVal value As Object) As DataTable
        ' Uses the current connection as is, so callers open it first. The parameter is created
        ' under the name given, which must match the one in the SQL.
        Dim command As Data.Common.DbCommand = m_DataSource.Connection.CreateCommand
        command.CommandText = sql
        command.Parameters.Add(m_DataSource.GetNewParameter(name, value))
        Dim dt As New DataTable
        m_DataSource.GetDataAdapter(command).Fill(dt)
        command.Dispose()
        Return dt
    End Function

    Private Sub lblPersonAdd_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPersonAdd.LinkClicked
        Try
            ' PersonSelector returns the chosen numbers joined by SepPNR. Empty entries are
            ' dropped, so "12;;34;" yields 12 and 34.
            Dim selector As New PersonSelector(m_DataSource, m_ExternalAction)
            If selector.ShowDialog(Me) = DialogResult.OK Then
                Dim dt As DataTable = CType(dgStammdaten.DataSource, DataTable)
                For Each pnr As String In selector.SelectedPNRs.Split(New String() {SepPNR}, StringSplitOptions.RemoveEmptyEntries)
                    Dim person As DataTable = RunQuery("select ident from t_fms_person where pnr = @pnr", "@pnr", pnr)
                    ' Values are positional in the column order of LoadWartung: today, the PNR,
                    ' the person's ident or null if none is found, then both flags false. Rows
                    ' only enter the grid table, and duplicates are not checked; they reach the
                    ' database when SaveLift runs.
                    dt.Rows.Add(Today, pnr, If(person.Rows.Count > 0, person.Rows(0)(0), DBNull.Value), False, False)
                Next
            End If
            selector.Dispose()
        Catch ex As Exception
            MsgBox("Fehler bei der Personenauswahl!", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Empty text gives Nothing. Any text not in exactly DateTimeFormatStr throws a
    ''' FormatException, which SaveLift's handler turns into a rollback and an error box.
    ''' </summary>
    Private Function ParseDate(ByVal text As String) As Date?
        If text = String.Empty Then Return Nothing
        Return Date.ParseExact(text, DateTimeFormatStr, Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Function FieldValue(ByVal field As Control) As Object
        ' An empty box is stored as null, so clearing a field clears its column.
        If field.Text = String.Empty Then Return DBNull.Value
        ' Only these two fields are sent as integers; non-numeric text throws and aborts the save.
        If field Is txtHaltestellen OrElse field Is txtLadestellen Then Return CInt(field.Text)
        ' Only these five boxes are converted to Date. Every other field, including the other
        ' date-like ones, is sent as text.
        If New Control() {txtDatumBaubew, txtDatumBenuetz, tbLetztePr, tbNaechstePr, tbErinnerung}.Contains(field) Then Return ParseDate(field.Text).Value
        Return field.Text
    End Function

    ''' <summary>
    ''' Writes every field: an update in mode bearbeiten, an insert in mode neu, after which the
    ''' editor holds the new lift. ErrSaving tells whether it failed.
    ''' </summary>
    Private Sub SaveLift()
        ErrSaving = False
        ' The property ID is mandatory; text that is only blanks counts as empty, and nothing is
        ' written.
        If txtLiegID.Text.Trim = String.Empty Then
            MsgBox("Bitte geben Sie eine Lieg-ID ein!", MsgBoxStyle.Exclamation, "Speichern...")
            ErrSaving = True
            Exit Sub
        End If
        Dim objtrans As Data.Common.DbTransaction = Nothing
        Try
            m_DataSource.OpenConnection()
            ' One transaction covers the lift row and its maintenance rows, so a failure in either
            ' undoes both.
            objtrans = m_DataSource.Connection.BeginTransaction
            Dim command As Data.Common.DbCommand = m_DataSource.Connection.CreateCommand
            command.Transaction = objtrans
            Dim columns As New List(Of String)
            For Each field In FieldMap()
                columns.Add(field.Value)
                ' Each parameter is named "@" plus its column, which lets the column list alone
                ' build both statements.
                command.Parameters.Add(m_DataSource.GetNewParameter("@" & field.Value, FieldValue(field.Key)))
            Next
            For Each check In CheckMap()
                columns.Add(check.Value)
                command.Parameters.Add(m_DataSource.GetNewParameter("@" & check.Value, check.Key.Checked))
            Next
            columns.Add("schachttuer_schiebe")
            ' If neither door radio is checked, null is stored; otherwise the value is whether the
            ' sliding one is checked. CObj gives both branches the type Object.
            command.Parameters.Add(m_DataSource.GetNewParameter("@schachttuer_schiebe", If(radSchachtSchiebe.Checked Or radSchachtDreh.Checked, CObj(radSchachtSchiebe.Checked), DBNull.Value)))
            columns.Add("kabinentuer_schiebe")
            command.Parameters.Add(m_DataSource.GetNewParameter("@kabinentuer_schiebe", If(radKabineSchiebe.Checked Or radKabineRolltor.Checked, CObj(radKabineSchiebe.Checked), DBNull.Value)))

            If m_liftmode = ModeEnum.neu Then
                ' With columns lift_id and lieg_id this builds "insert into t_aufzug
                ' (lift_id,lieg_id) values (@lift_id,@lieg_id) returning auto_id". ExecuteScalar
                ' reads the new key from it.
                command.CommandText = "insert into t_aufzug (" & String.Join(",", columns) & ") values (@" & String.Join(",@", columns) & ") returning auto_id"
                m_autoId = CInt(command.ExecuteScalar())
            Else
                ' The same list becomes "set lift_id=@lift_id,lieg_id=@lieg_id,..." with the row
                ' picked by @auto_id.
                command.CommandText = "update t_aufzug set " & String.Join(",", columns.Select(Function(c) c & "=@" & c)) & " where auto_id=@auto_id"
                command.Parameters.Add(m_DataSource.GetNewParameter("@auto_id", m_autoId))
                command.ExecuteNonQuery()
            End If

            ' Internal maintenance: the rows of the grid replace those stored.
            command.Parameters.Clear()
            ' All stored rows for the lift are deleted before the grid's rows are inserted. For a
            ' new lift, m_autoId is already the key just returned.
            command.CommandText = "delete from t_aufzug_wartung where liftid=@liftid"
            command.Parameters.Add(m_DataSource.GetNewParameter("@liftid", m_autoId))
            command.ExecuteNonQuery()
            command.CommandText = "insert into t_aufzug_wartung (liftid, datum, pnr, betreuung, notbefreiung) values (@liftid, @datum, @pnr, @betreuung, @notbefreiung)"
            For Each row As DataRow In CType(dgStammdaten.DataSource, DataTable).Rows
                command.Parameters.Clear()
                command.Parameters.Add(m_DataSource.GetNewParameter("@liftid", m_autoId))
                command.Parameters.Add(m_DataSource.GetNewParameter("@datum", row("Datum")))
                command.Parameters.Add(m_DataSource.GetNewParameter("@pnr", row("PNR")))
                command.Parameters.Add(m_DataSource.GetNewParameter("@betreuung", row("Betreuung")))
                command.Parameters.Add(m_DataSource.GetNewParameter("@notbefreiung", row("Notbefreiung")))
                command.ExecuteNonQuery()
            Next
            ' The commit comes before the appointment call. If that call fails, the lift stays
            ' saved, and the Connection check in the handler skips the rollback because a
            ' committed transaction no longer has a connection.
            objtrans.Commit()
            command.Dispose()
            ' From now on the editor behaves as for an existing lift, so another save updates
            ' instead of inserting a second row.
            m_liftmode = ModeEnum.bearbeiten
            txtautoID.Text = CStr(m_autoId)
            m_DocWID = m_autoId

            ' The test dates become appointments of the lift, keyed by its Lift-ID.
            LiftMaengel.InsertIntoTFMTermine(m_DataSource, m_autoId, ParseDate(tbErinnerung.Text), ParseDate(tbLetztePr.Text), ParseDate(tbNaechstePr.Text),
                                             "Aufzugprüfung", "Aufzugprüfung: " & cmbLiftId.Text, "Aufzugpruefung", ProvidedName, cmbLiftId.Text, False, txtFabriksnummer.Text)
            ' The appointment call above reuses the test-date boxes through ParseDate, so empty
            ' boxes pass Nothing.
            m_DataSource.CloseConnection()
        Catch ex As Exception
            ErrSaving = True
            ' Rolls back only while the transaction is still open.
            If Not objtrans Is Nothing AndAlso Not objtrans.Connection Is Nothing Then objtrans.Rollback()
            If Not m_DataSource Is Nothing Then m_DataSource.CloseConnection()
            MsgBox("Fehler beim Speichern des Aufzugs!", MsgBoxStyle.Critical, "Fehler...")
        End Try
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click, mnuSave.Click
        SaveLift()
        ' The message appears only when SaveLift reported no error; SaveLift has already shown its
        ' own message otherwise.
        If Not ErrSaving Then MsgBox("Speicherung erfolgreich", MsgBoxStyle.Information)
    End Sub

    Private Sub cmdFinalize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFinalize.Click, mnuFinalize.Click
        SaveLift()
        ' The host is notified only after a successful save, so on failure the editor stays open
        ' with the user's input.
        If Not ErrSaving Then RaiseEvent editfinalized(Me, New System.EventArgs())
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click, mnuCancel.Click
        ' Raises the same event without saving anything.
        RaiseEvent editfinalized(Me, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Each date picker fills the date box beside it.
    ''' </summary>
    Private Sub DatePicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpickDatBaubewill.ValueChanged, dpickDatBenutz.ValueChanged,
        dpPickLetzte.ValueChanged, dpPickNaechste.ValueChanged, dpPickErinnerung.ValueChanged
        ' Maps each picker to its box. The chosen date is written in DateTimeFormatStr, so it
        ' parses back without error when saving.
        Dim dateBoxes As New Dictionary(Of DateTimePicker, TextBox) From {
            {dpickDatBaubewill, txtDatumBaubew}, {dpickDatBenutz, txtDatumBenuetz}, {dpPickLetzte, tbLetztePr},
            {dpPickNaechste, tbNaechstePr}, {dpPickErinnerung, tbErinnerung}}
        dateBoxes(CType(sender, DateTimePicker)).Text = CType(sender, DateTimePicker).Value.ToString(DateTimeFormatStr)
    End Sub

    ''' <summary>
    ''' The test dates are read-only; Delete or Backspace empties them.
    ''' </summary>
    Private Sub tbPruefDatum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbLetztePr.KeyDown, tbNaechstePr.KeyDown, tbErinnerung.KeyDown
        ' Emptying a box makes SaveLift store null for it and pass Nothing for that date to the
        ' appointments.
        If e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back Then
            CType(sender, TextBox).Text = String.Empty
        End If
    End Sub

    Private Sub lblDokument_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblDokument.LinkClicked
        ' Documents are addressed by category and by m_DocWID, which equals the lift's auto_id.
        m_PluginManager.ShowDocuments(m_DocCatID, m_DocWID)
    End Sub

    Private Sub cmdMaengel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMaengel.Click
        ' A new lift has no stored row yet, so defects can only be opened once SaveLift has
        ' switched the mode.
        If m_liftmode = ModeEnum.neu Then
            MsgBox("Bitte speichern Sie den Aufzug zuerst!", MsgBoxStyle.Information, "Mängel...")
        Else
            ' Passes the write permission on, so the defects window follows this control's
            ' security policy.
            Dim maengel As New LiftMaengel(m_DataSource, m_autoId, m_SecPolicy.AllowWrite, txtLiegID.Text, txtObjID.Text, cmbLiftId.Text, m_LiegInfo, txtFabriksnummer.Text)
            maengel.Show(Me)
        End If
    End Sub

End Class
