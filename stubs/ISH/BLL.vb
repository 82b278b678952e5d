' Stand-in of the host's business layer (ISH.BLL): security (a sign-in service, not rebuilt: it gives
' what the host program or a test sets), the appointment layer on t_fm_termine, the insert helper,
' the current selection, the help provider, the person selector, the header and the report window.
Imports Npgsql

Namespace ISH.BLL

    Public Class LROOESecurityPolicy
        Public Property AllowRead As Boolean = True
        Public Property AllowWrite As Boolean = True
        Public Property GroupLevel As Integer = 100
    End Class

    Public Class LROOEUser
        Public Property Name As String = ""
        Public Property ID As Integer
    End Class

    Public Class LROOESecurityProvider
        Public Shared Property CurrentUser As New LROOEUser
        ''' <summary>The user's policy for every module.</summary>
        Public Shared Property Policy As New LROOESecurityPolicy
        ''' <summary>Policies per property (Lieg-ID) that differ from Policy.</summary>
        Public Shared ReadOnly Property ProjectPolicies As New Dictionary(Of String, LROOESecurityPolicy)

        Public Shared Function GetInheritedSecPolicy(ByVal moduleName As String) As LROOESecurityPolicy
            Return Policy
        End Function

        Public Shared Function GetInheritedSecPolicyProjectDependend(ByVal moduleName As String, ByVal liegId As String) As LROOESecurityPolicy
            Dim p As LROOESecurityPolicy = Nothing
            If ProjectPolicies.TryGetValue(liegId, p) Then Return p
            Return Policy
        End Function
    End Class

    Friend Module DbHelper
        ''' <summary>Runs one statement with parameters, on an open or a closed connection.</summary>
        Friend Sub Execute(ByVal ds As ISH.XMLStructure.ISHDataSource, ByVal sql As String, ByVal params As Dictionary(Of String, Object))
            Dim wasOpen As Boolean = ds.Connection.State = ConnectionState.Open
            ds.OpenConnection()
            Try
                Using cmd As DbCommand = ds.Connection.CreateCommand
                    cmd.CommandText = sql
                    For Each p In params
                        cmd.Parameters.Add(ds.GetNewParameter("@" & p.Key, p.Value))
                    Next
                    cmd.ExecuteNonQuery()
                End Using
            Finally
                If Not wasOpen Then ds.CloseConnection()
            End Try
        End Sub
    End Module

    Public Class InsertUpateManager
        Private ReadOnly m_DataSource As ISH.XMLStructure.ISHDataSource
        Private ReadOnly m_Table As String
        Private ReadOnly m_Values As New Dictionary(Of String, Object)

        Public Sub New(ByVal ds As ISH.XMLStructure.ISHDataSource, ByVal table As String)
            m_DataSource = ds
            m_Table = table
        End Sub

        Public Sub AddDataParameter(ByVal column As String, ByVal value As Object)
            m_Values(column) = value
        End Sub

        Public Sub PerformInsert()
            Dim sql As String = "insert into " & m_Table & " (" & String.Join(",", m_Values.Keys) & ") values (@" & String.Join(",@", m_Values.Keys) & ")"
            Execute(m_DataSource, sql, m_Values)
        End Sub
    End Class

    Public Class FMTerminLayer
        Public Enum IntervalEH
            Tag
            Woche
            Monat
            Jahr
        End Enum

        ''' <summary>Removes an area's appointments for one key.</summary>
        Public Shared Sub DeleteDateValues(ByVal ds As ISH.XMLStructure.ISHDataSource, ByVal bereich As String, ByVal key As Object)
            Execute(ds, "delete from t_fm_termine where bereich=@bereich and schluessel=@schluessel",
                    New Dictionary(Of String, Object) From {{"bereich", bereich}, {"schluessel", If(key Is Nothing OrElse IsDBNull(key), DBNull.Value, key.ToString)}})
        End Sub

        ''' <summary>The host's calendar notice; there is no calendar here to notify.</summary>
        Public Shared Sub HandleTerminEvent(ByVal ds As ISH.XMLStructure.ISHDataSource, ByVal termin As PM.Parameters.Termin, ByVal userId As Integer)
        End Sub

        ''' <summary>Keeps one row per area, category and zuid.</summary>
        Public Shared Sub SaveDates(ByVal ds As ISH.XMLStructure.ISHDataSource, ByVal bereich As String, ByVal kategorie As String, ByVal zuid As Integer, ByVal key As String,
                                    ByVal erinnerung As Date?, ByVal datum1 As Date?, ByVal erledigung As Date?,
                                    ByVal intervall As Integer, ByVal intervallEH As IntervalEH, ByVal name As String, ByVal beschreibung As String)
            Dim values As New Dictionary(Of String, Object) From {{"bereich", bereich}, {"terkategorie", kategorie}, {"zuid", zuid}}
            Execute(ds, "delete from t_fm_termine where bereich=@bereich and terkategorie=@terkategorie and zuid=@zuid", values)
            values.Add("schluessel", key)
            values.Add("erinnerungsdt", If(erinnerung.HasValue, CObj(erinnerung.Value), DBNull.Value))
            values.Add("datum1", If(datum1.HasValue, CObj(datum1.Value), DBNull.Value))
            values.Add("erledigungsdt", If(erledigung.HasValue, CObj(erledigung.Value), DBNull.Value))
            values.Add("intervall", intervall)
            values.Add("intervall_eh", intervallEH.ToString)
            values.Add("name", name)
            values.Add("beschreibung", beschreibung)
            Execute(ds, "insert into t_fm_termine (" & String.Join(",", values.Keys) & ") values (@" & String.Join(",@", values.Keys) & ")", values)
        End Sub
    End Class

    Namespace PM.Parameters
        Public Class Termin
            Public Property ID As String
            Public Property Name As String
            Public Property Bereich As String
            Public Property Kategorie As String
            Public Property ZuID As Integer
            Public Property Schluessel As String
            Public Property ErinnerungsDT As String
            Public Property ErledigungsDT As String
            Public Property Datum1 As String

            Public Sub New(ByVal id As String, ByVal name As String, ByVal bereich As String, ByVal kategorie As String, ByVal zuid As Integer, ByVal schluessel As String, ByVal erinnerungsDT As String)
                Me.ID = id
                Me.Name = name
                Me.Bereich = bereich
                Me.Kategorie = kategorie
                Me.ZuID = zuid
                Me.Schluessel = schluessel
                Me.ErinnerungsDT = erinnerungsDT
            End Sub
        End Class
    End Namespace

    ''' <summary>The host's current selection of objects, set by the host program or a test.</summary>
    Public Class ObjectKeyProvider
        Private Shared s_RKVIds As String() = New String() {}
        Private Shared s_FloorIds As String() = New String() {}

        Public Shared Event SelectionChanged As EventHandler

        Public Shared Sub SetSelection(ByVal rkvIds As String(), ByVal floorIds As String())
            s_RKVIds = rkvIds
            s_FloorIds = floorIds
            RaiseEvent SelectionChanged(Nothing, EventArgs.Empty)
        End Sub

        Public Shared Function GetRKVIds_FromCurrentSel_SQLIn(ByVal objectType As String) As String
            Return SqlIn(s_RKVIds)
        End Function

        Public Shared Function GetFloorIds_FromROOMs_SQLIn() As String
            Return SqlIn(s_FloorIds)
        End Function

        Private Shared Function SqlIn(ByVal ids As String()) As String
            Return String.Join(",", ids.Select(Function(i) "'" & i.Replace("'", "''") & "'"))
        End Function
    End Class

    Public Class ISHHelpProvider
        Inherits HelpProvider

        Public Sub InitializeHelpNamespaceFromType(ByVal t As Type)
            HelpNamespace = t.Assembly.GetName.Name & ".chm"
        End Sub
    End Class

    ''' <summary>The host's page header: title, report and help buttons.</summary>
    Public Class ucHeader
        Inherits UserControl

        Private ReadOnly lblTitle As New Label With {.Dock = DockStyle.Fill, .Font = New Font("Arial", 14.0!, FontStyle.Bold)}
        Private WithEvents cmdReports As New Button With {.Name = "cmdReports", .Text = "Berichte", .Dock = DockStyle.Right}
        Private WithEvents cmdHelp As New Button With {.Name = "cmdHelp", .Text = "Hilfe", .Dock = DockStyle.Right}

        Public Event HelpClicked As EventHandler
        Public Event ReportClicked As EventHandler

        Public Sub New()
            Controls.Add(lblTitle)
            Controls.Add(cmdReports)
            Controls.Add(cmdHelp)
        End Sub

        Public Property Title As String
            Get
                Return lblTitle.Text
            End Get
            Set(ByVal value As String)
                lblTitle.Text = value
            End Set
        End Property

        Public Property ShowReports As Boolean
            Get
                Return cmdReports.Visible
            End Get
            Set(ByVal value As Boolean)
                cmdReports.Visible = value
            End Set
        End Property

        Private Sub cmdHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdHelp.Click
            RaiseEvent HelpClicked(Me, e)
        End Sub

        Private Sub cmdReports_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdReports.Click
            RaiseEvent ReportClicked(Me, e)
        End Sub
    End Class

    Namespace Persons
        ''' <summary>The host's person selector: lists T_FMS_PERSON and returns the chosen PNRs.</summary>
        Public Class PersonSelector
            Inherits Form

            Public Enum ExternalActions
                None
                SelectPersons
            End Enum

            Private ReadOnly lstPersons As New CheckedListBox With {.Name = "lstPersons", .Dock = DockStyle.Fill, .CheckOnClick = True}
            Private ReadOnly m_Persons As DataTable

            Public Sub New(ByVal ds As ISH.XMLStructure.ISHDataSource, ByVal action As ExternalActions)
                Text = "Personenauswahl"
                m_Persons = ds.RunQuery("select pnr, ident, vnam, fnam from t_fms_person order by ident")
                For Each r As DataRow In m_Persons.Rows
                    lstPersons.Items.Add(r("ident").ToString & " (" & r("pnr").ToString & ")")
                Next
                Dim cmdOK As New Button With {.Name = "cmdOK", .Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
                Controls.Add(lstPersons)
                Controls.Add(cmdOK)
                AcceptButton = cmdOK
            End Sub

            ''' <summary>The chosen PNRs, separated by ";".</summary>
            Public ReadOnly Property SelectedPNRs As String
                Get
                    Return String.Join(";", lstPersons.CheckedIndices.Cast(Of Integer).Select(Function(i) m_Persons.Rows(i)("pnr").ToString))
                End Get
            End Property
        End Class
    End Namespace

End Namespace

Namespace ISH.BLL.LROOE

    Public Enum ReportWindowStyle
        gStandard
        gHideOnUpdate
    End Enum

    Public Enum EnumReportAusgabe
        Standard
    End Enum

    ''' <summary>
    ''' The host's report window is not rebuilt: it shows the report type and the parameters it was
    ''' given, and lets the user ask to arrange, minimize or restore all report windows.
    ''' </summary>
    Public Class FReports
        Inherits Form

        Public ReadOnly Property ID As Guid = Guid.NewGuid
        Public ReadOnly Property SQLParameters As New Dictionary(Of String, String)
        Public Property ObjectList As String()

        Private m_SelectedObjects As String
        Private ReadOnly m_ReportType As String
        Private ReadOnly txtInfo As New TextBox With {.Name = "txtInfo", .Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill}

        Public Event ArrangeReportWindows As EventHandler
        Public Event MinimizeReportWindows As EventHandler
        Public Event RestoreReportWindows As EventHandler

        Public Sub New(ByVal reportsPath As String, ByVal reportType As String, ByVal typList As String(), ByVal connection As DbConnection, ByVal rkvIds As String,
                       ByVal userName As String, ByVal style As ReportWindowStyle, ByVal ausgabe As EnumReportAusgabe)
            Text = "Berichte " & reportType
            m_ReportType = reportType
            m_SelectedObjects = rkvIds
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
            bar.Controls.Add(NewButton("cmdArrange", "Anordnen", Sub() RaiseEvent ArrangeReportWindows(Me, EventArgs.Empty)))
            bar.Controls.Add(NewButton("cmdMinimize", "Minimieren", Sub() RaiseEvent MinimizeReportWindows(Me, EventArgs.Empty)))
            bar.Controls.Add(NewButton("cmdRestore", "Wiederherstellen", Sub() RaiseEvent RestoreReportWindows(Me, EventArgs.Empty)))
            Controls.Add(txtInfo)
            Controls.Add(bar)
        End Sub

        Private Function NewButton(ByVal name As String, ByVal text As String, ByVal action As Action) As Button
            Dim b As New Button With {.Name = name, .Text = text, .AutoSize = True}
            AddHandler b.Click, Sub() action()
            Return b
        End Function

        Public Property SelectedObjects As String
            Get
                Return m_SelectedObjects
            End Get
            Set(ByVal value As String)
                m_SelectedObjects = value
                ShowInfo()
            End Set
        End Property

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            ShowInfo()
            MyBase.OnShown(e)
        End Sub

        Private Sub ShowInfo()
            txtInfo.Text = "Berichtstyp: " & m_ReportType & vbCrLf &
                String.Join(vbCrLf, SQLParameters.Select(Function(p) p.Key & " = " & p.Value)) & vbCrLf &
                "Auswahl: " & m_SelectedObjects
        End Sub
    End Class

End Namespace
