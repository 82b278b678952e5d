''' <summary>
''' Tests the main lift list: the start filter, the filter criteria and their include/exclude
''' toggles, the delayed quick search, the check-box column menu, deleting, permissions, the report
''' windows, the import of maintainer slots and help. Each test seeds lifts through TestHost before
''' opening the host. The test then drives controls through their protected handlers, PerformClick
''' or real mouse clicks, and checks what the grid shows and what the tables hold.
''' </summary>
Public Class LiftMainTests
    Implements IDisposable

    Private ReadOnly host As New TestHost

    Public Sub Dispose() Implements IDisposable.Dispose
        host.Dispose()
    End Sub

    Private ReadOnly Property Grid As DataGridView
        Get
            Return host.Find(Of DataGridView)("dgLift")
        End Get
    End Property

    Private Function ShownLiftIds() As List(Of String)
        Return Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colLiftID").Value)).ToList
    End Function

    <Fact>
    Public Sub Start_ListsLiftsWithInitialFilter()
        TestHost.AddLift("A12345", "BUND", "A12345-001-0001")
        ' The AUFGELASSEN lift is hidden at start. The owner combo preset to AUFGELASSEN, with the
        ' criterion's initial red mode, therefore acts as an exclusion.
        TestHost.AddLift("B22222", "AUFGELASSEN", "B22222-001-0001")
        host.Open()

        Assert.Equal({"A12345-001-0001"}, ShownLiftIds())
        Assert.Equal("1 Aufzugseinträge gefiltert.", host.Find(Of Label)("lblFilterCount").Text)
        Assert.Equal("AUFGELASSEN", host.Find(Of ComboBox)("cmbEig").Text)
        Assert.Equal(3, host.Find(Of ComboBox)("cmbEig").Items.Count)
    End Sub

    Private Function Lifts(ParamArray ownerships As String()) As Integer()
        ' Each ownership gets Lieg-ID "L0000" plus its index, so index 0 gives L00000 and lift
        ' L00000-001-0001. From index 10 on the IDs get longer (L000010).
        Return ownerships.Select(Function(o, i) TestHost.AddLift("L0000" & i, o, "L0000" & i & "-001-0001")).ToArray
    End Function

    <Fact>
    Public Sub Filter_CriteriaTogglesRefreshAndOff()
        Lifts("BUND", "LAND", "AUFGELASSEN")
        host.Open()
        Dim chkFilEig = host.Find(Of CheckBox)("chkFilEig")
        ' The back colour shows the criterion's mode: red (255,192,192) before the click and green
        ' (192,255,192) after it.
        Assert.Equal(Color.FromArgb(255, 192, 192), chkFilEig.BackColor)

        ' include: only the ownership LAND
        TestHost.Invoke(chkFilEig, "OnClick", EventArgs.Empty)
        Assert.Equal(Color.FromArgb(192, 255, 192), chkFilEig.BackColor)
        host.Find(Of ComboBox)("cmbEig").Text = "LAND"
        host.Find(Of Button)("cmdRefreshFilter").PerformClick()
        Assert.Equal({"L00001-001-0001"}, ShownLiftIds())
        Assert.Equal("1 Aufzugseinträge gefiltert.", host.Find(Of Label)("lblFilterCount").Text)

        ' wildcard and Enter in a combo
        host.Find(Of ComboBox)("cmbEig").Text = "*"
        Dim cmbLiegID = host.Find(Of ComboBox)("cmbLiegID")
        cmbLiegID.Text = "L0000*"
        ' Enter in a filter combo applies the filter without the refresh button. "*" and "L0000*"
        ' match all three lifts.
        TestHost.Invoke(cmbLiegID, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal(3, ShownLiftIds().Count)
        ' The click flips the Lieg-ID criterion to exclude, so the same pattern now removes every
        ' lift.
        TestHost.Invoke(host.Find(Of CheckBox)("chkFilLiegID"), "OnClick", EventArgs.Empty)
        TestHost.Invoke(cmbLiegID, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Empty(ShownLiftIds())

        ' Turning the filter off shows all lifts and hides the count. Turning it on again
        ' reapplies the kept criteria.
        host.Find(Of CheckBox)("chkFilter").Checked = False
        Assert.Equal(3, ShownLiftIds().Count)
        Assert.False(host.Find(Of Label)("lblFilterCount").Visible)
        host.Find(Of CheckBox)("chkFilter").Checked = True
        Assert.Empty(ShownLiftIds())
    End Sub

    <Fact>
    Public Sub QuickSearch_NarrowsRowsAfterDelay()
        Lifts("BUND", "LAND")
        host.Open()
        host.Find(Of ISH.DataGridFilterBox)("DataGridFilterBox1").Controls(0).Text = "L00001"
        Assert.Equal(2, Grid.Rows.Count)
        ' The quick search acts only after a delay. The grid is unchanged right after typing, and
        ' pumping messages lets the delayed search run.
        TestHost.Pump(600)
        Assert.Equal({"L00001-001-0001"}, ShownLiftIds())
        Assert.StartsWith("1 ", host.Find(Of Label)("lblFilterCount").Text)
    End Sub

    ''' <summary>Right-clicks a cell as the mouse does; returns the menu that opens.</summary>
    Private Function RightClick(ByVal column As String, ByVal row As Integer) As ContextMenuStrip
        TestHost.MouseClick(Grid, Grid.GetCellDisplayRectangle(Grid.Columns(column).Index, row, False), MouseButtons.Right)
        ' Exactly one menu must be visible: the column's menu over colSelect and the grid's menu
        ' elsewhere. Single throws otherwise.
        Return {Grid.ContextMenuStrip, Grid.Columns("colSelect").ContextMenuStrip}.Single(Function(m) m.Visible)
    End Function

    Private Sub ClickItem(ByVal menu As ContextMenuStrip, ByVal item As String)
        TestHost.MouseClick(menu, menu.Items(item).Bounds, MouseButtons.Left)
    End Sub

    <Fact>
    Public Sub SelectAllAndNone_FromCheckColumnMenu()
        Lifts("BUND", "LAND")
        host.Open()
        Dim menu = RightClick("colSelect", 1)
        Assert.Same(Grid.Columns("colSelect").ContextMenuStrip, menu)
        ' EditedFormattedValue also reflects a pending edit, so this shows the right-click did not
        ' tick the box.
        Assert.False(CBool(Grid.Rows(1).Cells("colSelect").EditedFormattedValue))
        ClickItem(menu, "mnuSelectAll")
        Assert.All(Grid.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.True(CBool(r.Cells("colSelect").Value)))
        ClickItem(RightClick("colSelect", 0), "mnuDeselectAll")
        Assert.All(Grid.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.False(CBool(r.Cells("colSelect").Value)))

        ' a box checked just before the menu takes the menu's value, also when the grid is clicked again
        TestHost.MouseClick(Grid, Grid.GetCellDisplayRectangle(Grid.Columns("colSelect").Index, 0, False), MouseButtons.Left)
        ClickItem(RightClick("colSelect", 0), "mnuDeselectAll")
        Assert.Same(Grid.ContextMenuStrip, RightClick("colLiftID", 0))
        Assert.All(Grid.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.False(CBool(r.Cells("colSelect").Value)))
    End Sub

    Private Function ClickCell(ByVal column As String, ByVal row As Integer, ParamArray answers As String()) As List(Of String)
        ' The cell's content click is raised through the grid's protected handler. The answers
        ' reply to the confirmation box.
        Return TestHost.MsgBoxes(Sub() TestHost.Invoke(Grid, "OnCellContentClick", New DataGridViewCellEventArgs(Grid.Columns(column).Index, row)), answers)
    End Function

    <Fact>
    Public Sub Delete_AsksAndRemovesLiftWithItsRows()
        Dim ids = Lifts("BUND", "LAND")
        TestHost.Exec("insert into t_aufzug_wartung (liftid, pnr) values (@p0, 'P1')", ids(0))
        TestHost.Exec("insert into t_aufzug_maengel (aufzugid, bemerkung) values (@p0, 'Tür klemmt')", ids(0))
        ' The appointment is linked to the first lift by its schluessel L00000-001-0001.
        TestHost.Exec("insert into t_fm_termine (bereich, terkategorie, zuid, schluessel) values ('Aufzugsmanagement', 'Aufzugmaengel', 1, 'L00000-001-0001')")
        host.Open()

        Assert.Equal({"Wollen Sie den Datensatz wirklich löschen?"}, ClickCell("loeschen", 0, "No"))
        Assert.Equal(2, Grid.Rows.Count)
        Assert.Equal(2L, TestHost.Query("select count(*) from t_aufzug").Rows(0)(0))

        ClickCell("loeschen", 0, "Yes")
        Assert.Equal({"L00001-001-0001"}, ShownLiftIds())
        ' Only t_aufzug is filtered by the deleted lift's id. The other tables must be empty
        ' altogether, since all their rows belonged to that lift.
        For Each table In {"t_aufzug where auto_id=" & ids(0), "t_aufzug_wartung", "t_aufzug_maengel", "t_fm_termine"}
            Assert.Equal(0L, TestHost.Query("select count(*) from " & table).Rows(0)(0))
        Next

        ' a later delete that fails after the lift's is reported, and the connection is closed
        TestHost.Exec("insert into t_aufzug_maengel (aufzugid, bemerkung) values (@p0, 'Seil')", ids(1))
        ' The PL/pgSQL trigger raises on every defect delete. Row 0 is now L00001, whose lift
        ' delete comes before its defect delete fails.
        TestHost.Exec("create function nodel() returns trigger as 'begin raise exception ''gesperrt''; end' language plpgsql; create trigger nodel before delete on t_aufzug_maengel for each row execute function nodel()")
        Assert.Equal("Fehler beim Löschen des Datensatzes!", ClickCell("loeschen", 0, "Yes").Last)
        ' The data source's connection must be closed after the failure, as the comment above
        ' requires.
        Assert.Equal(ConnectionState.Closed, ISH.XMLStructure.XMLProject.ActiveProject.GetDataSource(TestHost.DataSourceName).Connection.State)
    End Sub

    <Fact>
    Public Sub Permissions_HideUnreadablePropertiesAndDeleteColumn()
        Lifts("BUND", "LAND")
        ' Group level 101 brings the per-project read denial into force: L00000 is hidden even
        ' with the filter off, and the delete column disappears because writing is not allowed.
        LROOESecurityProvider.Policy = New LROOESecurityPolicy With {.GroupLevel = 101, .AllowWrite = False}
        LROOESecurityProvider.ProjectPolicies("L00000") = New LROOESecurityPolicy With {.AllowRead = False}
        host.Open()
        Assert.Equal({"L00001-001-0001"}, ShownLiftIds())
        Assert.False(Grid.Columns("loeschen").Visible)
        host.Find(Of CheckBox)("chkFilter").Checked = False
        Assert.Equal({"L00001-001-0001"}, ShownLiftIds())
    End Sub

    <Fact>
    Public Sub Permissions_GroupLevel100ShowsAll()
        Lifts("BUND", "LAND")
        ' With the default group level, the same project denial hides nothing and the delete
        ' column stays visible.
        LROOESecurityProvider.ProjectPolicies("L00000") = New LROOESecurityPolicy With {.AllowRead = False}
        host.Open()
        Assert.Equal(2, Grid.Rows.Count)
        Assert.True(Grid.Columns("loeschen").Visible)
    End Sub

    Private Function ReportWindows() As List(Of ISH.BLL.LROOE.FReports)
        Return Application.OpenForms.OfType(Of ISH.BLL.LROOE.FReports).ToList
    End Function

    <Fact>
    Public Sub Reports_OpenArrangeFollowSelectionAndClose()
        Dim ids = Lifts("BUND", "LAND")
        host.Open()
        ' The report button is searched inside panLift, because its name alone is looked up there.
        Dim cmdReports = host.Find(Of Button)("cmdReports", host.Find(Of Panel)("panLift"))
        Assert.Equal({"Keine Einträge wurden gewählt!"}, TestHost.MsgBoxes(Sub() cmdReports.PerformClick()))
        Assert.Empty(ReportWindows)

        ' each click on a check box toggles it; the button's click takes the last one in
        For Each row In {0, 1, 1, 1}
            TestHost.MouseClick(Grid, Grid.GetCellDisplayRectangle(Grid.Columns("colSelect").Index, row, False), MouseButtons.Left)
        Next
        TestHost.MouseClick(cmdReports, cmdReports.ClientRectangle, MouseButtons.Left)
        ' The mouse click opens one window, and PerformClick opens a second one, so two windows
        ' are open.
        cmdReports.PerformClick()
        Dim windows = ReportWindows()
        Assert.Equal(2, windows.Count)
        ' The ids are passed on as a quoted, comma-separated list, for example '1','2' for ids 1
        ' and 2.
        Assert.Equal("'" & ids(0) & "','" & ids(1) & "'", windows(0).SQLParameters("@autoids"))

        windows(0).Controls.Find("cmdArrange", True).OfType(Of Button).First.PerformClick()
        Assert.All(windows, Sub(w) Assert.Equal(FormWindowState.Normal, w.WindowState))
        ' Arranging puts the windows side by side in normal state, so the second one starts where
        ' the first one ends.
        Assert.Equal(windows(0).Width, windows(1).Left)

        ObjectKeyProvider.SetSelection({"L00001-001-0001"}, {})
        ' A selection made through ObjectKeyProvider reaches every open report window as a quoted
        ' list of lift IDs.
        Assert.All(windows, Sub(w) Assert.Equal("'L00001-001-0001'", w.SelectedObjects))

        ' a closed window leaves the group: the one left takes the whole width
        windows(1).Close()
        windows(0).Controls.Find("cmdArrange", True).OfType(Of Button).First.PerformClick()
        Assert.Equal(Screen.FromHandle(windows(0).Handle).WorkingArea.Width, windows(0).Width)
        ' Closing the main container also closes every report window.
        host.Container.Close()
        Assert.Empty(ReportWindows)
    End Sub

    <Fact>
    Public Sub Import_RebuildsMaintenanceFromSlots()
        Dim ids = Lifts("BUND")
        ' Slot 1 has a person, a date and care. Slot 2 is empty. Slot 3 holds "P3;P4" with
        ' emergency release.
        TestHost.Exec("update t_aufzug set waerter_1='P1', datum_waerter_1='2026-01-02', betreuung_1=true, waerter_2='', waerter_3='P3;P4', notbefreiung_3=true")
        host.Open()
        For i = 1 To 2
            ' The import runs twice, and the second run must not add rows: exactly two remain.
            Assert.Equal({"Import durch"}, TestHost.MsgBoxes(Sub() TestHost.Invoke(host.Find(Of Button)("cmdImport"), "OnClick", EventArgs.Empty)))
        Next
        Dim rows = TestHost.Query("select liftid, datum, pnr, betreuung, notbefreiung from t_aufzug_wartung order by pnr")
        Assert.Equal(2, rows.Rows.Count)
        Assert.Equal({ids(0), #1/2/2026#, "P1", True, False}, rows.Rows(0).ItemArray)
        ' The empty slot 2 gives no row, and slot 3 keeps "P3;P4" as one pnr with notbefreiung
        ' set.
        Assert.Equal({ids(0), DBNull.Value, "P3;P4", False, True}, rows.Rows(1).ItemArray)
        ' The import button is hidden after an import.
        Assert.False(host.Find(Of Button)("cmdImport").Visible)
    End Sub

    <Fact>
    Public Sub Help_ShowsTopic()
        host.Open()
        Dim texts = TestHost.MsgBoxes(Sub() host.Find(Of Button)("cmdHelp").PerformClick())
        ' The help button hands on the topic address, and the test host reports it as a message
        ' box text.
        Assert.Equal({"ms-its:hilfesystem.chm::/Aufzugsmanagement.chm::/Aufzugsmanagement.htm#AufzugUeberschrift"}, texts)
    End Sub
End Class
