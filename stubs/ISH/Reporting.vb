' Stand-in of Microsoft's report viewer (Microsoft.Reporting.WinForms), which is not served here: a
' plain renderer that reads the embedded RDLC report, binds each of its datasets to the data source
' of the same name and shows the rows in the fields the report names.
Imports System.Xml.Linq

Namespace Microsoft.Reporting.WinForms

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property ReportEmbeddedResource As String
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Public Property LocalReport As New LocalReport
        Private ReadOnly panReport As New FlowLayoutPanel With {.Name = "panReport", .Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}

        Public Sub New()
            Controls.Add(panReport)
        End Sub

        Public Sub Reset()
            LocalReport = New LocalReport
            panReport.Controls.Clear()
        End Sub

        ''' <summary>
        ''' Unlike Microsoft's viewer, which renders the report's layout and expressions, this stub
        ''' shows each dataset only as a grid of its fields. It also takes each data source's Value
        ''' as a DataTable, where the real viewer also accepts other bindable collections.
        ''' </summary>
        Public Sub RefreshReport()
            panReport.Controls.Clear()
            Try
                Dim rdl As XDocument = LoadReport(LocalReport.ReportEmbeddedResource)
                Dim ns As XNamespace = rdl.Root.Name.Namespace
                For Each dataSet As XElement In rdl.Descendants(ns + "DataSet")
                    Dim name As String = dataSet.Attribute("Name").Value
                    Dim source As ReportDataSource = LocalReport.DataSources.FirstOrDefault(Function(d) d.Name = name)
                    If source Is Nothing Then
                        Throw New InvalidOperationException("A data source instance has not been supplied for the data source '" & name & "'.")
                    End If
                    Dim grid As New DataGridView With {.Name = name, .ReadOnly = True, .AllowUserToAddRows = False, .Width = 900, .Height = 300}
                    Dim fields = dataSet.Descendants(ns + "Field").ToList
                    For Each f As XElement In fields
                        grid.Columns.Add(f.Attribute("Name").Value, f.Attribute("Name").Value)
                    Next
                    For Each row As DataRow In CType(source.Value, DataTable).Rows
                        grid.Rows.Add(fields.Select(Function(f) FieldValue(row, f.Element(ns + "DataField").Value)).ToArray)
                    Next
                    panReport.Controls.Add(New Label With {.Text = name, .AutoSize = True})
                    panReport.Controls.Add(grid)
                Next
            Catch ex As Exception
                panReport.Controls.Add(New Label With {.Name = "lblError", .Text = ex.Message, .AutoSize = True, .ForeColor = Color.Red})
            End Try
        End Sub

        Private Shared Function FieldValue(ByVal row As DataRow, ByVal column As String) As Object
            If row.Table.Columns.Contains(column) Then Return row(column)
            Return DBNull.Value
        End Function

        Private Shared Function LoadReport(ByVal resourceName As String) As XDocument
            For Each asm In AppDomain.CurrentDomain.GetAssemblies
                If asm.IsDynamic Then Continue For
                Dim s As IO.Stream = asm.GetManifestResourceStream(resourceName)
                If s IsNot Nothing Then
                    Using s
                        Return XDocument.Load(s)
                    End Using
                End If
            Next
            Throw New InvalidOperationException("The report definition for report '" & resourceName & "' has not been specified.")
        End Function
    End Class

End Namespace
