Partial Public Class IDLROOE

    ''' <summary>
    ''' Signature shared by the four row events of T_AUFZUGDataTable; the handler receives the row
    ''' concerned together with the DataRowAction that applies to it.
    ''' </summary>
    Public Delegate Sub T_AUFZUGRowChangeEventHandler(ByVal sender As Object, ByVal e As T_AUFZUGRowChangeEvent)

    Partial Public Class T_AUFZUGDataTable

        Public Event T_AUFZUGRowChanging As T_AUFZUGRowChangeEventHandler
        Public Event T_AUFZUGRowChanged As T_AUFZUGRowChangeEventHandler
        Public Event T_AUFZUGRowDeleting As T_AUFZUGRowChangeEventHandler
        Public Event T_AUFZUGRowDeleted As T_AUFZUGRowChangeEventHandler

        ''' <summary>
        ''' The table name is set first, and InitClass runs between BeginInit and EndInit, so the
        ''' table stays in the initializing state that ISupportInitialize gives a DataTable while
        ''' InitClass works.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "T_AUFZUG"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

    End Class

    Partial Public Class T_AUFZUGRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Friend, so code outside the assembly cannot create a row directly; rows come from the
        ''' DataRowBuilder that DataTable supplies when it creates a row.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Public Class T_AUFZUGRowChangeEvent
        Inherits Global.System.EventArgs

        Private ReadOnly eventRow As T_AUFZUGRow
        Private ReadOnly eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Both values are fixed here and cannot change afterwards; the read-only properties below
        ''' only return them.
        ''' </summary>
        Public Sub New(ByVal row As T_AUFZUGRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As T_AUFZUGRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class
