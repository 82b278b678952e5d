''' <summary>
''' Tests the defects form of a lift, which opens from the lift editor's Mängel button over one lift
''' seeded per test. Some tests add defects in the database before opening the form. Rows are found
''' by their remark, and cells are changed either through SetCell, which commits a value straight
''' into the bound data, or through real mouse clicks for the date pickers. Message box texts and
''' answers pass through TestHost.MsgBoxes. Saved results are checked in the defect table and in the
''' appointments the save creates in t_fm_termine.
''' </summary>
Public Class LiftMaengelTests
    Implements IDisposable

    Private ReadOnly host As New TestHost
    Private m_LiftId As Integer
    ''' <summary>
    ''' This is the defects form most recently opened by OpenDefects, and it scopes every control
    ''' lookup in these tests.
    ''' </summary>
    Private m_Form As LiftMaengel

    Public Sub New()
        m_LiftId = TestHost.AddLift("A12345", "BUND", "A12345-001-0001")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        host.Dispose()
    End Sub

    ''' <summary>Opens the defects of the lift as the editor's "Mängel" button does.</summary>
    Private Sub OpenDefects()
        ' Only the first call opens the host and the lift editor. Later calls reuse the open
        ' editor and press Mängel again.
        If host.Container Is Nothing Then
            host.Open()
            Dim grid = host.Find(Of DataGridView)("dgLift")
            TestHost.Invoke(grid, "OnCellContentClick", New DataGridViewCellEventArgs(grid.Columns("colLIEGID").Index, 0))
        End If
        host.Find(Of Button)("cmdMaengel").PerformClick()
        ' Last picks the form opened by this click when an earlier one, now hidden, is still
        ' listed in OpenForms.
        m_Form = Application.OpenForms.OfType(Of LiftMaengel).Last
    End Sub

    Private ReadOnly Property Grid As DataGridView
        Get
            Return host.Find(Of DataGridView)("dgMaengel", m_Form)
        End Get
    End Property

    Private Function Click(ByVal name As String, ParamArray answers As String()) As List(Of String)
        Return TestHost.MsgBoxes(Sub() host.Find(Of Button)(name, m_Form).PerformClick(), answers)
    End Function

    Private Function Add(ByVal remark As String, ParamArray answers As String()) As List(Of String)
        host.Find(Of TextBox)("tbBemerkung", m_Form).Text = remark
        Return Click("cmdAdd", answers)
    End Function

    Private Function RowOf(ByVal remark As String) As DataGridViewRow
        ' The first row with the given remark is used, and First throws if no row has it.
        Return Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("colBemerkung").Value) = remark)
    End Function

    Private Sub SetCell(ByVal remark As String, ByVal column As String, ByVal value As Object)
        Dim row = RowOf(remark)
        ' The cell is made current first so the grid sees an edit of that cell. EndEdit and the
        ' currency manager's EndCurrentEdit then commit the value to the bound row before the next
        ' step reads or saves it.
        Grid.CurrentCell = row.Cells(column)
        row.Cells(column).Value = value
        Grid.EndEdit()
        CType(Grid.BindingContext(Grid.DataSource), CurrencyManager).EndCurrentEdit()
    End Sub

    Private Sub ClickCell(ByVal remark As String, ByVal column As String)
        ' The mouse click lands inside the cell's display rectangle, so the grid's own mouse
        ' handling runs as for a user.
        TestHost.MouseClick(Grid, Grid.GetCellDisplayRectangle(Grid.Columns(column).Index, RowOf(remark).Index, False), MouseButtons.Left)
    End Sub

    ''' <summary>Picks a date as the user does: the cell clicked, clicked again for the picker, then another row clicked.</summary>
    Private Sub PickDate(ByVal remark As String, ByVal column As String, ByVal value As Date, ByVal otherRemark As String)
        ClickCell(remark, column)
        ' The second click on the already current cell opens the DateTimePicker editing control
        ' that the next line casts to.
        ClickCell(remark, column)
        CType(Grid.EditingControl, DateTimePicker).Value = value
        ' Clicking another row's company cell ends the picker edit and commits the date.
        ClickCell(otherRemark, "colFirma")
    End Sub

    <Fact>
    Public Sub Defects_AddEditSaveAndReopen()
        OpenDefects()
        ' An empty remark is refused, and nothing is added.
        Assert.Equal({"Bitte füllen Sie die Bemerkung aus!"}, Add(""))
        Assert.Equal({"Speicherung erfolgreich"}, Add("Tür klemmt"))
        Add("Licht defekt")
        Add("Kabel lose")
        Assert.Equal(3, Grid.Rows.Count)
        ' Each add is saved at once, so right after adding there are no pending changes and Save
        ' stays disabled.
        Assert.False(host.Find(Of Button)("cmdSave", m_Form).Enabled)

        ' the middle defect's date moves it to the end, and only it
        Dim reminder As Date = Today.AddDays(10)
        PickDate("Licht defekt", "colDatumZusatz", #3/1/2026#, "Tür klemmt")
        Assert.Equal("Licht defekt", Grid.Rows(2).Cells("colBemerkung").Value)
        Assert.All({"Kabel lose", "Tür klemmt"}, Sub(r) Assert.Equal(DBNull.Value, RowOf(r).Cells("colDatumZusatz").Value))
        Assert.True(host.Find(Of Button)("cmdSave", m_Form).Enabled)
        ' This column is addressed as "Art", without the col prefix of the others.
        SetCell("Tür klemmt", "Art", "Störung")
        SetCell("Tür klemmt", "colFirma", "Lift AG")
        SetCell("Tür klemmt", "colKosten", 120.5D)
        SetCell("Tür klemmt", "colEDatum", reminder)
        SetCell("Licht defekt", "colEDatum", reminder)
        SetCell("Licht defekt", "colDATUM", #2/1/2026#)
        SetCell("Licht defekt", "colAbgeschlossen", True)
        Assert.True(host.Find(Of Button)("cmdSave", m_Form).Enabled)
        ' Save is expected to accept every edit above in one go.
        Assert.Equal({"Liste der Mängel wurde aktuallisiert"}, Click("cmdSave"))

        Assert.Equal({"Störung", "Lift AG", 120.5D}, TestHost.Query("select art, firma, kosten from t_aufzug_maengel where bemerkung='Tür klemmt'").Rows(0).ItemArray)
        ' Only appointments of the defect category are joined to their defects and ordered by
        ' remark, so "Licht defekt" comes first.
        Dim termine = TestHost.Query("select m.bemerkung, t.schluessel, t.erinnerungsdt, t.erledigungsdt, t.datum1 from t_fm_termine t join t_aufzug_maengel m on m.id = t.zuid where t.terkategorie = 'Aufzugmaengel' order by 1").Rows
        Assert.Equal(2, termine.Count)
        ' The closed defect's appointment takes the fix date (1 Feb 2026) as erledigungsdt and the
        ' extra date (1 Mar 2026) as datum1. It gets no reminder, although one was set in its row.
        Assert.Equal({"Licht defekt", "A12345-001-0001", DBNull.Value, #2/1/2026#, #3/1/2026#}, termine(0).ItemArray)
        ' The open defect's appointment keeps just the reminder.
        Assert.Equal({"Tür klemmt", "A12345-001-0001", reminder, DBNull.Value, DBNull.Value}, termine(1).ItemArray)

        ' Nothing is pending after the save, so closing asks nothing and only hides the form.
        Assert.Empty(Click("cmdExit"))
        Assert.False(m_Form.Visible)
        OpenDefects()
        Assert.Equal(reminder, RowOf("Tür klemmt").Cells("colEDatum").Value)
        ' After reloading, the dated defect is again listed last.
        Assert.Equal({"Kabel lose", "Tür klemmt", "Licht defekt"}, Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("colBemerkung").Value))
    End Sub

    <Fact>
    Public Sub Save_RefusesReminderBeforeTomorrow()
        ' an older defect whose reminder has passed, unchanged, does not count
        TestHost.Exec("insert into t_aufzug_maengel (aufzugid, bemerkung) values (@p0, 'Seil')", m_LiftId)
        ' The seeded reminder lies three days in the past. It must not block the save, because its
        ' row is unchanged.
        TestHost.Exec("insert into t_fm_termine (bereich, terkategorie, zuid, erinnerungsdt) select 'Aufzugsmanagement', 'Aufzugmaengel', id, @p0 from t_aufzug_maengel", Today.AddDays(-3))
        OpenDefects()
        Add("Tür klemmt")
        ' Today's date is refused for a new reminder: it has to be after today.
        SetCell("Tür klemmt", "colEDatum", Today)
        Dim texts = Click("cmdSave")
        ' The refusal names each invalid row by its remark, followed by the reason.
        Assert.Equal({"Bitte korrigieren Sie folgende üngültige Eingaben." & vbNewLine & "Tür klemmt" & vbNewLine & "Erinnerungsdatum kann nicht vor heute gewählt werden."}, texts)
        ' The count stays 1, the old appointment only, and the new defect's reminder stays NULL,
        ' so nothing of the refused save was written.
        Assert.Equal(1L, TestHost.Query("select count(*) from t_fm_termine").Rows(0)(0))
        Assert.Equal(DBNull.Value, TestHost.Query("select datumerinnerung from t_aufzug_maengel where bemerkung='Tür klemmt'").Rows(0)(0))

        SetCell("Tür klemmt", "colEDatum", Today.AddDays(2))
        Assert.Equal({"Liste der Mängel wurde aktuallisiert"}, Click("cmdSave"))
    End Sub

    <Fact>
    Public Sub UnsavedChanges_AskOnCloseAndAdd()
        OpenDefects()
        Add("Tür klemmt")
        SetCell("Tür klemmt", "colFirma", "Lift AG")

        Dim question = "Achtung Sie haben einige Werte verändert und wenn Sie jetzt hinzufügen gehen diese Werte verloren!" & vbNewLine & "Wollen Sie diese Werte speichern?"
        ' Cancel on the question drops the add and keeps the pending edit in the grid.
        Assert.Equal({question}, Add("Licht defekt", "Cancel"))
        Assert.Equal(1, Grid.Rows.Count)

        ' Yes, and the save is refused: nothing is added, and the edits stay
        SetCell("Tür klemmt", "colEDatum", Today)
        ' First is used because "Yes" starts a save, and the save's own refusal box follows the
        ' question.
        Assert.Equal(question, Add("Licht defekt", "Yes").First)
        Assert.Equal(1, Grid.Rows.Count)
        Assert.Equal("Lift AG", RowOf("Tür klemmt").Cells("colFirma").Value)
        ' With the invalid date cleared, the exit's Cancel answer keeps the form open and writes
        ' nothing, so firma is still NULL.
        SetCell("Tür klemmt", "colEDatum", DBNull.Value)
        Assert.Single(Click("cmdExit", "Cancel"))
        Assert.True(m_Form.Visible)
        Assert.Equal(DBNull.Value, TestHost.Query("select firma from t_aufzug_maengel").Rows(0)(0))

        ' Yes on exit saves the company, and the form is expected to stay visible.
        Click("cmdExit", "Yes")
        Assert.True(m_Form.Visible)
        Assert.Equal("Lift AG", TestHost.Query("select firma from t_aufzug_maengel").Rows(0)(0))

        ' a date picked, then "Schließen" at once: leaving the grid ends the row's edit, and the close asks
        ClickCell("Tür klemmt", "colDATUM")
        ClickCell("Tür klemmt", "colDATUM")
        CType(Grid.EditingControl, DateTimePicker).Value = #2/1/2026#
        Dim cmdExit = host.Find(Of Button)("cmdExit", m_Form)
        ' A real mouse click on Schließen moves focus out of the grid, and that commits the picked
        ' date so the close has a change to ask about.
        Assert.Single(TestHost.MsgBoxes(Sub() TestHost.MouseClick(cmdExit, cmdExit.ClientRectangle, MouseButtons.Left), "Cancel"))
        Assert.True(m_Form.Visible)

        SetCell("Tür klemmt", "colFirma", "Aufzug GmbH")
        ' "No" discards the pending edit and still adds the new defect, giving two rows.
        Add("Licht defekt", "No")
        Assert.Equal(2, Grid.Rows.Count)
        SetCell("Tür klemmt", "colFirma", "Aufzug GmbH")
        Click("cmdExit", "No")
        Assert.False(m_Form.Visible)
        ' The closing "No" throws away both the second company and the picked date, so the stored
        ' values stay "Lift AG" and NULL.
        Assert.Equal({"Lift AG", DBNull.Value}, TestHost.Query("select firma, datumbehebung from t_aufzug_maengel where bemerkung='Tür klemmt'").Rows(0).ItemArray)
    End Sub

    <Fact>
    Public Sub DeleteKey_ClearsDateCell()
        TestHost.Exec("insert into t_aufzug_maengel (aufzugid, bemerkung) values (@p0, 'Tür klemmt'), (@p0, 'Zylinder undicht')", m_LiftId)
        OpenDefects()
        SetCell("Tür klemmt", "colDATUM", #2/1/2026#)
        Grid.CurrentCell = Grid.Rows(0).Cells("colDATUM")
        ' Delete on a date cell sets it to DBNull.
        TestHost.Invoke(Grid, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        Assert.Equal(DBNull.Value, Grid.Rows(0).Cells("colDATUM").Value)
        Grid.CurrentCell = Grid.Rows(0).Cells("colFirma")
        Grid.Rows(0).Cells("colFirma").Value = "Lift AG"
        ' Delete on a text cell leaves its value as it is.
        TestHost.Invoke(Grid, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        Assert.Equal("Lift AG", Grid.Rows(0).Cells("colFirma").Value)

        ' Delete in the open picker empties the cell, and the grid goes on to the row clicked
        ClickCell("Tür klemmt", "colDATUM")
        ClickCell("Tür klemmt", "colDATUM")
        Dim picker = Grid.EditingControl
        ' The Delete key message is sent straight into the open picker's WndProc, as a key press
        ' inside the picker would arrive.
        TestHost.Invoke(picker, "WndProc", Message.Create(picker.Handle, &H100, New IntPtr(Keys.Delete), IntPtr.Zero))
        ClickCell("Zylinder undicht", "colFirma")
        Assert.Equal(DBNull.Value, Grid.Rows(0).Cells("colDATUM").Value)
        ' The row clicked afterwards becomes current, so the emptied picker does not hold the grid
        ' on its row.
        Assert.Equal("Zylinder undicht", Grid.CurrentRow.Cells("colBemerkung").Value)
    End Sub

    <Fact>
    Public Sub WithoutWritePermission_ReadOnly()
        ' Without write permission the grid turns read-only, Save is hidden and Add is disabled,
        ' but the rows still load.
        LROOESecurityProvider.Policy = New LROOESecurityPolicy With {.AllowWrite = False}
        TestHost.Exec("insert into t_aufzug_maengel (aufzugid, bemerkung) values (@p0, 'Tür klemmt')", m_LiftId)
        OpenDefects()
        Assert.True(Grid.ReadOnly)
        Assert.False(host.Find(Of Button)("cmdSave", m_Form).Visible)
        Assert.False(host.Find(Of Button)("cmdAdd", m_Form).Enabled)
        Assert.Equal(1, Grid.Rows.Count)
    End Sub
End Class
