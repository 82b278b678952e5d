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
    Friend WithEvents dgStammdaten As ISH.ISH_DataGridView
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents lblPersonAdd As System.Windows.Forms.LinkLabel

#Region "Variables"
    ''' <summary>
    ''' Handlers use the standard EventHandler signature of sender and EventArgs. Nothing is passed
    ''' beyond an empty EventArgs, so subscribers must read any state from the sender.
    ''' </summary>
    Public Event editfinalized As EventHandler
    Private m_DataSource As ISHDataSource
    Private m_SecPolicy As LROOESecurityPolicy
    ''' <summary>
    ''' An enum field starts at the member whose value is 0 until it is assigned.
    ''' </summary>
    Private m_liftmode As ModeEnum

    ''' <summary>
    ''' Starts as 0 until it is assigned.
    ''' </summary>
    Private m_autoId As Integer

    Private m_LiegInfo As String

    Private m_ExternalAction As ISH.BLL.Persons.PersonSelector.ExternalActions

    ''' <summary>
    ''' Dim at class level declares a Private field, the same as its Private neighbours.
    ''' </summary>
    Dim m_dt As DataTable
    Private Const SepPNR As String = ";"
    ''' <summary>
    ''' Public constants are compiled into the assemblies that reference them, so changing this
    ''' value only takes effect in those assemblies after they are rebuilt.
    ''' </summary>
    Public Const ProvidedName As String = "Aufzugsmanagement"
    ''' <summary>
    ''' MM is the month and mm would be minutes. The dashes are literal characters, not the
    ''' culture's date separator. Day 5 of month 3 in a four-digit year comes out as 05-03 followed
    ''' by the year, with day and month always two digits.
    ''' </summary>
    Public Const DateTimeFormatStr As String = "dd-MM-yyyy"
    ''' <summary>
    ''' Starts as False.
    ''' </summary>
    Private ErrSaving As Boolean


    Private m_DocCatID As Integer
    Private m_DocWID As Integer
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string, until they are assigned.
    ''' </summary>
    Private m_LiegID As String

    Private m_PluginManager As ISH.PlugInLib.PlugInManager

#End Region

    Public Sub New(ByVal autoID As String, ByVal DataSource As ISHDataSource, ByVal liftmode As ModeEnum, ByVal liegid As String, ByVal PluginManager As ISH.PlugInLib.PlugInManager)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        m_autoId = CInt(autoID)
        m_DataSource = DataSource
        m_liftmode = liftmode
        m_LiegID = liegid
        m_PluginManager = PluginManager
        m_SecPolicy = LROOESecurityProvider.GetInheritedSecPolicy(ProvidedName)
    End Sub

End Class
