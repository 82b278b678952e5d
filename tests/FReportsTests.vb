''' <summary>
''' Checks the report window that opens from the lift list. The constructor seeds the database and
''' opens the host. After that, each test ticks grid rows through OpenReports, picks a report by its
''' title with ShowReport, and reads the rendered grid back as one string dictionary per row. xUnit
''' builds a new instance for every test, so this seeding and the Dispose call run once per test.
''' </summary>
Public Class FReportsTests
    Implements IDisposable

    Private ReadOnly host As New TestHost
    ''' <summary>
    ''' These are the auto ids that AddLift returned, in insertion order. Only index 0 is used, to
    ''' bind the update of the first lift.
    ''' </summary>
    Private ReadOnly m_Ids As Integer()
    ''' <summary>
    ''' This holds the first FReports window open after OpenReports. It stays Nothing when the click
    ''' opens no window, which NothingChecked_GivesMessage asserts.
    ''' </summary>
    Private m_Window As FReports

    Public Sub New()
        m_Ids = {TestHost.AddLift("A12345", "BUND", "A12345-001-0001"), TestHost.AddLift("A12345", "BUND", "A12345-001-0002"), TestHost.AddLift("B22222", "LAND", "B22222-001-0001")}
        ' P1's name and code carry trailing spaces, so the Gesamtübersicht test also checks how
        ' the report renders them.
        TestHost.Exec("insert into t_fms_person values ('P1', 'Huber ', 'HV1 ', 'Hans', 'Huber'), ('P2', 'Maier', 'HV2', 'Max', 'Maier')")
        ' Only the first lift gets maintainers. waerter_1 holds two person numbers joined by ';',
        ' and the report resolves them into "Name (code)" entries.
        TestHost.Exec("update t_aufzug set waerter_1 = 'P1;P2', waerter_2 = 'P2', baujahr = '1999', letzte_pruefung = '2026-01-10' where auto_id = @p0", m_Ids(0))
        ' Points exist only for the A12345 lifts, so B22222 has none, which the Gesamtaufstellung
        ' test relies on.
        TestHost.Exec("insert into t_items_point values ('A12345-001-0001'), ('A12345-001-0002')")
        ' The host opens after seeding so the grid loads the seeded lifts.
        host.Open()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        host.Dispose()
    End Sub

    ''' <summary>Checks the lifts of the given rows and opens the old report window.</summary>
    Private Function OpenReports(ParamArray rows As Integer()) As List(Of String)
        Dim grid = host.Find(Of DataGridView)("dgLift")
        For Each r In rows
            ' Row indexes follow grid order, and the tests assume this matches insertion order (0
            ' and 1 are A12345, 2 is B22222).
            grid.Rows(r).Cells("colSelect").Value = True
        Next
        ' The button's protected OnClick is raised by reflection. MsgBoxes returns the texts of
        ' all message boxes shown meanwhile.
        Dim texts = TestHost.MsgBoxes(Sub() TestHost.Invoke(host.Find(Of Button)("cmdReports1"), "OnClick", EventArgs.Empty))
        m_Window = Application.OpenForms.OfType(Of FReports).FirstOrDefault
        Return texts
    End Function

    ''' <summary>Shows a report and returns its rows, one dictionary of field and text each.</summary>
    Private Function ShowReport(ByVal title As String) As List(Of Dictionary(Of String, String))
        Dim combo = host.Find(Of ComboBox)("cmbReports", m_Window)
        ' Combo items are pairs whose Value is the shown title. An unknown title gives index -1,
        ' so nothing is selected.
        combo.SelectedIndex = combo.Items.Cast(Of KeyValuePair(Of String, String)).ToList.FindIndex(Function(i) i.Value = title)
        host.Find(Of Button)("cmdShow", m_Window).PerformClick()
        Dim viewer = host.Find(Of Control)("repView", m_Window)
        Dim errorLabel = viewer.Controls.Find("lblError", True).FirstOrDefault
        ' A report error is shown as an lblError label in the viewer, and raising it here makes
        ' the test fail with the report's own text.
        If errorLabel IsNot Nothing Then Throw New Exception(errorLabel.Text)
        ' Single demands exactly one grid in panReport and throws on none or several.
        Dim grid = viewer.Controls.Find("panReport", True).First.Controls.OfType(Of DataGridView).Single
        ' Cells are read with ToString, so a DBNull cell becomes "". For example, WAERTER_3 of the
        ' first lift is expected as "".
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) grid.Columns.Cast(Of DataGridViewColumn).ToDictionary(Function(c) c.Name, Function(c) r.Cells(c.Index).Value.ToString)).ToList
    End Function

    <Fact>
    Public Sub NothingChecked_GivesMessage()
        Assert.Equal({"Keine Einträge wurden gewählt!"}, OpenReports())
        Assert.Null(m_Window)
        Assert.False(host.Find(Of Button)("cmdReports1").Visible)
    End Sub

    <Fact>
    Public Sub Gesamtuebersicht_ShowsCheckedLiftsWithMaintainersByName()
        ' Rows 0 and 2 pick A12345-001-0001 and B22222-001-0001 and skip the second A12345 lift.
        OpenReports(0, 2)
        Dim rows = ShowReport("Gesamtübersicht")
        Assert.Equal({"A12345-001-0001", "B22222-001-0001"}, rows.Select(Function(r) r("LIFT_ID")))
        Assert.Equal("Huber (HV1) , Maier (HV2)", rows(0)("WAERTER_1"))
        Assert.Equal("Maier (HV2)", rows(0)("WAERTER_2"))
        Assert.Equal("", rows(0)("WAERTER_3"))
        Assert.Equal("1999", rows(0)("BAUJAHR"))
    End Sub

    <Fact>
    Public Sub Kontrollbericht_ShowsTestData()
        OpenReports(0)
        Dim rows = ShowReport("Aufzugskontrollbericht")
        ' Three rows come back although only one lift is checked, so the checked lift's row is
        ' then found by LIFT_ID.
        Assert.Equal(3, rows.Count)
        ' The expected date goes through Date.ToString, so this assertion follows the machine's
        ' current culture.
        Assert.Equal(#1/10/2026#.ToString, rows.First(Function(r) r("LIFT_ID") = "A12345-001-0001")("LETZTE_PRUEFUNG"))
    End Sub

    <Fact>
    Public Sub Gesamtaufstellung_ShowsLiftsOfLiftPointsEmptyWithoutPoints()
        OpenReports(0)
        ' The first lift's points are listed: both A12345 points seeded above.
        Assert.Equal({"A12345-001-0001", "A12345-001-0002"}, ShowReport("Aufzug Gesamtaufstellung").Select(Function(r) r("LIFT_ID")))
        ' Closing is needed because OpenReports takes the first open FReports, which would
        ' otherwise still be this window.
        m_Window.Close()
        host.Find(Of DataGridView)("dgLift").Rows(0).Cells("colSelect").Value = False
        OpenReports(2)
        ' Only B22222 is checked now, and it has no points, so the report has no rows.
        Assert.Empty(ShowReport("Aufzug Gesamtaufstellung"))
    End Sub
End Class
