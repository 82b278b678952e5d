' Lets the user pick one of three embedded report definitions, loads data for the lift ids given
' at construction, and shows the result in the report viewer. The constructor joins the ids into a
' comma list. Load binds the report choices, and the show button passes the chosen key to
' BuildReportDatasource, which runs that report's query. For the overview report, the personnel
' numbers in the WAERTER columns are replaced with names through PNRs2Names. That method reuses
' the connection BuildReportDatasource opened and closes it only if it found it closed.
Imports ISH.XMLStructure

Public Class FReports
    Private m_DataSource As ISHDataSource
    Private m_AutoIds As String = String.Empty
    ''' <summary>
    ''' Separator between personnel numbers inside one WAERTER cell.
    ''' </summary>
    Private Const SepPNR = ";"

    Sub New(ByVal DataSource As ISHDataSource, ByVal AutoIds As ArrayList)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        m_DataSource = DataSource
        ' Ids 12 and 34 give "12,34," and TrimEnd makes that "12,34".
        For Each AutoId As String In AutoIds
            m_AutoIds &= AutoId & ","
        Next
        m_AutoIds = m_AutoIds.TrimEnd(",")
    End Sub

    Private Sub FReports_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Keys serve as embedded resource names for the viewer and as the Case labels in
        ' BuildReportDatasource, so they must match exactly; the values are what the combo shows.
        Dim MyList As New Dictionary(Of String, String)
        MyList.Add("GarlaRen.LiftManagement.rdlc", "Gesamtübersicht")
        MyList.Add("GarlaRen.LiftKontrollbericht.rdlc", "Aufzugskontrollbericht")
        MyList.Add("GarlaRen.Aufzug Gesamtaufstellung.rdlc", "Aufzug Gesamtaufstellung")

        cmbReports.DisplayMember = "Value"
        cmbReports.ValueMember = "Key"

        ' The BindingSource exposes KeyValuePair items, which is why DisplayMember and ValueMember
        ' are Value and Key.
        cmbReports.DataSource = New BindingSource(MyList, Nothing)

    End Sub

    Private Sub cmdShow_Click(sender As Object, e As EventArgs) Handles cmdShow.Click
        Try
            ' Clearing and resetting first drops the previous report's data sources and definition
            ' before the new ones are loaded.
            repView.LocalReport.DataSources.Clear()
            repView.Reset()
            Dim ReportData As ArrayList = BuildReportDatasource()

            ' Nothing means the query step failed and has already shown its own message, so
            ' nothing is rendered.
            If ReportData IsNot Nothing Then

                For Each datasource As Microsoft.Reporting.WinForms.ReportDataSource In ReportData
                    repView.LocalReport.DataSources.Add(datasource)
                Next

                repView.LocalReport.ReportEmbeddedResource = cmbReports.SelectedValue
                repView.RefreshReport()

            End If
        Catch ex As Exception
            MsgBox("Fehler beim verarbeiten des Berichts!", MsgBoxStyle.Critical, "Fehler...")
            Exit Sub
        End Try
    End Sub

    Private Function BuildReportDatasource() As ArrayList

        ' The list stays empty if the selected key matches no Case or if no properties are found.
        Dim DataSourceList As New ArrayList
        Dim rept As Microsoft.Reporting.WinForms.ReportDataSource

        Try
            m_DataSource.OpenConnection()
            Dim dt As DataTable

            Select Case cmbReports.SelectedValue

                Case "GarlaRen.LiftKontrollbericht.rdlc" ' Aufzugskontrollbericht
                    dt = m_DataSource.RunQuery(My.Resources.sqlLiftCheckReport)
                    ' The name given must equal the dataset name inside the report definition.
                    rept = New Microsoft.Reporting.WinForms.ReportDataSource("IDLROOE_T_LIFT_PRUEF", dt)

                    DataSourceList.Add(rept)

                Case "GarlaRen.LiftManagement.rdlc" ' Gesamtübersicht

                    dt = m_DataSource.RunQuery(My.Resources.sqlReport.Replace("@autoids", m_AutoIds))
                    ' The connection is already open here, so each PNRs2Names call leaves it open.
                    For Each row As DataRow In dt.Rows
                        row("WAERTER_1") = PNRs2Names(row("WAERTER_1").ToString, m_DataSource)
                        row("WAERTER_2") = PNRs2Names(row("WAERTER_2").ToString, m_DataSource)
                        row("WAERTER_3") = PNRs2Names(row("WAERTER_3").ToString, m_DataSource)
                        row("WAERTER_4") = PNRs2Names(row("WAERTER_4").ToString, m_DataSource)
                        row("WAERTER_5") = PNRs2Names(row("WAERTER_5").ToString, m_DataSource)
                        row("WAERTER_6") = PNRs2Names(row("WAERTER_6").ToString, m_DataSource)
                        row("WAERTER_7") = PNRs2Names(row("WAERTER_7").ToString, m_DataSource)
                        row("WAERTER_8") = PNRs2Names(row("WAERTER_8").ToString, m_DataSource)
                        row("WAERTER_9") = PNRs2Names(row("WAERTER_9").ToString, m_DataSource)
                    Next
                    rept = New Microsoft.Reporting.WinForms.ReportDataSource("IDLROOE_T_AUFZUG", dt)

                    DataSourceList.Add(rept)

                Case "GarlaRen.Aufzug Gesamtaufstellung.rdlc" ' Gesamtaufstellung

                    ' Collects the distinct LIEG_IDs of the chosen lifts, which are then quoted
                    ' with inner quotes doubled.
                    Dim dtLiegenschaften As DataTable = m_DataSource.RunQuery("SELECT DISTINCT LIEG_ID FROM T_AUFZUG WHERE AUTO_ID in (" & m_AutoIds & ")")

                    If dtLiegenschaften IsNot Nothing AndAlso dtLiegenschaften.Rows.Count > 0 Then
                        Dim LiegIdList As String = ""
                        For Each r As DataRow In dtLiegenschaften.Rows
                            LiegIdList &= "'" & r("LIEG_ID").ToString.Replace("'", "''") & "',"
                        Next
                        LiegIdList = LiegIdList.TrimEnd(",")

                        ' LIEG_IDs A1 and B2 give 'A1','B2', and the placeholder becomes a
                        ' subquery for RKV_IDs whose first six characters are in that list.
                        dt = m_DataSource.RunQuery(My.Resources.sqlAufzugGesamtaufstellung.Replace("@rkvids", "SELECT RKV_ID FROM T_ITEMS_POINT WHERE Left(Rkv_Id,6) in (" & LiegIdList & ")"))
                        rept = New Microsoft.Reporting.WinForms.ReportDataSource("IDLROOE_AufzugGesamt", dt)

                        DataSourceList.Add(rept) ' IDLROOE_AufzugGesamt

                    End If

            End Select

            m_DataSource.CloseConnection()

        Catch ex As Exception
            ' The connection is closed on failure, and returning Nothing makes the caller skip
            ' rendering.
            If m_DataSource IsNot Nothing Then m_DataSource.CloseConnection()
            MsgBox("Fehler beim Abfragen der Aufzugsdaten!", MsgBoxStyle.Critical, "Fehler...")
            Return Nothing
        End Try
        Return DataSourceList

    End Function

    ''' <summary>
    ''' Returns "IDENT (DSTNRZK)" entries joined by " , ", one per distinct PNR found; it returns an
    ''' empty string for a null source, empty input, no match or an error.
    ''' </summary>
    Public Shared Function PNRs2Names(PNRs As String, ds As ISHDataSource) As String
        If ds IsNot Nothing AndAlso PNRs <> String.Empty Then

            ' The incoming state is kept so the connection is left as it was found.
            Dim oldState As ConnectionState = ds.Connection.State
            Try
                If oldState <> ConnectionState.Open Then
                    ds.OpenConnection()
                End If

                Dim sb As New Text.StringBuilder
                ' "1;2" becomes "1','2", then gets "','" appended, then loses its last two
                ' characters and gains a leading quote, giving '1','2'. "1;" already ends with
                ' ",'" and yields '1'.
                Dim pnr As String = PNRs.Replace("'", "''").Replace(SepPNR, "','")
                If Not pnr.EndsWith(",'") Then
                    pnr &= "','"
                End If
                pnr = "'" & pnr.Substring(0, pnr.Length - 2)

                Dim dt As DataTable = ds.RunQuery("SELECT DISTINCT RTrim(IDENT) + ' (' + RTrim(DSTNRZK) + ')' as IDENTT,PNR,VNAM,FNAM,DSTNRZK FROM T_FMS_PERSON WHERE PNR IN (" & pnr & ")")

                Dim pnrList = New Hashtable
                ' The hashtable keeps only the first row per PNR, because DISTINCT over several
                ' columns can still return one PNR more than once.
                For Each r As DataRow In dt.Rows
                    If Not pnrList.ContainsKey(r("PNR")) Then
                        sb.Append(r("IDENTT"))
                        sb.Append(" , ")
                        pnrList.Add(r("PNR"), String.Empty)
                    End If
                Next
                dt.Dispose()

                ' The connection is closed only if it was Closed on entry; any other earlier state
                ' is left alone.
                If (oldState = ConnectionState.Closed) Then
                    ds.CloseConnection()
                End If

                ' "A , B , " is trimmed to "A , B ,", and dropping the last two characters gives
                ' "A , B".
                Dim tmp = Trim(sb.ToString)
                If tmp <> String.Empty Then
                    Return tmp.Substring(0, tmp.Length - 2)
                End If

            Catch ex As Exception
                If (oldState = ConnectionState.Closed) Then ds.CloseConnection()
                Return String.Empty
            End Try

        End If
        Return String.Empty
    End Function

End Class
