' Stand-in for DevComponents.DotNetBar: buttons, labels, panels and input controls, each on the
' nearest WinForms control.
Imports System.Collections
Imports System.Data
Imports System.Text.RegularExpressions

Namespace DevComponents.DotNetBar

    ''' <summary>A button; with SubItems a click opens them as a drop-down menu.</summary>
    Public Class ButtonX
        Inherits Button

        Private ReadOnly _menu As New ContextMenuStrip()

        Public Sub New()
            SubItems = New SubItemsCollection(Function() _menu.Items)
        End Sub

        Public ReadOnly Property SubItems As SubItemsCollection
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        Public Property AutoExpandOnClick As Boolean

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If SubItems.Count > 0 Then _menu.Show(Me, New Point(0, Height))
        End Sub
    End Class

    Public Class LabelX
        Inherits Label
        Public ReadOnly Property BackgroundStyle As New ElementStyle

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            BoundText.Write(Me)
        End Sub
    End Class

    ''' <summary>
    ''' Puts a bound control's text into its data, parsed in the current culture, as .NET's
    ''' bindings do; Mono's neither pull it on EndCurrentEdit nor parse a German date.
    ''' </summary>
    Friend Module BoundText
        ''' <summary>True while bindings show their data again: that text is no edit.</summary>
        Friend Reading As Boolean

        Friend Sub Write(c As Control)
            If Reading Then Return
            For Each b As Binding In c.DataBindings
                If b.PropertyName <> "Text" OrElse b.BindingManagerBase Is Nothing OrElse b.BindingManagerBase.Position < 0 Then Continue For
                Dim field As PropertyDescriptor = b.BindingManagerBase.GetItemProperties().Find(b.BindingMemberInfo.BindingField, True)
                If field Is Nothing Then Continue For
                Dim target As Type = If(Nullable.GetUnderlyingType(field.PropertyType), field.PropertyType)
                Dim value As Object = DBNull.Value
                If c.Text <> "" Then
                    Try
                        value = Convert.ChangeType(c.Text, target, Globalization.CultureInfo.CurrentCulture)
                    Catch ex As FormatException
                        ' A text that does not parse stays in the control only.
                        Continue For
                    End Try
                End If
                Dim current As Object = field.GetValue(b.BindingManagerBase.Current)
                If Equals(current, value) OrElse (TypeOf current Is DBNull AndAlso c.Text = "") Then Continue For
                field.SetValue(b.BindingManagerBase.Current, value)
            Next
        End Sub
    End Module

    ''' <summary>A panel with a colour style.</summary>
    Public Class PanelEx
        Inherits Panel
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As New ItemStyle
    End Class

    ''' <summary>The panel of a SuperTabItem.</summary>
    Public Class SuperTabControlPanel
        Inherits Panel
        Public Property TabItem As SuperTabItem
    End Class

    ''' <summary>The panel of a TabItem.</summary>
    Public Class TabControlPanel
        Inherits Panel
        Public Property DisabledBackColor As Color
        Public Property TabItem As TabItem
        Public ReadOnly Property Style As New ItemStyle
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>Label whose Text holds markup; the tags are not shown.</summary>
    Public Class ReflectionLabel
        Inherits Label
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim plain As String = Regex.Replace(If(Text, ""), "<br\s*/?>", vbCrLf, RegexOptions.IgnoreCase)
            plain = Regex.Replace(plain, "<[^>]*>", "")
            Using brush As New SolidBrush(ForeColor)
                e.Graphics.DrawString(plain, Font, brush, ClientRectangle)
            End Using
        End Sub
    End Class

    ''' <summary>A text box that can show a small button (ButtonCustom) raising ButtonCustomClick.</summary>
    Public Class TextBoxX
        Inherits TextBox

        Private ReadOnly _button As New Button()

        Public Event ButtonCustomClick As EventHandler

        Public Sub New()
            _button.Dock = DockStyle.Right
            _button.Width = 22
            _button.Visible = False
            _button.Cursor = Cursors.Default
            Controls.Add(_button)
            AddHandler _button.Click, Sub(s, e) RaiseEvent ButtonCustomClick(Me, e)
            ButtonCustom.Changed = Sub()
                                       _button.Visible = ButtonCustom.Visible
                                       _button.Text = ButtonCustom.Text
                                       _button.Image = ButtonCustom.Image
                                   End Sub
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not Focused Then DevComponents.DotNetBar.BoundText.Write(Me)
        End Sub

        Protected Overrides Sub OnValidated(e As EventArgs)
            MyBase.OnValidated(e)
            DevComponents.DotNetBar.BoundText.Write(Me)
        End Sub

        Public ReadOnly Property ButtonCustom As New InputButtonSettings
        Public ReadOnly Property Border As New ElementStyle
        Public Property FocusHighlightEnabled As Boolean
        Public Property PreventEnterBeep As Boolean
        Public Property WatermarkText As String = ""
    End Class

    ''' <summary>A check box; with the RadioButton style checking it unchecks its radio siblings.</summary>
    Public Class CheckBoxX
        Inherits CheckBox

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property CheckBoxStyle As eCheckBoxStyle
        Public Property CheckValue As Object
        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Parent IsNot Nothing Then
                For Each sibling As Control In Parent.Controls
                    Dim other As CheckBoxX = TryCast(sibling, CheckBoxX)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.CheckBoxStyle = eCheckBoxStyle.RadioButton Then
                        other.Checked = False
                    End If
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            ' A radio button is not unchecked by clicking it again.
            If CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Checked Then Return
            MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>A combo box; in an owner-draw mode it draws its items' text, as DotNetBar does.</summary>
    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    ''' <summary>A panel that shows its Text as a caption band above its controls.</summary>
    Public Class GroupPanel
        Inherits Panel

        Private Const CaptionHeight As Integer = 18

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle

        <Browsable(True)> Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control.Dock = DockStyle.None Then e.Control.Top += CaptionHeight
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As Rectangle = ClientRectangle
            r.Width -= 1
            r.Height -= 1
            e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
            If Not String.IsNullOrEmpty(Text) Then
                Dim band As New Rectangle(1, 1, Width - 2, CaptionHeight - 2)
                e.Graphics.FillRectangle(SystemBrushes.ControlLight, band)
                TextRenderer.DrawText(e.Graphics, Text, Font, band, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub
    End Class

    ''' <summary>A grid; it binds its columns again when its BindingSource gets a new data source.</summary>
    Public Class DataGridViewX
        Inherits DataGridView

        Private _source As BindingSource

        Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
            MyBase.OnDataSourceChanged(e)
            If _source IsNot Nothing Then
                RemoveHandler _source.DataSourceChanged, AddressOf Rebind
                RemoveHandler _source.ListChanged, AddressOf SourceListChanged
                RemoveHandler _source.PositionChanged, AddressOf SourcePositionChanged
                RemoveHandler _source.CurrencyManager.Bindings.CollectionChanged, AddressOf BindingsChanged
            End If
            _source = TryCast(DataSource, BindingSource)
            If _source IsNot Nothing Then
                AddHandler _source.DataSourceChanged, AddressOf Rebind
                AddHandler _source.ListChanged, AddressOf SourceListChanged
                AddHandler _source.PositionChanged, AddressOf SourcePositionChanged
                AddHandler _source.CurrencyManager.Bindings.CollectionChanged, AddressOf BindingsChanged
            End If
        End Sub

        ''' <summary>
        ''' An empty text leaves a DBNull value as it is: Mono validates every bound control when
        ''' its form closes (.NET only the active one), and each would write "" over DBNull.
        ''' </summary>
        Private Sub BindingsChanged(sender As Object, e As CollectionChangeEventArgs)
            For Each b As Binding In _source.CurrencyManager.Bindings
                RemoveHandler b.Parse, AddressOf KeepNull
                AddHandler b.Parse, AddressOf KeepNull
            Next
        End Sub

        Private Shared Sub KeepNull(sender As Object, e As ConvertEventArgs)
            Dim b As Binding = DirectCast(sender, Binding)
            Dim field As PropertyDescriptor = b.BindingManagerBase.GetItemProperties().Find(b.BindingMemberInfo.BindingField, True)
            If "".Equals(e.Value) AndAlso field IsNot Nothing AndAlso IsDBNull(field.GetValue(b.BindingManagerBase.Current)) Then e.Value = DBNull.Value
        End Sub

        Private _movedCurrent As DataRowView

        Private Sub SourceListChanged(sender As Object, e As ListChangedEventArgs)
            ' A current row that the list moves (an added row committed into its sorted place)
            ' stays current, as .NET's CurrencyManager keeps it; Mono's keeps the index, and shifts
            ' it once more on the ItemAdded that Mono's DataView sends right after the move.
            Dim moved As DataRowView = _movedCurrent
            _movedCurrent = Nothing
            If e.ListChangedType = ListChangedType.ItemMoved AndAlso e.OldIndex = _source.Position Then
                _movedCurrent = TryCast(_source(e.NewIndex), DataRowView)
                moved = _movedCurrent
            End If
            ' Mono keeps a stale row when an added row is committed into its sorted place.
            If Rows.Count <> _source.Count + If(AllowUserToAddRows, 1, 0) Then
                Rebind(sender, e)
            Else
                MoveToAdded(e)
            End If
            If moved IsNot Nothing Then _source.Position = _source.IndexOf(moved)
            FollowPosition()
            If e.ListChangedType = ListChangedType.ItemChanged OrElse e.ListChangedType = ListChangedType.Reset Then RefreshBindings()
        End Sub

        Private Sub SourcePositionChanged(sender As Object, e As EventArgs)
            FollowPosition()
            RefreshBindings()
        End Sub

        ''' <summary>
        ''' An added row that is still pending is committed before the current cell moves to
        ''' another row: Mono's grid commits it in the middle of the move, and the row, sorted into
        ''' its place, leaves the rest of the move on rows that are gone. Clearing the current cell
        ''' (row -1, as Mono does while the first row of a list is added) is no move.
        ''' </summary>
        Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer, setAnchorCellAddress As Boolean, validateCurrentCell As Boolean, throughMouseClick As Boolean) As Boolean
            If _source IsNot Nothing AndAlso _source.Position >= 0 AndAlso rowIndex >= 0 AndAlso rowIndex <> _source.Position Then
                Dim pending As DataRowView = TryCast(_source.Current, DataRowView)
                If pending IsNot Nothing AndAlso pending.IsNew Then _source.EndEdit()
            End If
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        End Function

        ''' <summary>
        ''' A plain click on a row header makes its row current, as in .NET; Mono only selects it.
        ''' With Ctrl or Shift Mono adds to the selection, as .NET does.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim hit As HitTestInfo = HitTest(e.X, e.Y)
            If hit.Type = DataGridViewHitTestType.RowHeader AndAlso (ModifierKeys And (Keys.Control Or Keys.Shift)) = Keys.None AndAlso (CurrentRow Is Nothing OrElse CurrentRow.Index <> hit.RowIndex) Then MoveToRow(hit.RowIndex)
            MyBase.OnMouseDown(e)
        End Sub

        ''' <summary>A double-click on a row header raises RowHeaderMouseDoubleClick, as in .NET; Mono raises it nowhere.</summary>
        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim hit As HitTestInfo = HitTest(e.X, e.Y)
            If hit.Type = DataGridViewHitTestType.RowHeader Then OnRowHeaderMouseDoubleClick(New DataGridViewCellMouseEventArgs(-1, hit.RowIndex, e.X - hit.ColumnX, e.Y - hit.RowY, e))
        End Sub

        ' Mono maps the columns' DataPropertyName only when DataSource is set.
        Private Sub Rebind(sender As Object, e As EventArgs)
            Dim source As Object = DataSource
            DataSource = Nothing
            DataSource = source
        End Sub

        ''' <summary>The current row follows the BindingSource's position, also after the list changed.</summary>
        Private Sub FollowPosition()
            If _source.Position < 0 OrElse _source.Position >= Rows.Count Then Return
            If CurrentRow IsNot Nothing AndAlso CurrentRow.Index = _source.Position Then Return
            MoveToRow(_source.Position)
        End Sub

        Private Sub MoveToRow(index As Integer)
            For Each column As DataGridViewColumn In Columns
                If column.Visible Then
                    CurrentCell = Rows(index).Cells(column.Index)
                    Return
                End If
            Next
        End Sub

        ''' <summary>
        ''' A row added with AddNew becomes current, as in .NET; Mono's BindingSource leaves the
        ''' position where it was.
        ''' </summary>
        Private Sub MoveToAdded(e As ListChangedEventArgs)
            If e.ListChangedType <> ListChangedType.ItemAdded OrElse e.NewIndex < 0 OrElse e.NewIndex >= _source.Count Then Return
            Dim added As DataRowView = TryCast(_source(e.NewIndex), DataRowView)
            If added IsNot Nothing AndAlso added.IsNew Then _source.Position = e.NewIndex
        End Sub

        ''' <summary>
        ''' Bound controls show the current row again when it changed, as .NET's CurrencyManager
        ''' does; Mono leaves them stale, and EndEdit would write the stale text back.
        ''' </summary>
        Private Sub RefreshBindings()
            If _source.Position < 0 Then Return
            DevComponents.DotNetBar.BoundText.Reading = True
            Try
                For Each b As Binding In _source.CurrencyManager.Bindings
                    If b.Control IsNot Nothing AndAlso Not b.Control.IsDisposed Then b.ReadValue()
                Next
            Finally
                DevComponents.DotNetBar.BoundText.Reading = False
            End Try
        End Sub

        ''' <summary>
        ''' Unlocking the grid unlocks its columns: .NET ignores a column's ReadOnly set while the
        ''' grid is read-only, Mono keeps it.
        ''' </summary>
        Protected Overrides Sub OnReadOnlyChanged(e As EventArgs)
            MyBase.OnReadOnlyChanged(e)
            If Me.ReadOnly Then Return
            For Each column As DataGridViewColumn In Columns
                column.ReadOnly = False
            Next
        End Sub

        ''' <summary>
        ''' A column's style gets the grid's font and fore colour where it has none: Mono's
        ''' InheritedStyle does not take them from the grid as .NET does.
        ''' </summary>
        Protected Overrides Sub OnColumnAdded(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnAdded(e)
            GiveStyle(e.Column)
        End Sub

        Protected Overrides Sub OnColumnDefaultCellStyleChanged(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnDefaultCellStyleChanged(e)
            GiveStyle(e.Column)
        End Sub

        Private Sub GiveStyle(column As DataGridViewColumn)
            If column.DefaultCellStyle.Font Is Nothing Then column.DefaultCellStyle.Font = Font
            If column.DefaultCellStyle.ForeColor.IsEmpty Then column.DefaultCellStyle.ForeColor = DefaultCellStyle.ForeColor
        End Sub

        ''' <summary>Selects every cell and, with row header selection, every row.</summary>
        Public Shadows Sub SelectAll()
            MyBase.SelectAll()
            If SelectionMode = DataGridViewSelectionMode.RowHeaderSelect Then
                For Each row As DataGridViewRow In Rows
                    row.Selected = True
                Next
            End If
        End Sub

        Protected Overrides Function CreateRowsInstance() As DataGridViewRowCollection
            Return New BoundRowCollection(Me)
        End Function

        ''' <summary>Removes a bound row by its data item, which stays right while other rows go.</summary>
        Private Class BoundRowCollection
            Inherits DataGridViewRowCollection

            Public Sub New(owner As DataGridView)
                MyBase.New(owner)
            End Sub

            Public Overrides Sub Remove(dataGridViewRow As DataGridViewRow)
                Dim list As IList = TryCast(DataGridView.DataSource, IList)
                Dim item As DataRowView = TryCast(dataGridViewRow.DataBoundItem, DataRowView)
                If list Is Nothing OrElse item Is Nothing Then
                    MyBase.Remove(dataGridViewRow)
                    Return
                End If
                For i As Integer = 0 To list.Count - 1
                    Dim candidate As DataRowView = TryCast(list(i), DataRowView)
                    If candidate IsNot Nothing AndAlso candidate.Row Is item.Row Then
                        list.RemoveAt(i)
                        Return
                    End If
                Next
            End Sub
        End Class
    End Class

    Public Class RichTextBoxEx
        Inherits RichTextBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle

        ''' <summary>Finds the text from start and selects it, as .NET does; Mono's Find leaves the selection.</summary>
        Public Shadows Function Find(str As String, start As Integer, options As RichTextBoxFinds) As Integer
            Dim at As Integer = MyBase.Find(str, start, options)
            If at >= 0 Then [Select](at, str.Length)
            Return at
        End Function
    End Class

    ''' <summary>An on/off switch: a click toggles Value and raises ValueChanged.</summary>
    Public Class SwitchButton
        Inherits Control

        Private _value As Boolean

        Public Event ValueChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
            Size = New Size(66, 22)
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property OnText As String = "ON"
        Public Property OffText As String = "OFF"
        Public Property Style As eDotNetBarStyle

        Public Property Value As Boolean
            Get
                Return _value
            End Get
            Set(value As Boolean)
                If _value = value Then Return
                _value = value
                Invalidate()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If Enabled Then Value = Not Value
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            Dim back As Color = If(Not Enabled, SystemColors.Control, If(_value, Color.FromArgb(120, 200, 120), SystemColors.ControlLight))
            Using b As New SolidBrush(back)
                e.Graphics.FillRectangle(b, r)
            End Using
            e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
            Dim knob As New Rectangle(If(_value, Width \ 2, 0), 0, Width \ 2, Height - 1)
            e.Graphics.FillRectangle(SystemBrushes.ControlDark, knob)
            Dim textRect As New Rectangle(If(_value, 0, Width \ 2), 0, Width \ 2, Height)
            TextRenderer.DrawText(e.Graphics, If(_value, OnText, OffText), Font, textRect, If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

End Namespace
