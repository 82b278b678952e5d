' A date picker that stands in a grid cell while it is edited, keeping the grid's editing-control
' contract. When editing begins, the cell sets Value and KeyDownCallback, and each KeyDown on the
' picker is passed to that callback. Any change of date sets the changed flag and marks the grid's
' current cell dirty. The grid then reads the edit back as a short date string through the
' formatted-value members.
Imports System.Windows.Forms
Imports System.Drawing
' DataGridView control which displays a Calendar on the client
''' <summary>
''' This date picker is shown in a CalendarCell while it is edited. It reports changes to the
''' grid through IDataGridViewEditingControl.
''' </summary>
Friend Class CalendarEditingControl
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl

    Private dataGridViewControl As DataGridView

    Private valueIsChanged As Boolean = False

    Private rowIndexNum As Integer

    Public Sub New()
        Format = DateTimePickerFormat.[Short]
        Name = "TORTERIO_" & Now.GetHashCode.ToString
        ' Keys go through InternalKeyDownHandler, so the callback can be replaced for each cell
        ' without adding the event handler again.
        AddHandler KeyDown, AddressOf InternalKeyDownHandler
    End Sub

    Public Shadows Property Value() As Object
        Get
            Return MyBase.Value
        End Get
        Set(ByVal newValue As Object)
            ' The picker cannot show an empty value, so Nothing or DBNull is shown as the current
            ' date and time instead.
            If IsDBNull(newValue) OrElse newValue Is Nothing Then
                MyBase.Value = Now
            Else
                ' CDate throws InvalidCastException for a value it cannot convert to a date.
                MyBase.Value = CDate(newValue)
            End If
        End Set
    End Property

    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            ' Gives only the date, in the current culture's short pattern, which matches the
            ' cell's "d" format.
            Return Value.ToShortDateString()
        End Get
        Set(ByVal newValue As Object)
            ' A value that is not a string is ignored, and DateTime.Parse throws on text it cannot
            ' read as a date.
            If TypeOf newValue Is String Then
                Me.Value = DateTime.Parse(CStr(newValue))
            End If
        End Set
    End Property


    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return rowIndexNum
        End Get
        Set(ByVal value As Integer)
            rowIndexNum = value
        End Set
    End Property

    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            ' False tells the grid not to move or resize the picker when its value changes.
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return dataGridViewControl
        End Get
        Set(ByVal value As DataGridView)
            dataGridViewControl = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return valueIsChanged
        End Get
        Set(ByVal value As Boolean)
            valueIsChanged = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property

    Private m_keydowncallback As KeyDownHandler = Nothing

    Delegate Sub KeyDownHandler(ByVal sender As Object, ByVal e As KeyEventArgs)


    Property KeyDownCallback As KeyDownHandler
        Get
            Return m_keydowncallback
        End Get
        Set(ByVal value As KeyDownHandler)
            m_keydowncallback = value
        End Set
    End Property

    Private Sub InternalKeyDownHandler(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Until a cell sets a callback, key presses reach only the picker itself.
        If m_keydowncallback IsNot Nothing Then
            m_keydowncallback(sender, e)
        End If
    End Sub

    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return Value.ToShortDateString()
    End Function


    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        Font = dataGridViewCellStyle.Font
        CalendarForeColor = dataGridViewCellStyle.ForeColor
        CalendarMonthBackground = dataGridViewCellStyle.BackColor
    End Sub

    Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
        ' Let the DateTimePicker handle the keys listed.
        Select Case key And Keys.KeyCode
            ' True keeps these navigation keys inside the picker, so they change the date instead
            ' of moving the grid to another cell. Every other key is left to the grid, and
            ' dataGridViewWantsInputKey is not consulted.
            Case Keys.Down, Keys.Up, Keys.Left, Keys.Right, Keys.Home, Keys.[End], Keys.PageUp, Keys.PageDown
                Return True
            Case Else
                Return False
        End Select
    End Function

    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit

    End Sub

    Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
        ' Marking the cell dirty makes the grid take the picker's value when the edit is
        ' committed.
        valueIsChanged = True
        EditingControlDataGridView.NotifyCurrentCellDirty(True)
        MyBase.OnValueChanged(eventargs)
    End Sub


End Class
