Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("GarlaRen.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PersonSelect() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PersonSelect", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PlugInIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PlugInIcon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die sqlAufzugGesamtaufstellung ähnelt.
        '''</summary>
        Friend ReadOnly Property sqlAufzugGesamtaufstellung() As String
            Get
                Return ResourceManager.GetString("sqlAufzugGesamtaufstellung", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die sqlLiegAdresse ähnelt.
        '''</summary>
        Friend ReadOnly Property sqlLiegAdresse() As String
            Get
                Return ResourceManager.GetString("sqlLiegAdresse", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die sqlLiegEigentum ähnelt.
        '''</summary>
        Friend ReadOnly Property sqlLiegEigentum() As String
            Get
                Return ResourceManager.GetString("sqlLiegEigentum", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die sqlLiegLiegID ähnelt.
        '''</summary>
        Friend ReadOnly Property sqlLiegLiegID() As String
            Get
                Return ResourceManager.GetString("sqlLiegLiegID", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die sqlLiegObjTyp ähnelt.
        '''</summary>
        Friend ReadOnly Property sqlLiegObjTyp() As String
            Get
                Return ResourceManager.GetString("sqlLiegObjTyp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die sqlLiegWEinheit ähnelt.
        '''</summary>
        Friend ReadOnly Property sqlLiegWEinheit() As String
            Get
                Return ResourceManager.GetString("sqlLiegWEinheit", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die sqlLiftCheckReport ähnelt.
        '''</summary>
        Friend ReadOnly Property sqlLiftCheckReport() As String
            Get
                Return ResourceManager.GetString("sqlLiftCheckReport", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die sqlLiftDataEdit ähnelt.
        '''</summary>
        Friend ReadOnly Property sqlLiftDataEdit() As String
            Get
                Return ResourceManager.GetString("sqlLiftDataEdit", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die sqlLiftList ähnelt.
        '''</summary>
        Friend ReadOnly Property sqlLiftList() As String
            Get
                Return ResourceManager.GetString("sqlLiftList", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die sqlLiftList_Filter ähnelt.
        '''</summary>
        Friend ReadOnly Property sqlLiftList_Filter() As String
            Get
                Return ResourceManager.GetString("sqlLiftList_Filter", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Zeichenfolge, die sqlReport ähnelt.
        '''</summary>
        Friend ReadOnly Property sqlReport() As String
            Get
                Return ResourceManager.GetString("sqlReport", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
