Public Class LiftMainTests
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

    Private Function ShownLiftIds() As List(Of String)
        Return Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colLiftID").Value)).ToList
    End Function

    <Fact>
    Public Sub Start_ListsLiftsWithInitialFilter()
        TestHost.AddLift("A12345", "BUND", "A12345-001-0001")
        TestHost.AddLift("B22222", "AUFGELASSEN", "B22222-001-0001")
        host.Open()

        Assert.Equal({"A12345-001-0001"}, ShownLiftIds())
        Assert.Equal("1 Aufzugseinträge gefiltert.", host.Find(Of Label)("lblFilterCount").Text)
        Assert.Equal("AUFGELASSEN", host.Find(Of ComboBox)("cmbEig").Text)
        Assert.Equal(3, host.Find(Of ComboBox)("cmbEig").Items.Count)
    End Sub
End Class
