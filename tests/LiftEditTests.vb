''' <summary>
''' Drives the lift editor that takes over panMain when a lift's Lieg-ID cell is clicked, or when
''' "add" is chosen in the grid's context menu. Each test first seeds rows through TestHost, then
''' opens the host so the grid loads them. It then opens an editor and works it through its
''' controls. Field looks up a control inside the current editor, and Click presses a button while
''' collecting the texts of the message boxes it raises. Results are checked both in the controls
''' and with direct queries on the tables.
''' </summary>
Public Class LiftEditTests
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

    Private ReadOnly Property Editor As LiftEdit
        Get
            ' Editor is looked up anew on each read, so it yields Nothing once the editor has left
            ' panMain; the finalize step checks for that.
            Return host.Find(Of Panel)("panMain").Controls.OfType(Of LiftEdit).FirstOrDefault
        End Get
    End Property

    Private Function Field(Of T As Control)(ByVal name As String) As T
        Return host.Find(Of T)(name, Editor)
    End Function

    Private Sub OpenLift(ByVal row As Integer)
        ' A content click on the Lieg-ID cell is simulated through the grid's protected handler,
        ' and DoEvents lets queued UI work finish before the asserts read the editor.
        TestHost.Invoke(Grid, "OnCellContentClick", New DataGridViewCellEventArgs(Grid.Columns("colLIEGID").Index, row))
        Application.DoEvents()
    End Sub

    Private Function Click(ByVal name As String, ParamArray answers As String()) As List(Of String)
        ' The answers go to TestHost.MsgBoxes for the boxes the click raises, and the result is
        ' the list of their texts.
        Return TestHost.MsgBoxes(Sub() Field(Of Button)(name).PerformClick(), answers)
    End Function

    <Fact>
    Public Sub Edit_LoadChangeSaveFinish()
        Dim id = TestHost.AddLift("A12345", "BUND", "A12345-001-0001")
        ' Two of the three points share Lieg-ID A12345, so the lift-ID combo is expected to offer
        ' just those two.
        TestHost.Exec("insert into t_items_point values ('A12345-001-0001'), ('A12345-001-0002'), ('B99999-001-0001')")
        ' The dates are seeded in ISO form and are expected back in the editor as dd-MM-yyyy:
        ' 2020-03-05 becomes "05-03-2020". A false schachttuer_schiebe is expected to show as the
        ' swing-door radio.
        TestHost.Exec("update t_aufzug set eigentuemer='Stadt', haltestellen=4, datum_baubew='2020-03-05', duplex=true, schachttuer_schiebe=false where auto_id=@p0", id)
        host.Open()
        OpenLift(0)

        Assert.False(host.Find(Of Panel)("panLift").Visible)
        Assert.Equal("WE A12345", Field(Of TextBox)("txtLiegBez").Text)
        Assert.Equal("Haupthaus", Field(Of TextBox)("txtObjektbez").Text)
        Assert.Equal("4", Field(Of TextBox)("txtHaltestellen").Text)
        Assert.Equal("05-03-2020", Field(Of TextBox)("txtDatumBaubew").Text)
        Assert.True(Field(Of CheckBox)("chkDuplex").Checked)
        Assert.True(Field(Of RadioButton)("radSchachtDreh").Checked)
        ' The cabin door column is not seeded, so neither cabin radio may be checked.
        Assert.False(Field(Of RadioButton)("radKabineSchiebe").Checked Or Field(Of RadioButton)("radKabineRolltor").Checked)
        Dim cmbLiftId = Field(Of ComboBox)("cmbLiftId")
        Assert.Equal("A12345-001-0001", cmbLiftId.Text)
        Assert.Equal(2, cmbLiftId.Items.Count)
        Assert.Equal({"Personenaufzug"}, Field(Of ComboBox)("cbArtAnlage").Items.Cast(Of String))
        Assert.Equal({"Stadt"}, Field(Of ComboBox)("cbEigentuemer").Items.Cast(Of String))
        Assert.Equal("Stadt", Field(Of ComboBox)("cbEigentuemer").Text)

        Field(Of ComboBox)("cbArtAnlage").Text = "Lastenaufzug"
        Field(Of RadioButton)("radKabineRolltor").Checked = True
        ' Saving keeps the editor open and reports success in a box, unlike finalize further down.
        Assert.Equal({"Speicherung erfolgreich"}, Click("cmdSave"))
        Dim row = TestHost.Query("select art, kabinentuer_schiebe, haltestellen, datum_baubew from t_aufzug").Rows(0)
        ' The rolltor choice stores kabinentuer_schiebe as False, and the untouched stop count and
        ' date come back unchanged as 4 and 5 March 2020.
        Assert.Equal({"Lastenaufzug", False, 4, #3/5/2020#}, row.ItemArray)

        Field(Of TextBox)("txtFabriksnummer").Text = "F-9"
        ' Finalize saves without any box, closes the editor, shows panLift again and refreshes the
        ' grid row with the new values.
        Assert.Empty(Click("cmdFinalize"))
        Assert.Null(Editor)
        Assert.True(host.Find(Of Panel)("panLift").Visible)
        Assert.Equal("F-9", Grid.Rows(0).Cells("colFabriksNr").Value)
        Assert.Equal("Lastenaufzug", Grid.Rows(0).Cells("colAdresse").Value)
    End Sub

    <Fact>
    Public Sub New_RefusedWithoutLiegIdThenInsertedAndListed()
        host.Open()
        Dim menu As ContextMenuStrip = Grid.ContextMenuStrip
        ' The add item is raised through the context menu's protected OnItemClicked, not by a
        ' mouse click.
        TestHost.Invoke(menu, "OnItemClicked", New ToolStripItemClickedEventArgs(menu.Items("mnuAdd")))
        Assert.Equal("", Field(Of TextBox)("txtLiegID").Text)

        ' Without a Lieg-ID, finalize is refused before anything is written. The count stays 0L
        ' because PostgreSQL's count returns a bigint.
        Assert.Equal({"Bitte geben Sie eine Lieg-ID ein!"}, Click("cmdFinalize"))
        Assert.NotNull(Editor)
        Assert.Equal(0L, TestHost.Query("select count(*) from t_aufzug").Rows(0)(0))

        Field(Of TextBox)("txtLiegID").Text = "C33333"
        Field(Of ComboBox)("cmbLiftId").Text = "C33333-001-0001"
        ' The first save inserts the lift. The second save must update that same row, so one row
        ' remains, and txtautoID shows the generated auto_id.
        Click("cmdSave")
        Field(Of TextBox)("txtBaujahr").Text = "1999"
        Click("cmdSave")
        Dim rows = TestHost.Query("select auto_id, lieg_id, baujahr from t_aufzug").Rows
        Assert.Equal(1, rows.Count)
        Assert.Equal("1999", rows(0)("baujahr"))
        Assert.Equal(CStr(rows(0)("auto_id")), Field(Of TextBox)("txtautoID").Text)

        ' Cancel leaves the editor, and the grid then lists the newly inserted lift.
        Field(Of Button)("cmdCancel").PerformClick()
        Assert.Equal("C33333-001-0001", Grid.Rows(0).Cells("colLiftID").Value)
    End Sub

    <Fact>
    Public Sub Save_FailureShowsMessageAndKeepsEditor()
        TestHost.AddLift("A12345", "BUND", "A12345-001-0001")
        host.Open()
        OpenLift(0)
        ' "vier" is not a number for the stops column, so the save fails as a whole and baujahr
        ' stays NULL too.
        Field(Of TextBox)("txtHaltestellen").Text = "vier"
        Field(Of TextBox)("txtBaujahr").Text = "2001"
        Assert.Equal({"Fehler beim Speichern des Aufzugs!"}, Click("cmdFinalize"))
        Assert.NotNull(Editor)
        Assert.Equal(DBNull.Value, TestHost.Query("select baujahr from t_aufzug").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Edit_WithoutWritePermissionCannotSave()
        TestHost.AddLift("A12345", "BUND", "A12345-001-0001")
        ' Write permission is withdrawn before the host opens, so the editor opens with every
        ' saving control disabled.
        LROOESecurityProvider.Policy = New LROOESecurityPolicy With {.AllowWrite = False}
        host.Open()
        OpenLift(0)
        Assert.False(Field(Of Button)("cmdSave").Enabled)
        Assert.False(Field(Of Button)("cmdFinalize").Enabled)
        Assert.False(Field(Of LinkLabel)("lblPersonAdd").Enabled)
    End Sub

    <Fact>
    Public Sub Dates_PickedClearedAndSavedAsAppointments()
        Dim id = TestHost.AddLift("A12345", "BUND", "A12345-001-0001")
        TestHost.Exec("update t_aufzug set letzte_pruefung='2026-01-10' where auto_id=@p0", id)
        host.Open()
        OpenLift(0)
        ' Setting a picker's Value is expected to fill its paired text box as dd-MM-yyyy.
        Field(Of DateTimePicker)("dpPickNaechste").Value = #6/30/2027#
        Field(Of DateTimePicker)("dpickDatBenutz").Value = #4/1/2019#
        Assert.Equal("30-06-2027", Field(Of TextBox)("tbNaechstePr").Text)
        Assert.Equal("01-04-2019", Field(Of TextBox)("txtDatumBenuetz").Text)
        ' Delete in the last-test text box is expected to empty it, and finalize then stores
        ' letzte_pruefung as NULL.
        TestHost.Invoke(Field(Of TextBox)("tbLetztePr"), "OnKeyDown", New KeyEventArgs(Keys.Delete))
        Assert.Equal("", Field(Of TextBox)("tbLetztePr").Text)
        Click("cmdFinalize")

        Assert.Equal({DBNull.Value, #6/30/2027#, #4/1/2019#}, TestHost.Query("select letzte_pruefung, naechste_pruefung, datum_benuetzungsbew from t_aufzug").Rows(0).ItemArray)
        ' The next test date becomes exactly one appointment. Its zuid is the lift's auto id, its
        ' schluessel is the lift ID, and it has no done date.
        Dim termin = TestHost.Query("select bereich, terkategorie, zuid, schluessel, datum1, erledigungsdt from t_fm_termine").Rows
        Assert.Equal(1, termin.Count)
        Assert.Equal({"Aufzugsmanagement", "Aufzugpruefung", id, "A12345-001-0001", #6/30/2027#, DBNull.Value}, termin(0).ItemArray)

        ' After reopening, the next test date is loaded back into its box.
        OpenLift(0)
        Assert.Equal("30-06-2027", Field(Of TextBox)("tbNaechstePr").Text)
    End Sub

    <Fact>
    Public Sub Persons_AddedThroughSelectorAndSaved()
        TestHost.AddLift("A12345", "BUND", "A12345-001-0001")
        TestHost.Exec("insert into t_fms_person values ('P1', 'Huber', 'HV1', 'Hans', 'Huber'), ('P2', 'Maier', 'HV2', 'Max', 'Maier')")
        host.Open()
        OpenLift(0)
        ' The person selector runs modally, so the link click below blocks. This timer ticks
        ' inside that modal loop to tick the second person (Maier, P2) and press OK. It stops
        ' first so a later tick cannot act again.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim selector = Application.OpenForms.OfType(Of ISH.BLL.Persons.PersonSelector).FirstOrDefault
                                   If selector IsNot Nothing AndAlso selector.Visible Then
                                       timer.Stop()
                                       CType(selector.Controls.Find("lstPersons", True).First, CheckedListBox).SetItemChecked(1, True)
                                       selector.Controls.Find("cmdOK", True).OfType(Of Button).First.PerformClick()
                                   End If
                               End Sub
        timer.Start()
        TestHost.Invoke(Field(Of LinkLabel)("lblPersonAdd"), "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Field(Of LinkLabel)("lblPersonAdd").Links(0)))
        Assert.Equal("Maier", Field(Of DataGridView)("dgStammdaten").Rows(0).Cells("Person").Value)
        Click("cmdFinalize")
        ' The chosen person is saved as one maintenance row with betreuung False.
        Assert.Equal({"P2", False}, TestHost.Query("select pnr, betreuung from t_aufzug_wartung").Rows(0).ItemArray)
        OpenLift(0)
        ' One person after reopening shows that finalize did not store the person twice.
        Assert.Equal(1, Field(Of DataGridView)("dgStammdaten").Rows.Count)
    End Sub

    <Fact>
    Public Sub DocumentsAndDefectsOpen()
        Dim id = TestHost.AddLift("A12345", "BUND", "A12345-001-0001")
        host.Open()
        OpenLift(0)
        Dim link = Field(Of LinkLabel)("lblDokument")
        ' The document link reports category 0 and the lift's auto id in a message box.
        Assert.Equal({"Dokumente der Kategorie 0 zum Datensatz " & id}, TestHost.MsgBoxes(Sub() TestHost.Invoke(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))))
        Field(Of Button)("cmdMaengel").PerformClick()
        Assert.Single(Application.OpenForms.OfType(Of LiftMaengel))

        Field(Of Button)("cmdCancel").PerformClick()
        Dim menu As ContextMenuStrip = Grid.ContextMenuStrip
        TestHost.Invoke(menu, "OnItemClicked", New ToolStripItemClickedEventArgs(menu.Items("mnuAdd")))
        ' A new lift that is not yet saved has no id, so the defects button is refused with a
        ' message.
        Assert.Equal({"Bitte speichern Sie den Aufzug zuerst!"}, Click("cmdMaengel"))
    End Sub
End Class
