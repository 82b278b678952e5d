' Shows lifts from a project data source in a grid, filters that list through combo boxes and
' negation checkboxes, deletes a lift with its dependent rows, and swaps the list for an edit
' control. On load, control setup runs first, then CheckDataSource fills the list and the filter
' combos and applies a default filter. Every refresh goes through FillLiftList or
' FillLiftListFilter, which both trim rows by the per-project read policy above group level 100
' and try to restore scroll and selection. Report windows opened for checked rows are tracked by
' ID and updated on selection changes until the plugin closes.
Imports System.Data.Common
Imports ISH.PlugInLib
Imports ISH.XMLStructure
Imports ISH.ISH2DEngine.ISHGraphObjects
Imports ISH.BLL
Imports ISH.BLL.Common
Imports ISH.BLL.LROOE
Imports ISH.Model.LROOE

''' <summary>
''' The security name here is the same string as ProvidedName, which the constructor and both list
''' loaders use to look up policies.
''' </summary>
<ISH.PlugInLib.PlugInInfo("Aufzug", True, "Aufzugsmanagement.", False, "", True),
ISH.PlugInLib.SecurityInfo("Aufzugsmanagement")> _
Public Class LiftMain
    Inherits AbstractPlugInUC
    ''' <summary>
    ''' Stays Nothing until CheckDataSource finds the configured source in the active project; every
    ''' data method below relies on it being set.
    ''' </summary>
    Private m_datasource As ISHDataSource
    ''' <summary>
    ''' Holds the edit control shown in panMain; SelectActivePanel replaces it and LiftEditFinalized
    ''' removes, disposes and clears it.
    ''' </summary>
    Private m_LiftBearbeitung As LiftEdit
    ''' <summary>
    ''' Tracks the single window opened by cmdReports_Click_alt; while it is set, further clicks on
    ''' that button do nothing, and FReportsClosed resets it.
    ''' </summary>
    Private m_ReportWindows_alt As FReports = Nothing
    ''' <summary>
    ''' Fetched once in the constructor; GroupLevel 100 or below shows every row, while a higher
    ''' level triggers the per-row LIEG_ID read check in the list loaders.
    ''' </summary>
    Private m_SecPolicy As LROOESecurityPolicy
    ''' <summary>
    ''' Recorded together with m_FirstVisibleRowIndex when an edit is opened from the grid; -1 means
    ''' nothing has been recorded yet.
    ''' </summary>
    Private m_LastSelected_AutoId As Integer = -1
    Private m_FirstVisibleRowIndex As Integer = -1
    ''' <summary>
    ''' Copied from the base class on Load and handed to every LiftEdit this control creates.
    ''' </summary>
    Private m_pluginmanager As PlugInManager
    Public Const ProvidedName As String = "Aufzugsmanagement"
    ''' <summary>
    ''' Open report windows keyed by their ID; ReportFormClosing removes entries,
    ''' CloseAllReportWindows empties it, and the arrange, minimize, restore and selection handlers
    ''' iterate over it.
    ''' </summary>
    Private m_ReportWindows As New Dictionary(Of Guid, ISH.BLL.LROOE.FReports)

    Private Sub FLMain_DockChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Controls are set up before any data is loaded; the new-lift context menu is attached to the
    ''' grid only when the grid is still empty after loading and default filtering.
    ''' </summary>
    Private Sub FLMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeControlState()
        CheckDataSource()
        If dgLift.Rows.Count = 0 Then
            dgLift.ContextMenuStrip = Me.cmnuLift
        End If
    End Sub

    ''' <summary>
    ''' Without an active project or without the configured data source nothing is loaded and
    ''' m_datasource stays Nothing.
    ''' </summary>
    Private Sub CheckDataSource()
        If Not XMLProject.ActiveProject Is Nothing AndAlso Not XMLProject.ActiveProject.GetDataSource(My.Settings.DataSource) Is Nothing Then
            m_datasource = XMLProject.ActiveProject.GetDataSource(My.Settings.DataSource)

            FillLiftList()
            Me.FillFilterCombos()
            Me.InitFilter()

            ' The delete column is visible only with write rights, which is the only way to reach
            ' the delete branch in dgLift_CellContentClick.
            loeschen.Visible = m_SecPolicy.AllowWrite
        End If
    End Sub

    ''' <summary>
    ''' Layout is suspended while the container form is adjusted, so its size, menu and icon change
    ''' in one pass.
    ''' </summary>
    Private Sub InitializeControlState()
        Me.SuspendLayout()
        Me.BackColor = Color.White
        Me.ContainerFormMenu.Visible = False
        ' The container needs room for its frame: a control minimum of 400x300 gives a form
        ' minimum of 410x330.
        ContainerForm.MinimumSize = New Size(MinimumSize.Width + 10, MinimumSize.Height + 30)
        Me.ContainerForm.Icon = System.Drawing.Icon.FromHandle(My.Resources.PlugInIcon.GetHicon)

        ' Turning off column generation keeps the grid to its designer columns, whose names the
        ' click handlers look up.
        dgLift.AutoGenerateColumns = False
        Me.ResumeLayout(True)

        FLMain_Resize(Me, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Default filter: the ownership negation box is checked, so AdaptFilterSql turns that
    ''' condition into Not Like and rows matching the preset text are excluded. Checking chkFilter
    ''' raises CheckedChanged when the box was clear, which already filters and shows the count
    ''' label; the explicit call then filters once more and sets the label text.
    ''' </summary>
    Private Sub InitFilter()
        chkFilEig.CheckState = CheckState.Checked
        cmbEig.Text = "AUFGELASSEN"

        chkFilter.Checked = True
        cmdRefreshFilter_Click(Me, Nothing)
    End Sub

    Private Sub FLMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    End Sub

    ''' <summary>
    ''' The security policy is fetched before the header is built and before any data access,
    ''' because the loaders read its GroupLevel.
    ''' </summary>
    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        m_SecPolicy = LROOESecurityProvider.GetInheritedSecPolicy(Me.ProvidedName)

        hlp.InitializeHelpNamespaceFromType(GetType(LiftMain))
        LoadHeader()
        If m_SecPolicy.GroupLevel <= 100 Then
            cmdImport.Visible = False
        Else
            cmdImport.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Handles the same Load event as FLMain_Load and stores the plugin manager that
    ''' SelectActivePanel passes into each LiftEdit.
    ''' </summary>
    Private Sub LiftMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.m_pluginmanager = Me.PlugInManager
    End Sub
    ''' <summary>
    ''' Loads the unfiltered list from the sqlLiftList resource. Above group level 100, each row's
    ''' LIEG_ID is checked against the per-project policy, and rows without read rights are removed
    ''' before binding.
    ''' </summary>
    Private Sub FillLiftList(Optional ByVal Fill As Boolean = True)
        Try
            m_datasource.OpenConnection()
            dgLift.SuspendLayout()


            Dim DtLift As DataTable
            If m_SecPolicy.GroupLevel <= 100 Then
                DtLift = m_datasource.RunQuery(My.Resources.sqlLiftList)
            Else
                DtLift = m_datasource.RunQuery(My.Resources.sqlLiftList)
                Dim HiddenLiftIDs = New ArrayList
                For Each row As DataRow In DtLift.Rows
                    Try
                        ' A row whose policy lookup throws is caught here and stays visible.
                        If Not LROOESecurityProvider.GetInheritedSecPolicyProjectDependend(ProvidedName, row.Item("LIEG_ID").ToString()).AllowRead Then
                            ' Rows with a null LIEG_ID are never collected, so they remain visible
                            ' whatever the policy returns.
                            If Not IsDBNull(row.Item("LIEG_ID")) Then HiddenLiftIDs.Add(row)
                        End If
                    Catch ex As Exception
                    End Try
                Next

                ' Rows are removed only after the loop, because removing them while enumerating
                ' DtLift.Rows would break the For Each.
                For Each HiddenLiftID As DataRow In HiddenLiftIDs
                    DtLift.Rows.Remove(HiddenLiftID)
                Next
            End If
            ' The old scroll and selection positions are captured before rebinding. -100 marks no
            ' selection, and both restore checks require an index above 0. Example: an old first
            ' row of 12 is restored when the new list has 20 rows but not when it has 8; an old
            ' selection at index 0 is not restored.
            Dim OldDisplayedScrollingRowindex As Integer = dgLift.FirstDisplayedScrollingRowIndex
            Dim OldSelectedRowIndex As Integer = -100
            If dgLift.SelectedRows.Count > 0 Then
                OldSelectedRowIndex = dgLift.SelectedRows(0).Index
            End If

            dgLift.DataSource = DtLift

            If dgLift.Rows.Count > OldDisplayedScrollingRowindex AndAlso OldDisplayedScrollingRowindex > 0 Then dgLift.FirstDisplayedScrollingRowIndex = OldDisplayedScrollingRowindex
            If dgLift.Rows.Count > OldSelectedRowIndex AndAlso OldSelectedRowIndex > 0 Then dgLift.Rows(OldSelectedRowIndex).Selected = True

            m_datasource.CloseConnection()
        Catch ex As Exception
            MsgBox("Fehler beim Laden der Aufzugsübersichtsliste!", MsgBoxStyle.Critical)
        Finally
            ' Finally resumes layout and closes the connection on both the success and the error
            ' path.
            dgLift.ResumeLayout()
            If Not m_datasource Is Nothing Then
                m_datasource.CloseConnection()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A click on the LIEG_ID column opens the editor for that row, and a click on the delete
    ''' column deletes it. Everything else, including header clicks with index -1, is ignored, and
    ''' the outer Try swallows any error.
    ''' </summary>
    Private Sub dgLift_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgLift.CellContentClick
        Try
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
                Dim tColName As String = dgLift.Columns(e.ColumnIndex).Name
                If tColName = colLIEGID.Name Then
                    Dim tRow As DataGridViewRow = dgLift.Rows(e.RowIndex)

                    ' These values are recorded before the list panel is hidden by
                    ' SelectActivePanel.
                    m_LastSelected_AutoId = CInt(tRow.Cells(colAutoID.Name).Value)
                    m_FirstVisibleRowIndex = dgLift.FirstDisplayedScrollingRowIndex

                    Dim tLiegId As String
                    ' A null LIEG_ID is passed to the editor as an empty string instead of failing
                    ' in CStr.
                    If tRow.Cells(colLIEGID.Name).Value Is DBNull.Value Then
                        tLiegId = ""
                    Else
                        tLiegId = CStr(tRow.Cells(colLIEGID.Name).Value)
                    End If

                    SelectActivePanel("Aufzug", CStr(tRow.Cells(colAutoID.Name).Value), "bearbeiten", tLiegId)
                ElseIf tColName = loeschen.Name Then ' Löschen eines Eintrags
                    ' The transaction covers only the t_aufzug delete and is committed
                    ' immediately. The maintenance rows, the date values (keyed by ProvidedName
                    ' and the colLiftID cell, not the auto id) and the defect rows are then
                    ' deleted one after another outside it.
                    If MsgBox("Wollen Sie den Datensatz wirklich löschen?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                        Dim objtrans As DbTransaction = Nothing
                        Try
                            m_datasource.OpenConnection()
                            objtrans = m_datasource.Connection.BeginTransaction
                            Dim objcmd As DbCommand = m_datasource.Connection.CreateCommand
                            Dim tRow As DataGridViewRow = dgLift.Rows(e.RowIndex)
                            Dim strsql As String
                            ' löschen des Eintrags aus der Datenbank
                            strsql = "delete from t_aufzug where auto_id=" & CInt(tRow.Cells(colAutoID.Name).Value)
                            objcmd.CommandText = strsql
                            objcmd.Transaction = objtrans
                            objcmd.ExecuteNonQuery()
                            objtrans.Commit()
                            strsql = "Delete from t_aufzug_wartung where liftid=" & CInt(tRow.Cells(colAutoID.Name).Value)
                            m_datasource.ExcecuteNonQuery(strsql)
                            FMTerminLayer.DeleteDateValues(m_datasource, Me.ProvidedName, tRow.Cells(colLiftID.Name).Value)
                            strsql = "delete from t_aufzug_maengel where aufzugid=" & CInt(tRow.Cells(colAutoID.Name).Value)
                            m_datasource.ExcecuteNonQuery(strsql)
                            ' löschen des Eintrags aus der Liste

                            dgLift.Rows.Remove(tRow)

                            objcmd.Dispose()
                            objcmd = Nothing
                            m_datasource.CloseConnection()
                        Catch ex As Exception
                            ' In the error path a rollback is attempted once a transaction was
                            ' started, the connection is closed, and a message is shown.
                            If Not objtrans Is Nothing AndAlso Not objtrans.Connection Is Nothing Then objtrans.Rollback()
                            If Not m_datasource Is Nothing Then m_datasource.CloseConnection()
                            MsgBox("Fehler beim Löschen des Datensatzes!", MsgBoxStyle.Critical, "Fehler...")
                        End Try
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Any item of this menu opens a blank editor in "neu" mode with "0" as both id and LIEG_ID.
    ''' </summary>
    Private Sub cmnuLift_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmnuLift.ItemClicked
        SelectActivePanel("Aufzug", "0", "neu", "0")
        cmnuLift.Hide()
    End Sub
    ''' <summary>
    ''' Only the name "Aufzug" with status "bearbeiten" or "neu" has an effect. The list panel is
    ''' hidden, a new LiftEdit is docked into panMain, and its editfinalized event is wired to bring
    ''' the list back.
    ''' </summary>
    Private Sub SelectActivePanel(ByVal Name As String, ByVal autoID As String, ByVal status As String, ByVal liegid As String) ' alle Steuerelemente bis auf gewünschte verstecken
        If Name = "Aufzug" Then
            If status = "bearbeiten" Then
                panLift.Visible = False
                m_LiftBearbeitung = New LiftEdit(autoID, m_datasource, ModeEnum.bearbeiten, liegid, m_pluginmanager)
                m_LiftBearbeitung.Dock = DockStyle.Fill
                Me.panMain.Controls.Add(m_LiftBearbeitung)
                AddHandler m_LiftBearbeitung.editfinalized, AddressOf LiftEditFinalized
            ElseIf status = "neu" Then
                panLift.Visible = False
                m_LiftBearbeitung = New LiftEdit(autoID, m_datasource, ModeEnum.neu, liegid, m_pluginmanager)
                m_LiftBearbeitung.Dock = DockStyle.Fill
                Me.panMain.Controls.Add(m_LiftBearbeitung)
                AddHandler m_LiftBearbeitung.editfinalized, AddressOf LiftEditFinalized
            End If
        End If
    End Sub
    ''' <summary>
    ''' The editor is taken out of panMain before disposal. The list is then reloaded under the
    ''' current filter state so that changes made in the editor appear.
    ''' </summary>
    Private Sub LiftEditFinalized(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.panMain.Controls.Remove(m_LiftBearbeitung)
        Me.m_LiftBearbeitung.Dispose()
        m_LiftBearbeitung = Nothing
        panLift.Visible = True
        If chkFilter.Checked Then 'Daten wieder mit gesetzten Filter laden...
            FillLiftListFilter()
        Else 'Daten laden...
            FillLiftList()
        End If

    End Sub

    ''' <summary>
    ''' The header's report button is hidden, but its click event is still wired to
    ''' cmdReports_Click; its help click opens the online help.
    ''' </summary>
    Private Sub LoadHeader()
        Dim ucHead As New ucHeader
        Me.panTop.Controls.Add(ucHead)
        ucHead.Title = ProvidedName
        ucHead.ShowReports = False
        AddHandler ucHead.HelpClicked, AddressOf cmdHelp_Click
        AddHandler ucHead.ReportClicked, AddressOf cmdReports_Click
        ucHead.Dock = DockStyle.Fill
    End Sub


    ''' <summary>
    ''' Checking re-runs the filter and shifts the grid down for the count label; clearing reloads
    ''' the full list and shifts it back. The two status methods only stay aligned because this
    ''' handler alternates them.
    ''' </summary>
    Private Sub chkFilter_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFilter.CheckedChanged
        If chkFilter.Checked Then
            cmdRefreshFilter_Click(Me, New System.EventArgs())
            chkFilter.BackColor = Color.Khaki
            ShowFilterStatus()
        Else
            FillLiftList()
            chkFilter.BackColor = Color.Transparent
            HideFilterStatus()
        End If
    End Sub

    ''' <summary>
    ''' Fills five combos from five query resources (index c picks the pair) and gives each a
    ''' leading "*" row as a wildcard, which FillLiftListFilter turns into %. Example: a query with
    ''' three rows yields "*" followed by those three values.
    ''' </summary>
    Private Sub FillFilterCombos()
        Try
            m_datasource.OpenConnection()

            Dim _DT As DataTable

            Dim sql As String = String.Empty
            Dim targetCombo As ComboBox = Nothing

            For c As Integer = 0 To 4
                Select Case c
                    Case 0
                        sql = My.Resources.sqlLiegLiegID
                        targetCombo = cmbLiegID
                    Case 1
                        sql = My.Resources.sqlLiegWEinheit
                        targetCombo = cmbWEinheit
                    Case 2
                        sql = My.Resources.sqlLiegEigentum
                        targetCombo = cmbEig
                    Case 3
                        sql = My.Resources.sqlLiegAdresse
                        targetCombo = cmbAdresse
                    Case 4
                        sql = My.Resources.sqlLiegObjTyp
                        targetCombo = cmbObjTyp
                End Select

                _DT = m_datasource.RunQuery(sql)

                ' An empty result is rebuilt as one string column, so the combo still gets its "*"
                ' entry.
                If _DT.Rows.Count > 0 Then
                    _DT.Columns(0).DataType = GetType(String)
                Else
                    _DT.Columns.Clear()
                    _DT.Columns.Add("MyCol", GetType(String))
                End If


                ' Renaming the first column to MyCol lets every combo use the same ValueMember.
                _DT.Columns(0).ColumnName = "MyCol"
                _DT.Rows.InsertAt(_DT.NewRow, 0)
                _DT.Rows(0)(0) = "*"

                targetCombo.ValueMember = "MyCol"
                targetCombo.DataSource = _DT
            Next

            'Objektbezeichnung initialisieren
            _DT = New DataTable
            _DT.Columns.Add("OBJBez", GetType(String))
            _DT.Rows.InsertAt(_DT.NewRow, 0)
            _DT.Rows(0)(0) = "*"
            cmbObjBez.ValueMember = "OBJBez"
            cmbObjBez.DataSource = _DT

            m_datasource.CloseConnection()

        Catch ex As Exception
            ' On error the connection is closed and a message is shown; combos not yet reached in
            ' the loop keep their previous data source.
            If Not m_datasource Is Nothing Then
                m_datasource.CloseConnection()
            End If
            MsgBox("Fehler beim Laden der Filterparameter!", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the number of rows shown. On any exception the connection is closed, a message is
    ''' shown and the function returns the default 0, so the status label then reads 0 entries.
    ''' </summary>
    Private Function FillLiftListFilter() As Integer
        ' Builds the filter query from a resource and substitutes each placeholder with the
        ' matching combo text in quotes. In that text * becomes % and ' is doubled: "A*B's"
        ' becomes 'A%B''s'.
        Try
            Dim recordCount As Integer = 0
            m_datasource.OpenConnection()

            Dim SelectCommand As DbCommand = m_datasource.Connection.CreateCommand

            'Filterausdruck zusammenstellen
            SelectCommand.CommandText = Me.AdaptFilterSql(My.Resources.sqlLiftList_Filter)

            SelectCommand.CommandText = SelectCommand.CommandText.Replace("@liegid", "'" + cmbLiegID.Text.Replace("*", "%").Replace("'", "''") + "'")
            SelectCommand.CommandText = SelectCommand.CommandText.Replace("@weinheit", "'" + cmbWEinheit.Text.Replace("*", "%").Replace("'", "''") + "'")
            SelectCommand.CommandText = SelectCommand.CommandText.Replace("@adr", "'" + cmbAdresse.Text.Replace("*", "%").Replace("'", "''") + "'")
            SelectCommand.CommandText = SelectCommand.CommandText.Replace("@objtyp", "'" + cmbObjTyp.Text.Replace("*", "%").Replace("'", "''") + "'")
            SelectCommand.CommandText = SelectCommand.CommandText.Replace("@eig", "'" + cmbEig.Text.Replace("*", "%").Replace("'", "''") + "'")
            SelectCommand.CommandText = SelectCommand.CommandText.Replace("@objbez", "'" + cmbObjBez.Text.Replace("*", "%").Replace("'", "''") + "'")

            Dim DtLift As DataTable
            ' The adapter fills a new DataSet, and its first table is the result that gets bound.
            Dim LiftAdapter As DbDataAdapter = m_datasource.GetDataAdapter(SelectCommand)
            Dim DsLift As New DataSet
            LiftAdapter.Fill(DsLift)
            DtLift = DsLift.Tables(0)

            ' Both branches restore scroll and selection the same way as FillLiftList; the second
            ' one first removes rows the per-project policy does not allow to be read.
            If m_SecPolicy.GroupLevel <= 100 Then
                Dim OldDisplayedScrollingRowindex As Integer = dgLift.FirstDisplayedScrollingRowIndex
                Dim OldSelectedRowIndex As Integer = -100
                If dgLift.SelectedRows.Count > 0 Then
                    OldSelectedRowIndex = dgLift.SelectedRows(0).Index
                End If

                dgLift.DataSource = DtLift

                If dgLift.Rows.Count > OldDisplayedScrollingRowindex AndAlso OldDisplayedScrollingRowindex > 0 Then dgLift.FirstDisplayedScrollingRowIndex = OldDisplayedScrollingRowindex
                If dgLift.Rows.Count > OldSelectedRowIndex AndAlso OldSelectedRowIndex > 0 Then dgLift.Rows(OldSelectedRowIndex).Selected = True
            Else
                Dim HiddenLiftIDs = New ArrayList
                For Each row As DataRow In DtLift.Rows
                    Try
                        ' Unlike FillLiftList, a null LIEG_ID is not exempt here; it is checked as
                        ' its ToString value.
                        If Not LROOESecurityProvider.GetInheritedSecPolicyProjectDependend(ProvidedName, row.Item("LIEG_ID").ToString()).AllowRead Then
                            HiddenLiftIDs.Add(row)
                        End If
                    Catch ex As Exception
                    End Try
                Next
                For Each HiddenLiftID As DataRow In HiddenLiftIDs
                    DtLift.Rows.Remove(HiddenLiftID)
                Next
                ' AcceptChanges marks the remaining rows as unchanged before the table is bound.
                DtLift.AcceptChanges()

                Dim OldDisplayedScrollingRowindex As Integer = dgLift.FirstDisplayedScrollingRowIndex
                Dim OldSelectedRowIndex As Integer = -100
                If dgLift.SelectedRows.Count > 0 Then
                    OldSelectedRowIndex = dgLift.SelectedRows(0).Index
                End If

                dgLift.DataSource = DtLift

                If dgLift.Rows.Count > OldDisplayedScrollingRowindex AndAlso OldDisplayedScrollingRowindex > 0 Then dgLift.FirstDisplayedScrollingRowIndex = OldDisplayedScrollingRowindex
                If dgLift.Rows.Count > OldSelectedRowIndex AndAlso OldSelectedRowIndex > 0 Then dgLift.Rows(OldSelectedRowIndex).Selected = True
            End If
            ' The count is taken after trimming, so the label reports the rows actually shown.
            recordCount = DtLift.Rows.Count

            SelectCommand.Dispose()
            m_datasource.CloseConnection()
            Return recordCount
        Catch ex As Exception
            If Not m_datasource Is Nothing Then m_datasource.CloseConnection()
            MsgBox("Fehler beim Filtern der Aufzugsübersichtsliste!", MsgBoxStyle.Critical)
        End Try

    End Function

    Private Function AdaptFilterSql(ByVal sql As String) As String
        If chkFilLiegID.Checked Then sql = sql.Replace("Like @liegid", " Not Like @liegid")
        If chkFilWIEin.Checked Then sql = sql.Replace("Like @weinheit", " Not Like @weinheit")
        If chkFilAdr.Checked Then sql = sql.Replace("Like @adr", " Not Like @adr")
        If chkFilObjtyp.Checked Then sql = sql.Replace("Like @objtyp", " Not Like @objtyp")
        If chkFilObjBez.Checked Then sql = sql.Replace("like @objbez", " Not Like @objbez")
        If chkFilEig.Checked Then sql = sql.Replace("Like @eig", " Not Like @eig")

        Return sql
    End Function


    ''' <summary>
    ''' Moves the grid down by the label height and shrinks it by the same amount. Example: label
    ''' height 20, grid at Y 100 with height 400 gives Y 120 and height 380. The label sits 2 pixels
    ''' below chkFilObjBez.
    ''' </summary>
    Private Sub ShowFilterStatus()
        dgLift.Location = New System.Drawing.Point(dgLift.Location.X, dgLift.Location.Y + lblFilterCount.Height)
        With dgLift

            .Height = .Height - lblFilterCount.Height

            panHTrim_Filter.Top = panHTrim_Filter.Top + lblFilterCount.Height

            lblFilterCount.Left = chkFilObjBez.Left
            lblFilterCount.Top = chkFilObjBez.Top + chkFilObjBez.Height + 2
            lblFilterCount.Width = dgLift.Width - 10

            lblFilterCount.Visible = True
        End With
    End Sub


    ''' <summary>
    ''' Reverses the grid offset from ShowFilterStatus. The trim panel is set to a fixed position 5
    ''' pixels below chkFilObjBez instead of being moved back by the label height.
    ''' </summary>
    Private Sub HideFilterStatus()
        dgLift.Location = New System.Drawing.Point(dgLift.Location.X, dgLift.Location.Y - lblFilterCount.Height)
        panHTrim_Filter.Top = chkFilObjBez.Top + chkFilObjBez.Height + 5
        With dgLift
            .Height = .Height + lblFilterCount.Height
            lblFilterCount.Visible = False
        End With
    End Sub


    ''' <summary>
    ''' Does nothing while the filter is off, so the count label keeps its last text.
    ''' </summary>
    Private Sub cmdRefreshFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRefreshFilter.Click
        If chkFilter.Checked Then
            Dim _Recordcount As Integer = FillLiftListFilter()
            lblFilterCount.Text = CStr(_Recordcount) + " Aufzugseinträge gefiltert."
        End If
    End Sub

    ''' <summary>
    ''' Enter in any of these five combos re-runs the filter; cmbEig is not wired. The label wording
    ''' here differs from the one used by the refresh button.
    ''' </summary>
    Private Sub cmbLiegID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbLiegID.KeyDown,
         cmbObjBez.KeyDown,
         cmbObjTyp.KeyDown, cmbWEinheit.KeyDown, cmbAdresse.KeyDown
        If chkFilter.Checked And e.KeyCode = Keys.Enter Then
            Dim _Recordcount As Integer = FillLiftListFilter()
            lblFilterCount.Text = CStr(_Recordcount) + " Liegenschaften gefiltert."
        End If
    End Sub


    ''' <summary>
    ''' Sets or clears the check column on every grid row; these checks decide which rows reach the
    ''' report methods.
    ''' </summary>
    Private Sub cmnuSelect_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmnuSelect.ItemClicked
        Dim tClickedItemName As String = e.ClickedItem.Name

        If tClickedItemName = mnuSelectAll.Name Then
            For Each tRow As DataGridViewRow In dgLift.Rows
                tRow.Cells(colSelect.Name).Value = True
            Next
        ElseIf tClickedItemName = mnuDeselectAll.Name Then
            For Each tRow As DataGridViewRow In dgLift.Rows
                tRow.Cells(colSelect.Name).Value = False
            Next
        End If

    End Sub

    ''' <summary>
    ''' Every negation checkbox routes to ColorChange; this one listens to CheckedChanged, the
    ''' others to CheckStateChanged.
    ''' </summary>
    Private Sub chkFilWIEin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFilWIEin.CheckedChanged
        ColorChange(sender)
    End Sub
    Private Sub chkFilAdr_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFilAdr.CheckStateChanged
        ColorChange(sender)
    End Sub
    Private Sub chkFilEig_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFilEig.CheckStateChanged
        ColorChange(sender)
    End Sub

    Private Sub chkFilObjBez_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFilObjBez.CheckStateChanged
        ColorChange(sender)
    End Sub

    Private Sub chkFilLiegID_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFilLiegID.CheckStateChanged
        ColorChange(sender)
    End Sub
    Private Sub chkFilObjtyp_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFilObjtyp.CheckStateChanged
        ColorChange(sender)
    End Sub

    Private Sub ColorChange(ByVal tCheckBox As CheckBox)
        ' IIf evaluates both colours and returns Object, hence the CType; a checked box gets the
        ' first tint and a clear one the second.
        tCheckBox.BackColor = CType(IIf(tCheckBox.Checked, Color.FromArgb(255, 192, 192), Color.FromArgb(192, 255, 192)), Color)
    End Sub

    ''' <summary>
    ''' Opens the older report form for the checked rows. An empty list, or Nothing from
    ''' GetSelectedIds after an error, shows a message instead.
    ''' </summary>
    Private Sub cmdReports_Click_alt(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReports1.Click
        If m_ReportWindows_alt Is Nothing Then
            Dim _AutoIds As ArrayList = GetSelectedIds()

            If Not _AutoIds Is Nothing AndAlso _AutoIds.Count > 0 Then
                'Neuen Report erzeugen
                m_ReportWindows_alt = New FReports(m_datasource, _AutoIds)
                m_ReportWindows_alt.Show(Me)

                AddHandler m_ReportWindows_alt.FormClosed, AddressOf FReportsClosed
            Else
                MsgBox("Keine Einträge wurden gewählt!", MsgBoxStyle.Information, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Disposing and clearing the field is what lets cmdReports_Click_alt open a new window
    ''' afterwards.
    ''' </summary>
    Private Sub FReportsClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        m_ReportWindows_alt.Dispose()
        m_ReportWindows_alt = Nothing
    End Sub

    ''' <summary>
    ''' Collects the auto ids of checked rows in grid order. Any exception during the scan returns
    ''' Nothing instead of a partial list.
    ''' </summary>
    Private Function GetSelectedIds() As ArrayList
        Try
            Dim tAutoIds As New ArrayList

            For Each tRow As DataGridViewRow In dgLift.Rows
                If tRow.Cells(colSelect.Name).Value = True Then
                    tAutoIds.Add(tRow.Cells(colAutoID.Name).Value)
                End If
            Next
            Return tAutoIds
        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    Private Sub cmdReports_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReports.Click
        Try

            Dim tTypList() As String = {"000000-000-000"}
            Dim tRKVId As String = ObjectKeyProvider.GetRKVIds_FromCurrentSel_SQLIn("*")
            Dim strauto As String = ""
            For Each tRow As DataGridViewRow In dgLift.Rows
                If tRow.Cells(colSelect.Name).Value = True Then
                    strauto = strauto & "'" & tRow.Cells(colAutoID.Name).Value & "',"
                End If
            Next
            strauto = strauto.TrimEnd(","c)
            If Not strauto = String.Empty Then

                '** Formular starten
                Dim reppath As String = ISH.PlugInLib.PlugInManager.ReportsPath

                Dim tForm As New ISH.BLL.LROOE.FReports(reppath, "LIFT", tTypList, m_datasource.Connection, tRKVId, LROOESecurityProvider.CurrentUser.Name, ReportWindowStyle.gHideOnUpdate, EnumReportAusgabe.Standard)
                AddHandler tForm.FormClosing, AddressOf ReportFormClosing
                AddHandler tForm.ArrangeReportWindows, AddressOf ArrangeReportWindows
                AddHandler tForm.MinimizeReportWindows, AddressOf MinimizeWindows
                AddHandler tForm.RestoreReportWindows, AddressOf RestoreWindows
                tForm.SQLParameters.Add("@autoids", strauto)
                tForm.SQLParameters.Add("SourceFilterTable", "T_ITEMS_POINT")

                m_ReportWindows.Add(tForm.ID, tForm)
                tForm.StartPosition = FormStartPosition.CenterScreen
                tForm.Show()
            Else
                MsgBox("Keine Einträge wurden gewählt!", MsgBoxStyle.Information, "")
            End If

        Catch ex As Exception
            MsgBox("Fehler beim Öffnen des Berichtsfensters!" + vbNewLine + ex.Message, MsgBoxStyle.Critical, "Berichte...")
        End Try
    End Sub

    ''' <summary>
    ''' Windows tagged "IGNORE" are left in the dictionary, because CloseAllReportWindows is
    ''' enumerating it at that moment and clears it afterwards; removing entries during that loop
    ''' would break the enumeration.
    ''' </summary>
    Private Sub ReportFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        Try
            Dim tform As ISH.BLL.LROOE.FReports = CType(sender, ISH.BLL.LROOE.FReports)
            Dim tId As System.Guid = tform.ID
            If m_ReportWindows.ContainsKey(tId) AndAlso tform.Tag <> "IGNORE" Then
                m_ReportWindows.Remove(tId)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each window is tagged before Close, so ReportFormClosing does not modify the dictionary
    ''' while this loop runs.
    ''' </summary>
    Private Sub CloseAllReportWindows() Handles MyBase.PlugInClosing
        Try
            For Each tForm As ISH.BLL.LROOE.FReports In m_ReportWindows.Values
                tForm.Tag = "IGNORE"
                tForm.Close()
                tForm.Dispose()
            Next
            m_ReportWindows.Clear()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' On a selection change, the current RKV ids and floor ids are pushed into every open report
    ''' window. An empty id string still splits into a one-element array holding an empty string.
    ''' </summary>
    Private Sub UpdateReportWindows() Handles MyBase.CurrentSelectionChanged

        'Wenn keine Räume dann in der Grafik nach dem Geschoss suchen bzw. nur das Nutzungsgebiet auswählen
        Dim tRoomIds As String = ObjectKeyProvider.GetFloorIds_FromROOMs_SQLIn
        Dim tRoomIdList() As String = tRoomIds.Split(","c)
        Dim tRKVId As String = ObjectKeyProvider.GetRKVIds_FromCurrentSel_SQLIn("NETTOFLAECHE")

        ' Without room ids, the first graph object whose RKVId matches "?#####-000*" (any
        ' character, five digits, then "-000") supplies one id: its first ten characters plus
        ' "-100". For example, "A12345-000-7" gives 'A12345-000-100'.
        If tRoomIds = String.Empty AndAlso Not XMLDocument.XMLDoc.CurrentXMLDoc.GraphDoc Is Nothing AndAlso XMLDocument.XMLDoc.CurrentXMLDoc.GraphDoc.GraphObjects.Count > 0 Then
            For Each tGBase As ISHGBase In XMLDocument.XMLDoc.CurrentXMLDoc.GraphDoc.GraphObjects
                If tGBase.RKVId <> String.Empty AndAlso tGBase.RKVId Like "?#####-000*" Then
                    tRoomIds = "'" & tGBase.RKVId.Substring(0, 10) + "-100'"
                    tRoomIdList = tRoomIds.Split(","c)
                    Exit For
                End If
            Next
        End If

        For Each tForm As ISH.BLL.LROOE.FReports In m_ReportWindows.Values
            tForm.SelectedObjects = tRKVId
            tForm.ObjectList = tRoomIdList
        Next
    End Sub
    ''' <summary>
    ''' Splits the working area of the sender's screen evenly among all tracked windows. Example: a
    ''' width of 1920 with three windows gives 640 each, at x 0, 640 and 1280, all at full height.
    ''' </summary>
    Private Sub ArrangeReportWindows(ByVal sender As Object, ByVal e As EventArgs)
        Dim tForm As ISH.BLL.LROOE.FReports = CType(sender, ISH.BLL.LROOE.FReports)
        Dim tScreen As Screen = Screen.FromHandle(tForm.Handle)
        Dim tWidth As Integer = CInt(tScreen.WorkingArea.Width / m_ReportWindows.Count)

        Dim i As Integer = 0
        For Each tWindow As Form In m_ReportWindows.Values
            tWindow.WindowState = FormWindowState.Normal
            tWindow.Location = New Point(tWidth * i, 0)
            tWindow.Size = New Size(tWidth, tScreen.WorkingArea.Height)
            i += 1
        Next
    End Sub

    ''' <summary>
    ''' Minimizes all tracked report windows, not just the sender.
    ''' </summary>
    Private Sub MinimizeWindows(ByVal sender As Object, ByVal e As EventArgs)
        For Each tWindow As Form In m_ReportWindows.Values
            tWindow.WindowState = FormWindowState.Minimized
        Next
    End Sub
    Private Sub RestoreWindows(ByVal sender As Object, ByVal e As EventArgs)
        For Each tWindow As Form In m_ReportWindows.Values
            tWindow.WindowState = FormWindowState.Normal
        Next
    End Sub
    ''' <summary>
    ''' Anzeige der Onlinehilfe
    ''' </summary>
    Private Sub cmdHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ISH.PlugInLib.PlugInManager.ShowHelp(Me, "ms-its:hilfesystem.chm::/Aufzugsmanagement.chm::/Aufzugsmanagement.htm#AufzugUeberschrift")
    End Sub
    ''' <summary>
    ''' Empties t_aufzug_wartung completely before copying, so a rerun rebuilds the table instead of
    ''' adding duplicates. Errors in one lift are caught inside importZeile, and the loop moves on
    ''' to the next row.
    ''' </summary>
    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        Dim sql As String
        Dim dt As DataTable
        Try
            m_datasource.ExcecuteNonQuery("Delete from t_aufzug_wartung")
            sql = "select * from t_aufzug"
            dt = m_datasource.RunQuery(sql)
            For Each dr As DataRow In dt.Rows
                importZeile(dr)
            Next
            MsgBox("Import durch")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' The nine numbered column groups are handled the same way: each non-empty waerter_n becomes
    ''' one maintenance row keyed by auto_id. For example, filled slots 1 and 3 give two inserts. An
    ''' exception skips the remaining slots of that lift only.
    ''' </summary>
    Private Sub importZeile(ByVal dr As DataRow)
        Try

            ' The DBNull check must come first; AndAlso keeps the string comparison from running
            ' on a null value.
            If Not IsDBNull(dr.Item("waerter_1")) AndAlso dr.Item("Waerter_1") <> String.Empty Then
                Dim rb As New ISH.BLL.InsertUpateManager(m_datasource, "t_aufzug_wartung")
                rb.AddDataParameter("liftid", dr.Item("auto_id"))
                rb.AddDataParameter("datum", dr.Item("Datum_waerter_1"))
                rb.AddDataParameter("pnr", dr.Item("waerter_1"))
                rb.AddDataParameter("betreuung", dr.Item("betreuung_1"))
                rb.AddDataParameter("notbefreiung", dr.Item("notbefreiung_1"))
                rb.PerformInsert()
            End If
            If Not IsDBNull(dr.Item("waerter_2")) AndAlso dr.Item("Waerter_2") <> String.Empty Then
                Dim rb As New ISH.BLL.InsertUpateManager(m_datasource, "t_aufzug_wartung")
                rb.AddDataParameter("liftid", dr.Item("auto_id"))
                rb.AddDataParameter("datum", dr.Item("Datum_waerter_2"))
                rb.AddDataParameter("pnr", dr.Item("waerter_2"))
                rb.AddDataParameter("betreuung", dr.Item("betreuung_2"))
                rb.AddDataParameter("notbefreiung", dr.Item("notbefreiung_2"))
                rb.PerformInsert()
            End If
            If Not IsDBNull(dr.Item("waerter_3")) AndAlso dr.Item("Waerter_3") <> String.Empty Then
                Dim rb As New ISH.BLL.InsertUpateManager(m_datasource, "t_aufzug_wartung")
                rb.AddDataParameter("liftid", dr.Item("auto_id"))
                rb.AddDataParameter("datum", dr.Item("Datum_waerter_3"))
                rb.AddDataParameter("pnr", dr.Item("waerter_3"))
                rb.AddDataParameter("betreuung", dr.Item("betreuung_3"))
                rb.AddDataParameter("notbefreiung", dr.Item("notbefreiung_3"))
                rb.PerformInsert()
            End If
            If Not IsDBNull(dr.Item("waerter_4")) AndAlso dr.Item("Waerter_4") <> String.Empty Then
                Dim rb As New ISH.BLL.InsertUpateManager(m_datasource, "t_aufzug_wartung")
                rb.AddDataParameter("liftid", dr.Item("auto_id"))
                rb.AddDataParameter("datum", dr.Item("Datum_waerter_4"))
                rb.AddDataParameter("pnr", dr.Item("waerter_4"))
                rb.AddDataParameter("betreuung", dr.Item("betreuung_4"))
                rb.AddDataParameter("notbefreiung", dr.Item("notbefreiung_4"))
                rb.PerformInsert()
            End If
            If Not IsDBNull(dr.Item("waerter_5")) AndAlso dr.Item("Waerter_5") <> String.Empty Then
                Dim rb As New ISH.BLL.InsertUpateManager(m_datasource, "t_aufzug_wartung")
                rb.AddDataParameter("liftid", dr.Item("auto_id"))
                rb.AddDataParameter("datum", dr.Item("Datum_waerter_5"))
                rb.AddDataParameter("pnr", dr.Item("waerter_5"))
                rb.AddDataParameter("betreuung", dr.Item("betreuung_5"))
                rb.AddDataParameter("notbefreiung", dr.Item("notbefreiung_5"))
                rb.PerformInsert()
            End If
            If Not IsDBNull(dr.Item("waerter_6")) AndAlso dr.Item("Waerter_6") <> String.Empty Then
                Dim rb As New ISH.BLL.InsertUpateManager(m_datasource, "t_aufzug_wartung")
                rb.AddDataParameter("liftid", dr.Item("auto_id"))
                rb.AddDataParameter("datum", dr.Item("Datum_waerter_6"))
                rb.AddDataParameter("pnr", dr.Item("waerter_6"))
                rb.AddDataParameter("betreuung", dr.Item("betreuung_6"))
                rb.AddDataParameter("notbefreiung", dr.Item("notbefreiung_6"))
                rb.PerformInsert()
            End If
            If Not IsDBNull(dr.Item("waerter_7")) AndAlso dr.Item("Waerter_7") <> String.Empty Then
                Dim rb As New ISH.BLL.InsertUpateManager(m_datasource, "t_aufzug_wartung")
                rb.AddDataParameter("liftid", dr.Item("auto_id"))
                rb.AddDataParameter("datum", dr.Item("Datum_waerter_7"))
                rb.AddDataParameter("pnr", dr.Item("waerter_7"))
                rb.AddDataParameter("betreuung", dr.Item("betreuung_7"))
                rb.AddDataParameter("notbefreiung", dr.Item("notbefreiung_7"))
                rb.PerformInsert()
            End If
            If Not IsDBNull(dr.Item("waerter_8")) AndAlso dr.Item("Waerter_8") <> String.Empty Then
                Dim rb As New ISH.BLL.InsertUpateManager(m_datasource, "t_aufzug_wartung")
                rb.AddDataParameter("liftid", dr.Item("auto_id"))
                rb.AddDataParameter("datum", dr.Item("Datum_waerter_8"))
                rb.AddDataParameter("pnr", dr.Item("waerter_8"))
                rb.AddDataParameter("betreuung", dr.Item("betreuung_8"))
                rb.AddDataParameter("notbefreiung", dr.Item("notbefreiung_8"))
                rb.PerformInsert()
            End If
            If Not IsDBNull(dr.Item("waerter_9")) AndAlso dr.Item("Waerter_9") <> String.Empty Then
                Dim rb As New ISH.BLL.InsertUpateManager(m_datasource, "t_aufzug_wartung")
                rb.AddDataParameter("liftid", dr.Item("auto_id"))
                rb.AddDataParameter("datum", dr.Item("Datum_waerter_9"))
                rb.AddDataParameter("pnr", dr.Item("waerter_9"))
                rb.AddDataParameter("betreuung", dr.Item("betreuung_9"))
                rb.AddDataParameter("notbefreiung", dr.Item("notbefreiung_9"))
                rb.PerformInsert()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
