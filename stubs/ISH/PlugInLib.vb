' Stand-in of the host's plug-in library (ISH.PlugInLib): the attributes, the plug-in base control
' and the plug-in manager, with the members that the plug-in calls.
Namespace ISH.PlugInLib

    <AttributeUsage(AttributeTargets.Class)>
    Public Class PlugInInfo
        Inherits Attribute

        Public Sub New(ByVal name As String, ByVal visible As Boolean, ByVal description As String, ByVal admin As Boolean, ByVal group As String, ByVal enabled As Boolean)
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Public Class SecurityInfo
        Inherits Attribute

        Public Sub New(ByVal name As String)
        End Sub
    End Class

    ''' <summary>
    ''' The control that the host puts into its container window. The host sets ContainerForm,
    ''' ContainerFormMenu and PlugInManager before the control is shown.
    ''' </summary>
    Public Class AbstractPlugInUC
        Inherits UserControl

        Private m_ContainerForm As Form

        Public Property ContainerFormMenu As MenuStrip
        Public Property PlugInManager As PlugInManager

        ''' <summary>The container window is closing with the plug-in.</summary>
        Public Event PlugInClosing As EventHandler
        ''' <summary>The host's current selection has changed.</summary>
        Public Event CurrentSelectionChanged As EventHandler

        Public Sub New()
            AddHandler ISH.BLL.ObjectKeyProvider.SelectionChanged, AddressOf OnSelectionChanged
        End Sub

        Public Property ContainerForm As Form
            Get
                Return m_ContainerForm
            End Get
            Set(ByVal value As Form)
                m_ContainerForm = value
                AddHandler value.FormClosing, Sub(s, e) RaiseEvent PlugInClosing(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub OnSelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent CurrentSelectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            RemoveHandler ISH.BLL.ObjectKeyProvider.SelectionChanged, AddressOf OnSelectionChanged
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class PlugInManager
        Public Shared Property ReportsPath As String = ""

        ''' <summary>The host's help viewer is not to be had: the topic asked for is shown.</summary>
        Public Shared Sub ShowHelp(ByVal owner As Control, ByVal topic As String)
            MessageBox.Show(owner, topic, "Hilfe")
        End Sub

        ''' <summary>The host's document module is not rebuilt: what was asked for is shown.</summary>
        Public Sub ShowDocuments(ByVal categoryId As Integer, ByVal objectId As Integer)
            MessageBox.Show("Dokumente der Kategorie " & categoryId & " zum Datensatz " & objectId, "Dokumente")
        End Sub

    End Class

End Namespace
