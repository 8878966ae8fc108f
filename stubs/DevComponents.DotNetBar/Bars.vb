' Stand-in for DevComponents.DotNetBar: Bar (menu, tool and status bars) and BindingNavigatorEx.
Namespace DevComponents.DotNetBar

    ''' <summary>A bar that shows its items on a ToolStrip.</summary>
    Public Class Bar
        Inherits ToolStrip
        Implements ISupportInitialize

        Private _barType As eBarType

        Public Sub New()
            MyBase.New(New ToolStripItem() {})
            Items = New SubItemsCollection(Function() MyBase.Items, Sub(item) If TypeOf item Is ButtonItem Then DirectCast(item, ButtonItem).InBar = True)
            GripStyle = ToolStripGripStyle.Hidden
            RenderMode = ToolStripRenderMode.System
        End Sub

        Public Shadows ReadOnly Property Items As SubItemsCollection

        Public Property BarType As eBarType
            Get
                Return _barType
            End Get
            Set(value As eBarType)
                _barType = value
                If value = eBarType.StatusBar Then
                    LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow
                End If
            End Set
        End Property

        Private _itemSpacing As Integer

        Public Property ItemSpacing As Integer
            Get
                Return _itemSpacing
            End Get
            Set(value As Integer)
                _itemSpacing = value
                For Each item As ToolStripItem In MyBase.Items
                    item.Margin = New Padding(value \ 2, 1, value \ 2, 2)
                Next
            End Set
        End Property

        ''' <summary>
        ''' These five are only stored: nothing in this stub reads them, so anti-aliasing, dock
        ''' side, line and offset, and visual style change nothing on screen, whereas DotNetBar uses
        ''' them to draw and place the bar.
        ''' </summary>
        Public Property AntiAlias As Boolean
        Public Property DockLine As Integer
        Public Property DockOffset As Integer
        Public Property DockSide As eDockSide
        Public Property Style As eDotNetBarStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A bar that moves its BindingSource and shows position and count.</summary>
    Public Class BindingNavigatorEx
        Inherits Bar

        Private _source As BindingSource
        Private _first, _previous, _next, _last, _addNew, _delete As ButtonItem
        Private _position As TextBoxItem

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property CountLabel As LabelItem
        Public Property CountLabelFormat As String = "of {0}"

        Public Property BindingSource As BindingSource
            Get
                Return _source
            End Get
            Set(value As BindingSource)
                If _source IsNot Nothing Then
                    RemoveHandler _source.ListChanged, AddressOf SourceChanged
                    RemoveHandler _source.PositionChanged, AddressOf SourceChanged
                End If
                _source = value
                If _source IsNot Nothing Then
                    AddHandler _source.ListChanged, AddressOf SourceChanged
                    AddHandler _source.PositionChanged, AddressOf SourceChanged
                End If
                RefreshItems()
            End Set
        End Property

        Public Property MoveFirstButton As ButtonItem
            Get
                Return _first
            End Get
            Set(value As ButtonItem)
                Hook(_first, value, Sub() _source?.MoveFirst())
            End Set
        End Property

        Public Property MovePreviousButton As ButtonItem
            Get
                Return _previous
            End Get
            Set(value As ButtonItem)
                Hook(_previous, value, Sub() _source?.MovePrevious())
            End Set
        End Property

        Public Property MoveNextButton As ButtonItem
            Get
                Return _next
            End Get
            Set(value As ButtonItem)
                Hook(_next, value, Sub() _source?.MoveNext())
            End Set
        End Property

        Public Property MoveLastButton As ButtonItem
            Get
                Return _last
            End Get
            Set(value As ButtonItem)
                Hook(_last, value, Sub() _source?.MoveLast())
            End Set
        End Property

        Public Property AddNewRecordButton As ButtonItem
            Get
                Return _addNew
            End Get
            Set(value As ButtonItem)
                Hook(_addNew, value, Sub() _source?.AddNew())
            End Set
        End Property

        Public Property DeleteButton As ButtonItem
            Get
                Return _delete
            End Get
            Set(value As ButtonItem)
                Hook(_delete, value, Sub()
                                         If _source IsNot Nothing AndAlso _source.Count > 0 Then _source.RemoveCurrent()
                                     End Sub)
            End Set
        End Property

        Public Property PositionTextBox As TextBoxItem
            Get
                Return _position
            End Get
            Set(value As TextBoxItem)
                If _position IsNot Nothing Then RemoveHandler _position.Box.KeyDown, AddressOf PositionKeyDown
                _position = value
                If _position IsNot Nothing Then AddHandler _position.Box.KeyDown, AddressOf PositionKeyDown
                RefreshItems()
            End Set
        End Property

        Private Sub Hook(ByRef field As ButtonItem, value As ButtonItem, action As Action)
            field = value
            If value IsNot Nothing Then AddHandler value.Click, Sub(s, e) action()
            RefreshItems()
        End Sub

        Private Sub PositionKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode <> Keys.Enter OrElse _source Is Nothing Then Return
            Dim wanted As Integer
            If Integer.TryParse(_position.Text, wanted) AndAlso wanted >= 1 AndAlso wanted <= _source.Count Then
                _source.Position = wanted - 1
            End If
            RefreshItems()
        End Sub

        Private Sub SourceChanged(sender As Object, e As EventArgs)
            RefreshItems()
        End Sub

        Private Sub RefreshItems()
            Dim count As Integer = If(_source Is Nothing, 0, _source.Count)
            Dim pos As Integer = If(_source Is Nothing, -1, _source.Position)
            If CountLabel IsNot Nothing Then CountLabel.Text = String.Format(CountLabelFormat, count)
            If _position IsNot Nothing Then
                _position.Text = If(count = 0, "0", (pos + 1).ToString())
                _position.Enabled = count > 0
            End If
            If _first IsNot Nothing Then _first.Enabled = pos > 0
            If _previous IsNot Nothing Then _previous.Enabled = pos > 0
            If _next IsNot Nothing Then _next.Enabled = pos < count - 1
            If _last IsNot Nothing Then _last.Enabled = pos < count - 1
            If _delete IsNot Nothing Then _delete.Enabled = count > 0
        End Sub
    End Class

End Namespace
