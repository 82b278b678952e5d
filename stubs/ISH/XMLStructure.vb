' Stand-in of the host's project structure (ISH.XMLStructure): the active project with its data
' sources, a data source that hands on to Npgsql (PostgreSQL stands in for SQL Server), and the
' current graphic document.
Imports Npgsql

Namespace ISH.XMLStructure

    Public Class XMLProject
        Public Shared Property ActiveProject As XMLProject

        Private ReadOnly m_DataSources As New Dictionary(Of String, ISHDataSource)(StringComparer.OrdinalIgnoreCase)

        Public Sub AddDataSource(ByVal name As String, ByVal dataSource As ISHDataSource)
            m_DataSources(name) = dataSource
        End Sub

        Public Function GetDataSource(ByVal name As String) As ISHDataSource
            Dim ds As ISHDataSource = Nothing
            m_DataSources.TryGetValue(name, ds)
            Return ds
        End Function
    End Class

    Public Class ISHDataSource
        Private ReadOnly m_Connection As NpgsqlConnection

        Public Sub New(ByVal connectionString As String)
            m_Connection = New NpgsqlConnection(connectionString)
        End Sub

        Public ReadOnly Property Connection As DbConnection
            Get
                Return m_Connection
            End Get
        End Property

        Public Sub OpenConnection()
            If m_Connection.State <> ConnectionState.Open Then m_Connection.Open()
        End Sub

        Public Sub CloseConnection()
            If m_Connection.State <> ConnectionState.Closed Then m_Connection.Close()
        End Sub

        ''' <summary>Runs a query; a closed connection is opened for it and closed again.</summary>
        Public Function RunQuery(ByVal sql As String) As DataTable
            Dim wasOpen As Boolean = m_Connection.State = ConnectionState.Open
            OpenConnection()
            Try
                Dim dt As New DataTable
                Using adapter As New NpgsqlDataAdapter(sql, m_Connection)
                    adapter.Fill(dt)
                End Using
                Return dt
            Finally
                If Not wasOpen Then CloseConnection()
            End Try
        End Function

        Public Function ExcecuteNonQuery(ByVal sql As String) As Integer
            Dim wasOpen As Boolean = m_Connection.State = ConnectionState.Open
            OpenConnection()
            Try
                Using cmd As New NpgsqlCommand(sql, m_Connection)
                    Return cmd.ExecuteNonQuery()
                End Using
            Finally
                If Not wasOpen Then CloseConnection()
            End Try
        End Function

        Public Function GetDataAdapter(ByVal command As DbCommand) As DbDataAdapter
            Return New NpgsqlDataAdapter(CType(command, NpgsqlCommand))
        End Function

        Public Function GetNewParameter(ByVal name As String, ByVal value As Object) As DbParameter
            Return New NpgsqlParameter(name, If(value, DBNull.Value))
        End Function
    End Class

    Namespace XMLDocument
        ''' <summary>The host's open document; the host program or a test sets its graphic objects.</summary>
        Public Class XMLDoc
            Public Shared Property CurrentXMLDoc As New XMLDoc
            Public Property GraphDoc As GraphDocument
        End Class

        Public Class GraphDocument
            Public ReadOnly Property GraphObjects As New List(Of ISH.ISH2DEngine.ISHGraphObjects.ISHGBase)
        End Class
    End Namespace

End Namespace

Namespace ISH.ISH2DEngine.ISHGraphObjects
    Public Class ISHGBase
        Public Property RKVId As String = String.Empty
    End Class
End Namespace
