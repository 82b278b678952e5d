' Shows the t_aufzug_maengel rows for one aufzugid (m_autoId) in a grid, with reminder, resolution
' and extra dates taken from t_fm_termine, and lets a user with write access add and edit them.
' Loading fills m_Datatable, and its RowChanged event enables cmdSave, which also serves as the
' unsaved-changes flag for exit and add. Saving checks changed reminder dates and updates each
' modified row. It then passes that row's dates to InsertIntoTFMTermine, which hands them to
' FMTerminLayer under the same area and category the load query joins on.
Imports ISH.XMLStructure
Imports ISH.BLL

Public Class LiftMaengel
    Dim m_DataSource As ISHDataSource
    Dim m_SecPolicy As LROOESecurityPolicy
    ''' <summary>
    ''' Passed as Bereich to InsertIntoTFMTermine, so it must match the bereich literal in the load
    ''' query's join, or saved dates would not be read back.
    ''' </summary>
    Public Const ProvidedName As String = "Aufzugsmanagement"
    Dim m_autoId As Integer
    Public Const DateTimeFormatStr As String = "dd-MM-yyyy"
    Dim m_Datatable As DataTable
    Dim m_liegID As String
    Dim m_ObjId As String
    Dim m_LiftId As String
    Dim m_liegInfo As String
    Dim m_Fabriksnummer As String
    Dim m_AllowWrite As Boolean = False


    ''' <summary>
    ''' Leaves m_Fabriksnummer as Nothing; VB compares Nothing equal to String.Empty, so
    ''' InsertIntoTFMTermine adds no serial-number suffix for forms built this way.
    ''' </summary>
    Public Sub New(ByVal DataSource As ISHDataSource, ByVal autoID As Integer, ByVal AllowWrite As Boolean, ByVal liegid As String, ByVal ObjId As String, ByVal LiftId As String, ByVal lieginfo As String)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()


        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        m_DataSource = DataSource
        m_autoId = autoID
        m_liegID = liegid
        m_ObjId = ObjId
        m_LiftId = LiftId
        m_liegInfo = lieginfo
        ' With auto-generation off, only the columns defined on the grid are shown.
        Me.dgMaengel.AutoGenerateColumns = False
        m_AllowWrite = AllowWrite

    End Sub

    ''' <summary>
    ''' Same as the other constructor, plus the serial number that InsertIntoTFMTermine appends to
    ''' the appointment name.
    ''' </summary>
    Public Sub New(ByVal DataSource As ISHDataSource, ByVal autoID As Integer, ByVal AllowWrite As Boolean, ByVal liegid As String, ByVal ObjId As String, ByVal LiftId As String, ByVal lieginfo As String, ByVal Fabriksnummer As String)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()


        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        m_DataSource = DataSource
        m_autoId = autoID
        m_liegID = liegid
        m_ObjId = ObjId
        m_LiftId = LiftId
        m_liegInfo = lieginfo
        m_Fabriksnummer = Fabriksnummer
        Me.dgMaengel.AutoGenerateColumns = False
        m_AllowWrite = AllowWrite

    End Sub


    ''' <summary>
    ''' Without write access, adding is disabled, the grid is read-only and Save is hidden, so no
    ''' row can become modified.
    ''' </summary>
    Public Sub maengel_onload(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.cmdAdd.Enabled = m_AllowWrite
        Me.dgMaengel.ReadOnly = Not m_AllowWrite
        Me.cmdSave.Visible = m_AllowWrite

        load_maengel()
    End Sub

    Private Sub load_maengel()
        Try
            ' load_maengel runs on load and again after each insert, each time replacing
            ' m_Datatable and discarding any unsaved grid edits.
            m_DataSource.OpenConnection()
            Dim sql = "select mangel.bemerkung,mangel.kosten,mangel.belegnummer,mangel.id,mangel.abgeschlossen,mangel.art,mangel.aufzugid,mangel.firma"
            sql = sql & ",t_fm_termine.erinnerungsdt as DatumErinnerung,t_fm_termine.ErledigungsDT as Datumbehebung,t_fm_termine.Datum1 as datumzusatz from t_aufzug_maengel as mangel "
            ' The left join keeps defects that have no appointment yet, with null dates. A defect
            ' with several matching t_fm_termine rows appears once per match.
            sql = sql & " left join t_fm_termine on mangel.id = t_fm_termine.zuid and t_fm_termine.bereich = 'Aufzugsmanagement' and terkategorie='Aufzugmaengel' " &
                " where aufzugid =" & m_autoId & " order by bemerkung "
            m_Datatable = m_DataSource.RunQuery(sql)
            ' The view re-sorts by the DatumZusatz alias, overriding the query's order by
            ' bemerkung.
            Me.dgMaengel.DataSource = New DataView(m_Datatable, "", "DatumZusatz", DataViewRowState.CurrentRows)

            ' The handler is attached to each newly loaded table, so any cell edit enables Save.
            AddHandler m_Datatable.RowChanged, AddressOf LiftMaengelChanged
            m_DataSource.CloseConnection()
        Catch ex As Exception
            MsgBox("Beim Laden der Liste ist ein Fehler aufgetreten", MsgBoxStyle.Critical)
        Finally
            ' The finally block closes the connection also when the query fails.
            If m_DataSource IsNot Nothing Then
                m_DataSource.CloseConnection()
            End If

        End Try
    End Sub

    Private Sub LiftMaengelChanged(ByVal sender As Object, ByVal e As DataRowChangeEventArgs)
        Me.cmdSave.Enabled = True
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' cmdSave.Enabled is the dirty flag. Yes saves but leaves the form open, No closes without
        ' saving, and Cancel does nothing.
        If Me.cmdSave.Enabled Then
            Dim result As MsgBoxResult
            result = MsgBox("Achtung Sie haben einige Werte verändert und wenn Sie jetzt schließen gehen diese Werte verloren!" & vbNewLine & "Wollen Sie diese Werte speichern?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Schließen...")
            If result = MsgBoxResult.Yes Then
                cmdSave_Click(Nothing, Nothing)
            ElseIf result = MsgBoxResult.No Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub


    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Try
            ' Only an exactly empty text is rejected; whitespace-only text is inserted.
            If Not Me.tbBemerkung.Text = "" Then

                If Me.cmdSave.Enabled Then
                    Dim result As MsgBoxResult
                    result = MsgBox("Achtung Sie haben einige Werte verändert und wenn Sie jetzt hinzufügen gehen diese Werte verloren!" & vbNewLine & "Wollen Sie diese Werte speichern?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Schließen...")
                    ' Yes saves first and adds only when Save is disabled again (the save went
                    ' through), No continues and the reload below drops the pending edits, and
                    ' Cancel aborts the insert.
                    If result = MsgBoxResult.Yes Then
                        cmdSave_Click(Nothing, Nothing)
                        If Me.cmdSave.Enabled Then Exit Sub
                    ElseIf result = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                End If
                m_DataSource.OpenConnection()
                Dim command As Data.Common.DbCommand = m_DataSource.Connection.CreateCommand
                ' Only bemerkung and aufzugid are set; the other columns get their database
                ' defaults and can be filled in through the grid afterwards.
                Dim sql As String = "insert into t_aufzug_maengel(bemerkung,aufzugid) values(@bemerkung," & m_autoId & ")"

                command.CommandText = sql
                command.Parameters.Add(m_DataSource.GetNewParameter("@bemerkung", Me.tbBemerkung.Text))
                command.ExecuteNonQuery()

                command.Dispose()
                command = Nothing
                m_DataSource.CloseConnection()
                MsgBox("Speicherung erfolgreich", MsgBoxStyle.Information)
                Me.tbBemerkung.Text = ""
                ' Reloading shows the new row with its generated id, which later updates use as
                ' the key.
                load_maengel()
            Else
                MsgBox("Bitte füllen Sie die Bemerkung aus!", MsgBoxStyle.Information, "Hinzufügen...")
            End If

        Catch ex As Exception
            MsgBox("Beim Hinzufügen ist ein Fehler aufgetreten", MsgBoxStyle.Critical)
        Finally
            If m_DataSource IsNot Nothing Then
                m_DataSource.CloseConnection()
            End If

        End Try

    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Try
            Dim sMsg As String = ""

            ' Only a reminder date that was changed is checked, so an older defect whose reminder has
            ' passed does not block the save, and nothing is written while any row fails.
            For Each row As DataRow In m_Datatable.Rows
                ' A DBNull cell becomes an empty nullable, so rows without a reminder skip the
                ' check.
                Dim DatumErinnerung As Date? = IIf(IsDBNull(row!DatumErinnerung), Nothing, row!DatumErinnerung)
                If DatumErinnerung.HasValue AndAlso Not row!DatumErinnerung.Equals(row("DatumErinnerung", DataRowVersion.Original)) Then
                    ' The limit is the current time plus one day. A reminder stored as tomorrow at
                    ' midnight is earlier than that and is rejected; the earliest accepted value
                    ' is a full day ahead of the current moment.
                    If DatumErinnerung < Now.AddDays(1) Then
                        sMsg &= row!Bemerkung & vbNewLine & "Erinnerungsdatum kann nicht vor heute gewählt werden." & vbNewLine
                    End If
                End If
            Next
            ' Removes the trailing CR and LF characters left by the last appended message.
            sMsg = sMsg.TrimEnd(vbNewLine.ToCharArray)
            If sMsg <> String.Empty Then
                MsgBox("Bitte korrigieren Sie folgende üngültige Eingaben." & vbNewLine & sMsg _
                            , MsgBoxStyle.Exclamation, "Ungültige Eingaben...")
                Exit Sub
            End If
            m_DataSource.OpenConnection()

            ' The update also writes the three date columns into t_aufzug_maengel, although the
            ' grid reads them from t_fm_termine.
            Dim sqlupdate As String = "update t_aufzug_maengel set DatumZusatz=@datzusatz,Art=@art,Firma=@firma,bemerkung=@bemerkung, kosten=@kosten,belegnummer=@belegnr,datumBehebung=@dtBeheb,datumErinnerung=@dtErinnerung,abgeschlossen=@abg where id=@id"
            Dim command As IDbCommand = m_DataSource.Connection.CreateCommand()

            For Each row As DataRow In m_Datatable.Rows
                ' Only Modified rows are written; Unchanged rows, and any other row state, are
                ' skipped.
                Select Case row.RowState 'New hast du schon drin deswegen ist Added schon nicht mehr exisitierend
                    Case DataRowState.Modified
                        command.CommandText = sqlupdate
                        ' One command object is reused for all rows, so the previous row's
                        ' parameters must be cleared first.
                        command.Parameters.Clear()
                        command.Parameters.Add(m_DataSource.GetNewParameter("@art", row!Art))
                        command.Parameters.Add(m_DataSource.GetNewParameter("@datzusatz", row!DatumZusatz))
                        command.Parameters.Add(m_DataSource.GetNewParameter("@firma", row!Firma))
                        command.Parameters.Add(m_DataSource.GetNewParameter("@bemerkung", row!Bemerkung))
                        command.Parameters.Add(m_DataSource.GetNewParameter("@kosten", row!kosten))
                        command.Parameters.Add(m_DataSource.GetNewParameter("@belegnr", row!belegnummer))
                        command.Parameters.Add(m_DataSource.GetNewParameter("@dtBeheb", row!DatumBehebung))
                        command.Parameters.Add(m_DataSource.GetNewParameter("@dtErinnerung", row!DatumErinnerung))
                        command.Parameters.Add(m_DataSource.GetNewParameter("@abg", row!abgeschlossen))
                        command.Parameters.Add(m_DataSource.GetNewParameter("@id", row!ID))
                        command.ExecuteNonQuery()

                        ' An empty Bemerkung with Art "X" gives "Aufzugmangel: keine Beschreibung
                        ' , Art: X", used as the appointment description.
                        Dim sMsg1 As String = "Aufzugmangel: " & IIf(row("Bemerkung").ToString = String.Empty, "keine Beschreibung", row("Bemerkung").ToString) _
                            & " , Art: " & row("Art").ToString

                        ' InsertIntoTFMTermine takes a Boolean, so a null flag is replaced by
                        ' False first; this change also fires RowChanged, which step 209
                        ' overrides.
                        If IsDBNull(row!abgeschlossen) Then
                            row!abgeschlossen = False
                        End If
                        ' The LiegID argument is m_LiftId when set, else liegID and ObjId joined
                        ' by a hyphen, e.g. "12" and "3" give "12-3". Errors in that call are
                        ' reported there and not rethrown, so the loop continues.
                        InsertIntoTFMTermine(m_DataSource, row!id, IIf(IsDBNull(row!DatumErinnerung), Nothing, row!DatumErinnerung) _
                            , IIf(IsDBNull(row!DatumBehebung), Nothing, row!DatumBehebung), IIf(IsDBNull(row!datumzusatz), Nothing, row!datumzusatz) _
                            , "Aufzugmängel", sMsg1, "Aufzugmaengel", ProvidedName,
                                             IIf(m_LiftId = String.Empty, m_liegID & "-" & m_ObjId, m_LiftId), row!abgeschlossen, m_Fabriksnummer)
                End Select
            Next
            command.Dispose()
            ' Accepting the changes makes the current values the new originals, so the next save
            ' sends only new edits and checks only newly changed reminders.
            m_Datatable.AcceptChanges()
            Me.cmdSave.Enabled = False
            m_DataSource.CloseConnection()

            MsgBox("Liste der Mängel wurde aktuallisiert", MsgBoxStyle.Information)

        Catch ex As Exception
            ' Rows keep their Modified state and Save stays enabled, so a retry sends every
            ' modified row again, including those written before the failure.
            m_DataSource.CloseConnection()
            MsgBox("Fehler beim Speichern der Änderungen!", MsgBoxStyle.Critical, "Fehler ...")

        End Try
    End Sub


    ''' <summary>
    ''' Closed defects get no reminder, because ErinDate is cleared before the appointment is built
    ''' and before SaveDates runs.
    ''' </summary>
    Public Shared Sub InsertIntoTFMTermine(ByVal DataSource As ISHDataSource, ByVal ID As Integer, ByVal ErinDate As Date?, ByVal ErledDate As Date?, ByVal DatumZusatz As Date?, ByVal Tername As String, ByVal TerBeschreibung As String _
                          , ByVal TerKategorie As String, ByVal Bereich As String, ByVal LiegID As String, ByVal Abgeschlossen As Boolean, Optional ByVal FabrNr As String = "")

        Try
            If Abgeschlossen Then
                ErinDate = Nothing
            End If
            ' Dates go to the appointment as 14-digit "yyyyMMddHHmmss" strings, e.g. a time of
            ' 08:05:09 ends in "080509"; missing dates become empty strings.
            Dim termin As New ISH.BLL.PM.Parameters.Termin(String.Empty, Tername & If(FabrNr <> String.Empty, " - Fabriksnr.: " & FabrNr, ""), Bereich _
                                            , "Aufzugmaengel", ID, LiegID, If(ErinDate.HasValue, ErinDate.Value.ToString("yyyyMMddHHmmss"), String.Empty))

            termin.ErledigungsDT = If(ErledDate.HasValue, ErledDate.Value.ToString("yyyyMMddHHmmss"), String.Empty)
            termin.Datum1 = If(DatumZusatz.HasValue, DatumZusatz.Value.ToString("yyyyMMddHHmmss"), String.Empty)

            ISH.BLL.FMTerminLayer.HandleTerminEvent(DataSource, termin, LROOESecurityProvider.CurrentUser.ID)

            ' SaveDates receives the nullable dates themselves, with interval 0 and unit Tag.
            ISH.BLL.FMTerminLayer.SaveDates(DataSource, Bereich, TerKategorie, ID, LiegID _
                         , ErinDate, DatumZusatz, ErledDate _
                         , 0, ISH.BLL.FMTerminLayer.IntervalEH.Tag _
                         , Tername, TerBeschreibung)
        Catch ex As Exception
            MsgBox("Fehler beim Speichern der Termine", MsgBoxStyle.Critical)
        End Try
    End Sub


    Private Sub dgMaengel_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgMaengel.DataError
        ' A negative column index (a row header) is ignored. Only errors in the cost column get a
        ' message; errors in other columns show nothing, because this handler replaces the grid's
        ' default error dialog.
        If e.ColumnIndex >= 0 Then
            If Me.dgMaengel.Columns(e.ColumnIndex).Name = colKosten.Name Then

                MsgBox("Bitte eine Zahl eingeben!", MsgBoxStyle.Exclamation, "")
            End If
        End If
    End Sub

    Private Sub dgMaengel_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgMaengel.CellValueChanged

    End Sub

    ''' <summary>
    ''' Maps an empty nullable date to DBNull.Value and otherwise returns the date, as a database
    ''' parameter needs.
    ''' </summary>
    Private Shared Function GetNullValueDate(ByVal [date] As Date?) As Object
        If [date].HasValue Then
            Return [date].Value
        Else
            Return DBNull.Value
        End If
    End Function

    Private Sub dgMaengel_KeyDown(sender As Object, e As KeyEventArgs) Handles dgMaengel.KeyDown

        Try
            ' Back or Delete on a single selected, writable cell of a CalendarColumn clears that
            ' date to DBNull.
            If e.KeyCode = Keys.Back OrElse e.KeyCode = Keys.Delete Then
                If dgMaengel.SelectedCells.Count = 1 Then
                    Dim cell As DataGridViewCell = dgMaengel.SelectedCells(0)
                    Dim col As DataGridViewColumn = dgMaengel.Columns(cell.ColumnIndex)
                    If Not col.ReadOnly AndAlso TypeOf col Is CalendarColumn Then
                        ' The edit is ended first, so an open editor cannot write its value back
                        ' over the cleared cell.
                        Me.dgMaengel.EndEdit()
                        cell.Value = DBNull.Value
                    End If

                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
End Class
