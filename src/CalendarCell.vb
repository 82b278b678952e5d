Imports System.Windows.Forms

'''<summary>
'''Base class for column of Calender cells.
'''</summary>
Public Class CalendarColumn
    Inherits DataGridViewColumn
    ''' <summary>
    ''' Every cell in this column is cloned from this CalendarCell template.
    ''' </summary>
    Public Sub New()
        MyBase.New(New CalendarCell())
    End Sub

    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            'Ensure that the cell used for the template is a CalendarCell.
            If value IsNot Nothing AndAlso _
                    Not value.[GetType]().IsAssignableFrom(GetType(CalendarCell)) Then
                Throw New InvalidCastException("Must be a CalendarCell")
            End If
            MyBase.CellTemplate = value
        End Set
    End Property
    ''' <summary>
    ''' CalendarCell.OnEnter reads this flag. When it is True, entering a cell opens the date
    ''' picker without a key press or click.
    ''' </summary>
    Private m_EditOnEnter As Boolean = False
    Public Property EditOnEnter() As Boolean
        Get
            Return m_EditOnEnter
        End Get
        Set(ByVal value As Boolean)
            m_EditOnEnter = value
        End Set
    End Property
End Class

'''<summary>
''' Base class for the Calendar Cell.
'''</summary>
Public Class CalendarCell
    Inherits DataGridViewTextBoxCell
    Private m_EditControl As CalendarEditingControl
    Public Sub New()
        ' "d" is the current culture's short date pattern, so it matches the picker's
        ' ToShortDateString text.
        Style.Format = "d"
    End Sub

    '''<summary>
    ''' Override the Initialize EditingControl function so we
    '''can populate the calendar before being displayed.
    '''</summary>
    Public Overrides Sub InitializeEditingControl( _
       ByVal rowIndex As Integer, ByVal initialFormattedValue As _
       Object, ByVal dataGridViewCellStyle As  _
       DataGridViewCellStyle)

        ' Mono's text box cell would put a text box of its own into the grid in place of the picker,
        ' which its grid has already added.
        If Type.GetType("Mono.Runtime") Is Nothing Then
            MyBase.InitializeEditingControl(rowIndex, _
              initialFormattedValue, dataGridViewCellStyle)
        End If

        ' The grid creates or reuses one editing control of the type that EditType returns, so
        ' this cast holds while EditType returns CalendarEditingControl.
        Dim ctl As CalendarEditingControl = _
          CType(DataGridView.EditingControl, CalendarEditingControl)
        Try
            ' An empty cell opens the picker on today's date, because its Value setter maps
            ' Nothing to Now. If CDate cannot convert the value, the empty Catch leaves the
            ' picker showing its previous date.
            If Not IsNothing(Me.Value) AndAlso Me.Value.ToString <> String.Empty Then
                ctl.Value = CDate(Me.Value.ToString)
            Else
                ctl.Value = Nothing
            End If

        Catch ex As Exception

        End Try

        ' This is reassigned on every edit so that Delete and Backspace clear the cell being
        ' edited now.
        ctl.KeyDownCallback = AddressOf CalendarEditingControl_KeyDown
        m_EditControl = ctl
    End Sub

    Public Overrides ReadOnly Property EditType() As System.Type
        Get
            Return GetType(CalendarEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As System.Type
        Get
            Return GetType(DateTime)
        End Get
    End Property

    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            ' New rows start with the current date and time, but the "d" format shows only the
            ' date.
            Return DateTime.Now
        End Get
    End Property


    Protected Overrides Sub OnLeave(ByVal rowIndex As Integer, ByVal throughMouseClick As Boolean)
        MyBase.OnLeave(rowIndex, throughMouseClick)
    End Sub
    Protected Overrides Sub OnEnter(ByVal rowIndex As Integer, ByVal throughMouseClick As Boolean)
        MyBase.OnEnter(rowIndex, throughMouseClick)
        ' Passing False opens the editor without selecting all of its content.
        If OwningColumn IsNot Nothing AndAlso TypeOf OwningColumn Is CalendarColumn AndAlso CType(OwningColumn, CalendarColumn).EditOnEnter AndAlso DataGridView IsNot Nothing Then
            DataGridView.BeginEdit(False)
        End If
    End Sub
    Private Sub CalendarEditingControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                ' The picker cannot show an empty value, so its edit is ended first and DBNull
                ' then goes into the cell itself, where no open editor can write a date back.
                DataGridView.EndEdit()
                Value = DBNull.Value
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
