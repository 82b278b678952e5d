' Stand-in of the host program: it does the host's part and no more. It reads its settings
' (App.config), registers the active project with the data source, sets the user and the user's
' permissions, and runs the plug-in in its container window.
Imports System.Configuration
Imports ISH.BLL
Imports ISH.PlugInLib
Imports ISH.XMLStructure

Public Module Program

    <STAThread>
    Public Sub Main()
        Dim settings = ConfigurationManager.AppSettings
        LROOESecurityProvider.CurrentUser = New LROOEUser With {.Name = settings("UserName"), .ID = CInt(settings("UserID"))}
        LROOESecurityProvider.Policy = New LROOESecurityPolicy With {.AllowRead = CBool(settings("AllowRead")), .AllowWrite = CBool(settings("AllowWrite")), .GroupLevel = CInt(settings("GroupLevel"))}
        For Each liegId As String In settings("NoReadLiegIDs").Split({","c}, StringSplitOptions.RemoveEmptyEntries)
            LROOESecurityProvider.ProjectPolicies(liegId.Trim) = New LROOESecurityPolicy With {.AllowRead = False, .AllowWrite = False, .GroupLevel = LROOESecurityProvider.Policy.GroupLevel}
        Next
        PlugInManager.ReportsPath = settings("ReportsPath")

        Application.EnableVisualStyles()
        Dim dataSource As String = settings("DataSource")
        Application.Run(OpenPlugIn(dataSource, ConfigurationManager.ConnectionStrings(dataSource).ConnectionString))
    End Sub

    ''' <summary>Registers the data source and creates the plug-in in a new container window.</summary>
    Public Function OpenPlugIn(ByVal dataSource As String, ByVal connectionString As String) As Form
        XMLProject.ActiveProject = New XMLProject
        XMLProject.ActiveProject.AddDataSource(dataSource, New ISHDataSource(connectionString))

        Dim container As New Form With {.Text = GarlaRen.LiftMain.ProvidedName, .Size = New Size(1200, 700)}
        Dim menu As New MenuStrip
        container.Controls.Add(menu)
        container.MainMenuStrip = menu
        Dim plugIn As New GarlaRen.LiftMain With {.ContainerForm = container, .ContainerFormMenu = menu, .PlugInManager = New PlugInManager, .Dock = DockStyle.Fill}
        container.Controls.Add(plugIn)
        plugIn.BringToFront()
        Return container
    End Function

End Module
