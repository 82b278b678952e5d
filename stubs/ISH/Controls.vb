' Stand-in of the host's controls (namespace ISH): the grid, its link column, the quick search box
' and the colour theme.
Namespace ISH

    Public Class ISH_DataGridView
        Inherits DataGridView

        ''' <summary>
        ''' Removing a bound row deletes its data row, as the grid does on .NET; Mono's grid would
        ''' leave the data source as it was.
        ''' </summary>
        Protected Overrides Function CreateRowsInstance() As DataGridViewRowCollection
            Return New BoundRowCollection(Me)
        End Function

        ''' <summary>
        ''' A right click on a data cell opens the cell's menu (cell, row, column, then grid), as the
        ''' grid does on .NET; Mono's grid would open only its own.
        ''' </summary>
        Protected Overrides Sub WndProc(ByRef m As Message)
            Const WM_CONTEXTMENU As Integer = &H7B
            If m.Msg = WM_CONTEXTMENU Then
                Dim lParam As Integer = m.LParam.ToInt32
                Dim pt As Point = PointToClient(New Point(CShort(lParam And &HFFFF), CShort(lParam >> 16)))
                Dim hit As HitTestInfo = HitTest(pt.X, pt.Y)
                If hit.Type = DataGridViewHitTestType.Cell Then
                    Dim menu As ContextMenuStrip = Rows(hit.RowIndex).Cells(hit.ColumnIndex).GetInheritedContextMenuStrip(hit.RowIndex)
                    If menu IsNot Nothing Then
                        menu.Show(Me, pt)
                        Return
                    End If
                End If
            End If
            MyBase.WndProc(m)
        End Sub

        ''' <summary>
        ''' A cell's edit begins an edit of its bound row, as on .NET: the row takes the cell's value,
        ''' and a sorted view moves the row only when its edit ends. Mono's grid would end the row's
        ''' edit with the value, and the view would move the row while the grid still commits it.
        ''' </summary>
        Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            If Not e.Cancel Then TryCast(Rows(e.RowIndex).DataBoundItem, System.ComponentModel.IEditableObject)?.BeginEdit()
        End Sub

        ''' <summary>
        ''' Before another row becomes current, the edit of the row left is ended, so that a sorted view
        ''' moves that row to its place before the grid takes the cell to enter, as on .NET; Mono's
        ''' grid would enter a cell of a row that the new order has just replaced.
        ''' </summary>
        Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
            If DataSource IsNot Nothing AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex <> rowIndex AndAlso EndEdit() Then
                CType(BindingContext(DataSource, DataMember), CurrencyManager).EndCurrentEdit()
            End If
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        End Function

        ''' <summary>
        ''' Leaving the grid ends the edit of its current row too, as the grid's validation does on
        ''' .NET; Mono's grid would end only the cell's.
        ''' </summary>
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            MyBase.OnLeave(e)
            If DataSource IsNot Nothing Then CType(BindingContext(DataSource, DataMember), CurrencyManager).EndCurrentEdit()
        End Sub

        ''' <summary>
        ''' A value set on the current cell while it edits itself (a check box) becomes the value of
        ''' its edit, as on .NET; Mono's grid would commit the value that the edit held before.
        ''' </summary>
        Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
            Dim cell As IDataGridViewEditingCell = TryCast(CurrentCell, IDataGridViewEditingCell)
            If cell IsNot Nothing AndAlso IsCurrentCellInEditMode AndAlso CurrentCellAddress = New Point(e.ColumnIndex, e.RowIndex) Then
                cell.EditingCellValueChanged = False
                cell.PrepareEditingCellForEdit(False)
            End If
            MyBase.OnCellValueChanged(e)
        End Sub

        Private m_MouseButton As MouseButtons = MouseButtons.Left

        ''' <summary>
        ''' A cell's content is clicked with the left button only, as on .NET; Mono's grid would take the
        ''' right click that opens a menu for a click too (a check box toggled, a link followed).
        ''' </summary>
        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            m_MouseButton = e.Button
            MyBase.OnMouseClick(e)
            m_MouseButton = MouseButtons.Left
        End Sub

        Protected Overrides Sub OnCellContentClick(ByVal e As DataGridViewCellEventArgs)
            If m_MouseButton = MouseButtons.Left Then MyBase.OnCellContentClick(e)
        End Sub

        Private Class BoundRowCollection
            Inherits DataGridViewRowCollection

            Public Sub New(ByVal grid As DataGridView)
                MyBase.New(grid)
            End Sub

            Public Overrides Sub Remove(ByVal row As DataGridViewRow)
                Dim item As DataRowView = TryCast(row.DataBoundItem, DataRowView)
                If item Is Nothing Then
                    MyBase.Remove(row)
                Else
                    item.Delete()
                End If
            End Sub
        End Class
    End Class

    Public Class ISH_LinkColumn
        Inherits DataGridViewLinkColumn
    End Class

    ''' <summary>
    ''' Quick search over a grid: after FilterDelay milliseconds without typing, the rows of the
    ''' grid's bound table are narrowed to those holding the text in a column not excluded, and the
    ''' count goes into FilterLabel.
    ''' </summary>
    Public Class DataGridFilterBox
        Inherits UserControl

        Private WithEvents txtFilter As New TextBox
        Private WithEvents tmrFilter As New Timer

        Public Property Datagrid As DataGridView
        Public Property ExcludeColumns As String() = New String() {}
        Public Property FilterLabel As Label
        Public Property FilterPrefix As String
        Public Property FilterPrefixOr As Boolean
        Public Property ManualFilter As String
        Public Property ManualFilterOr As Boolean

        Public Sub New()
            txtFilter.Dock = DockStyle.Fill
            Controls.Add(txtFilter)
            tmrFilter.Interval = 250
        End Sub

        Public Property FilterDelay As Integer
            Get
                Return tmrFilter.Interval
            End Get
            Set(ByVal value As Integer)
                tmrFilter.Interval = Math.Max(1, value)
            End Set
        End Property

        Public Property SetFiltertext As String
            Get
                Return txtFilter.Text
            End Get
            Set(ByVal value As String)
                txtFilter.Text = value
            End Set
        End Property

        Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtFilter.TextChanged
            tmrFilter.Stop()
            tmrFilter.Start()
        End Sub

        Private Sub tmrFilter_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrFilter.Tick
            tmrFilter.Stop()
            Dim dt As DataTable = TryCast(Datagrid?.DataSource, DataTable)
            If dt Is Nothing Then Return
            Dim text As String = txtFilter.Text.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]")
            Dim conditions As New List(Of String)
            If text <> String.Empty Then
                For Each col As DataColumn In dt.Columns
                    If Array.IndexOf(ExcludeColumns, col.ColumnName) < 0 Then
                        conditions.Add("Convert([" & col.ColumnName & "], 'System.String') LIKE '%" & text & "%'")
                    End If
                Next
            End If
            dt.DefaultView.RowFilter = String.Join(" OR ", conditions)
            If FilterLabel IsNot Nothing Then FilterLabel.Text = dt.DefaultView.Count & " Einträge gefunden."
        End Sub
    End Class

    Namespace ISH_Theming
        Public Class Theming
            Public Shared Property CurrentTheme As New Theme
        End Class

        Public Class Theme
            Public Property TextColor As Color = Color.Black
            Public Property AccentColor As Color = Color.SteelBlue
            Public Property InfoColor As Color = Color.LightYellow
        End Class
    End Namespace

End Namespace
