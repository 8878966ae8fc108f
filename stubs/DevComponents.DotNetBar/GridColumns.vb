' Stand-in for DevComponents.DotNetBar.Controls grid columns: an editable combo column and a date
' column, each editing its cell through a hosted WinForms control.
Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A text column whose cells are edited in a combo box offering Items.</summary>
    Public Class DataGridViewComboBoxExColumn
        Inherits DataGridViewColumn

        Public Sub New()
            MyBase.New(New ComboBoxExCell())
        End Sub

        Public ReadOnly Property Items As New List(Of Object)
        ''' <summary>
        ''' Only Items and DropDownHeight reach the editing combo in this stub, with the height
        ''' raised to at least 20; this list and the other settings below are stored and not used,
        ''' whereas DotNetBar's column passes them on to its editing combo.
        ''' </summary>
        Public ReadOnly Property AutoCompleteCustomSource As New AutoCompleteStringCollection
        Public Property DropDownHeight As Integer = 106
        Public Property DropDownWidth As Integer = 121
        Public Property DropDownStyle As ComboBoxStyle = ComboBoxStyle.DropDown
        Public Property FlatStyle As FlatStyle
        Public Property ImeMode As ImeMode
        Public Property IntegralHeight As Boolean
        Public Property ItemHeight As Integer
        Public Property RightToLeft As RightToLeft
    End Class

    Public Class ComboBoxExCell
        Inherits DataGridViewTextBoxCell

        Public Overrides ReadOnly Property EditType As Type
            Get
                Return GetType(ComboBoxExEditingControl)
            End Get
        End Property

        Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object, dataGridViewCellStyle As DataGridViewCellStyle)
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
            Dim combo As ComboBoxExEditingControl = TryCast(DataGridView.EditingControl, ComboBoxExEditingControl)
            Dim column As DataGridViewComboBoxExColumn = TryCast(OwningColumn, DataGridViewComboBoxExColumn)
            If combo Is Nothing OrElse column Is Nothing Then Return
            combo.Items.Clear()
            combo.Items.AddRange(column.Items.ToArray())
            ' The list style would drop a value that is not among the items, so editing stays free.
            combo.DropDownStyle = ComboBoxStyle.DropDown
            combo.DropDownHeight = Math.Max(column.DropDownHeight, 20)
            combo.Text = If(initialFormattedValue, "").ToString()
        End Sub
    End Class

    Public Class ComboBoxExEditingControl
        Inherits ComboBox
        Implements IDataGridViewEditingControl

        Private _changed As Boolean

        Public Property EditingControlDataGridView As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Public Property EditingControlRowIndex As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex

        Public Property EditingControlFormattedValue As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value, "").ToString()
            End Set
        End Property

        Public Property EditingControlValueChanged As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
            Get
                Return _changed
            End Get
            Set(value As Boolean)
                _changed = value
            End Set
        End Property

        Public ReadOnly Property EditingPanelCursor As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
            Get
                Return Cursors.Default
            End Get
        End Property

        Public ReadOnly Property RepositionEditingControlOnValueChange As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
            Get
                Return False
            End Get
        End Property

        Public Function GetEditingControlFormattedValue(context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
            Return Text
        End Function

        Public Sub ApplyCellStyleToEditingControl(dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
            Font = dataGridViewCellStyle.Font
        End Sub

        Public Function EditingControlWantsInputKey(keyData As Keys, dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Home, Keys.End, Keys.Left, Keys.Right
                    Return True
            End Select
            Return Not dataGridViewWantsInputKey
        End Function

        Public Sub PrepareEditingControlForEdit(selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
            If selectAll Then Me.SelectAll()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            _changed = True
            EditingControlDataGridView?.NotifyCurrentCellDirty(True)
        End Sub
    End Class

    ''' <summary>A column whose cells are edited with a date picker.</summary>
    Public Class DataGridViewDateTimeInputColumn
        Inherits DataGridViewColumn

        Public Sub New()
            MyBase.New(New DateTimeInputCell())
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' This and InputHorizontalAlignment are only stored, and cells are edited in a plain
        ''' short-format date picker, while DotNetBar's column applies them to its DateTimeInput
        ''' editor.
        ''' </summary>
        Public ReadOnly Property MonthCalendar As New MonthCalendarSettings
        Public Property InputHorizontalAlignment As DevComponents.Editors.eHorizontalAlignment
    End Class

    Public Class DateTimeInputCell
        Inherits DataGridViewTextBoxCell

        Public Overrides ReadOnly Property EditType As Type
            Get
                Return GetType(DateTimeInputEditingControl)
            End Get
        End Property

        Public Overrides ReadOnly Property ValueType As Type
            Get
                Return GetType(Date)
            End Get
        End Property

        Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object, dataGridViewCellStyle As DataGridViewCellStyle)
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
            Dim picker As DateTimeInputEditingControl = TryCast(DataGridView.EditingControl, DateTimeInputEditingControl)
            If picker Is Nothing Then Return
            Dim current As Object = GetValue(rowIndex)
            picker.Value = If(TypeOf current Is Date, CDate(current), Date.Today)
        End Sub
    End Class

    Public Class DateTimeInputEditingControl
        Inherits DateTimePicker
        Implements IDataGridViewEditingControl

        Private _changed As Boolean

        Public Sub New()
            Format = DateTimePickerFormat.Short
        End Sub

        Public Property EditingControlDataGridView As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Public Property EditingControlRowIndex As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex

        Public Property EditingControlFormattedValue As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
            Get
                Return Value.ToShortDateString()
            End Get
            Set(value As Object)
                Dim d As Date
                If Date.TryParse(If(value, "").ToString(), d) Then Me.Value = d
            End Set
        End Property

        Public Property EditingControlValueChanged As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
            Get
                Return _changed
            End Get
            Set(value As Boolean)
                _changed = value
            End Set
        End Property

        Public ReadOnly Property EditingPanelCursor As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
            Get
                Return Cursors.Default
            End Get
        End Property

        Public ReadOnly Property RepositionEditingControlOnValueChange As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
            Get
                Return False
            End Get
        End Property

        Public Function GetEditingControlFormattedValue(context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
            Return EditingControlFormattedValue
        End Function

        Public Sub ApplyCellStyleToEditingControl(dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
            Font = dataGridViewCellStyle.Font
        End Sub

        Public Function EditingControlWantsInputKey(keyData As Keys, dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.PageUp, Keys.PageDown
                    Return True
            End Select
            Return Not dataGridViewWantsInputKey
        End Function

        Public Sub PrepareEditingControlForEdit(selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            _changed = True
            EditingControlDataGridView?.NotifyCurrentCellDirty(True)
        End Sub
    End Class

End Namespace
