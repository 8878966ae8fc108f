' Stand-in for DevComponents.DotNetBar: the items shown in bars, menus and tab strips.
' Each item wraps the nearest ToolStripItem, which the host strip or menu shows.
Imports System.Collections.ObjectModel

Namespace DevComponents.DotNetBar

    ''' <summary>Items of a bar, a menu or a tab strip; each lands in the host's ToolStrip items.</summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)
        Private ReadOnly _target As Func(Of ToolStripItemCollection)
        Private ReadOnly _added As Action(Of BaseItem)

        Public Sub New(target As Func(Of ToolStripItemCollection), Optional added As Action(Of BaseItem) = Nothing)
            _target = target
            _added = added
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each item As BaseItem In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            Dim host As ToolStripItemCollection = _target()
            If host IsNot Nothing Then
                host.Add(item.Separator)
                host.Add(item.Strip)
            End If
            _added?.Invoke(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item As BaseItem = Me(index)
            MyBase.RemoveItem(index)
            Dim host As ToolStripItemCollection = _target()
            If host IsNot Nothing Then
                host.Remove(item.Separator)
                host.Remove(item.Strip)
            End If
        End Sub

        Protected Overrides Sub ClearItems()
            While Count > 0
                RemoveItem(Count - 1)
            End While
        End Sub
    End Class

    Public Class BaseItem
        Inherits Component

        Friend ReadOnly Strip As ToolStripItem
        Friend ReadOnly Separator As New ToolStripSeparator()
        Private _visible As Boolean = True
        Private _beginGroup As Boolean

        Public Event Click As EventHandler

        Public Sub New()
            Me.New(New ToolStripMenuItem())
        End Sub

        Protected Sub New(item As ToolStripItem)
            Strip = item
            Strip.Tag = Me
            ' Mono disposes a hosted control from the finalizer, after the display is gone.
            If TypeOf item Is ToolStripControlHost Then GC.SuppressFinalize(item)
            Separator.Available = False
            SubItems = New SubItemsCollection(Function() If(TypeOf Strip Is ToolStripDropDownItem, DirectCast(Strip, ToolStripDropDownItem).DropDownItems, Nothing))
            AddHandler Strip.Click, Sub(s, e) OnClick(e)
        End Sub

        Public ReadOnly Property SubItems As SubItemsCollection

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Public Overridable Property Text As String
            Get
                Return Strip.Text
            End Get
            Set(value As String)
                Strip.Text = value
            End Set
        End Property

        Public Property Name As String
            Get
                Return Strip.Name
            End Get
            Set(value As String)
                Strip.Name = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Strip.Available = value
                Separator.Available = value AndAlso _beginGroup
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return Strip.Enabled
            End Get
            Set(value As Boolean)
                Dim was As Boolean = Strip.Enabled
                Strip.Enabled = value
                If was <> value Then OnEnabledChanged(EventArgs.Empty)
            End Set
        End Property

        Protected Overridable Sub OnEnabledChanged(e As EventArgs)
        End Sub

        Public Property BeginGroup As Boolean
            Get
                Return _beginGroup
            End Get
            Set(value As Boolean)
                _beginGroup = value
                Separator.Available = value AndAlso _visible
            End Set
        End Property

        ''' <summary>
        ''' GlobalItem and GlobalName are stored only, so setting a property on one item changes no
        ''' other item. DotNetBar instead copies property changes to every item that shares the same
        ''' GlobalName when GlobalItem is True.
        ''' </summary>
        Public Property GlobalItem As Boolean
        Public Property GlobalName As String = ""

        Public Property Tooltip As String
            Get
                Return Strip.ToolTipText
            End Get
            Set(value As String)
                Strip.ToolTipText = value
            End Set
        End Property

        Public Property AccessibleName As String
            Get
                Return Strip.AccessibleName
            End Get
            Set(value As String)
                Strip.AccessibleName = value
            End Set
        End Property

        Public Overridable Property Width As Integer
            Get
                Return Strip.Width
            End Get
            Set(value As Integer)
                Strip.AutoSize = False
                Strip.Width = value
            End Set
        End Property
    End Class

    Public Class ShortcutsCollection
        Inherits List(Of eShortcut)
        Private ReadOnly _menu As ToolStripMenuItem
        Friend Sub New(menu As ToolStripMenuItem)
            _menu = menu
        End Sub
        Public Shadows Sub Add(value As eShortcut)
            MyBase.Add(value)
            ' Only CtrlF and AltDown become ShortcutKeys of the menu item. Any other eShortcut
            ' value stays in the list but binds no key, whereas DotNetBar binds each shortcut it
            ' is given.
            Select Case value
                Case eShortcut.CtrlF : _menu.ShortcutKeys = Keys.Control Or Keys.F
                Case eShortcut.AltDown : _menu.ShortcutKeys = Keys.Alt Or Keys.Down
            End Select
        End Sub
    End Class

    ''' <summary>A menu or tool button; with SubItems it opens a sub-menu and raises PopupOpen first.</summary>
    Public Class ButtonItem
        Inherits BaseItem

        Public Event PopupOpen(sender As Object, e As PopupOpenEventArgs)

        Public Sub New()
            MyBase.New(New ToolStripMenuItem())
            Shortcuts = New ShortcutsCollection(Menu)
            ' The Cancel flag of the event arguments is never read, so the drop-down opens even
            ' when a handler sets it. DotNetBar does not open the popup when a PopupOpen handler
            ' sets Cancel.
            AddHandler Menu.DropDownOpening, Sub(s, e) RaiseEvent PopupOpen(Me, New PopupOpenEventArgs())
        End Sub

        Friend ReadOnly Property Menu As ToolStripMenuItem
            Get
                Return DirectCast(Strip, ToolStripMenuItem)
            End Get
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If AutoCheckOnClick Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub

        Private _inBar As Boolean
        Private _buttonStyle As eButtonStyle

        Public ReadOnly Property Shortcuts As ShortcutsCollection
        Public Property AutoCheckOnClick As Boolean
        Public Property AutoExpandOnClick As Boolean

        Public Property ButtonStyle As eButtonStyle
            Get
                Return _buttonStyle
            End Get
            Set(value As eButtonStyle)
                _buttonStyle = value
                UpdateDisplay()
            End Set
        End Property

        ''' <summary>Set when the item sits directly on a bar, not in a menu.</summary>
        Friend Property InBar As Boolean
            Get
                Return _inBar
            End Get
            Set(value As Boolean)
                _inBar = value
                UpdateDisplay()
            End Set
        End Property

        ''' <summary>On a bar, a button of the default style with an image shows the image only; its text is the tooltip.</summary>
        Private Sub UpdateDisplay()
            Dim imageOnly As Boolean = _inBar AndAlso _buttonStyle = eButtonStyle.Default AndAlso Menu.Image IsNot Nothing
            Menu.DisplayStyle = If(imageOnly, ToolStripItemDisplayStyle.Image, ToolStripItemDisplayStyle.ImageAndText)
            Menu.AutoToolTip = imageOnly
        End Sub

        Public Property DisabledImage As Image
        Public Property ImageIndex As Integer = -1
        Public Property PopupAnimation As ePopupAnimation
        ''' <summary>
        ''' This value is stored only, so with False the sub-items still open in a drop-down,
        ''' whereas DotNetBar then shows no popup of the sub-items.
        ''' </summary>
        Public Property ShowSubItems As Boolean = True

        Public Property Checked As Boolean
            Get
                Return Menu.Checked
            End Get
            Set(value As Boolean)
                Menu.Checked = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return Menu.Image
            End Get
            Set(value As Image)
                Menu.Image = value
                UpdateDisplay()
            End Set
        End Property
    End Class

    Public Class LabelItem
        Inherits BaseItem
        Public Sub New()
            MyBase.New(New ToolStripLabel())
        End Sub
        Public Property BackColor As Color
            Get
                Return Strip.BackColor
            End Get
            Set(value As Color)
                Strip.BackColor = value
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return Strip.ForeColor
            End Get
            Set(value As Color)
                Strip.ForeColor = value
            End Set
        End Property
        Public Property ItemAlignment As eItemAlignment
            Get
                Return If(Strip.Alignment = ToolStripItemAlignment.Right, eItemAlignment.Far, eItemAlignment.Near)
            End Get
            Set(value As eItemAlignment)
                Strip.Alignment = If(value = eItemAlignment.Far, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
            End Set
        End Property
        Public Property BorderSide As eBorderSide
        Public Property BorderType As eBorderType
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingTop As Integer
        Public Property SingleLineColor As Color
    End Class

    Public Class TextBoxItem
        Inherits BaseItem
        Public Event EnabledChanged As EventHandler
        Public Sub New()
            MyBase.New(New ToolStripTextBox())
        End Sub
        Friend ReadOnly Property Box As ToolStripTextBox
            Get
                Return DirectCast(Strip, ToolStripTextBox)
            End Get
        End Property
        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            RaiseEvent EnabledChanged(Me, e)
        End Sub
        Public Property TextAlign As HorizontalAlignment
            Get
                Return Box.TextBoxTextAlign
            End Get
            Set(value As HorizontalAlignment)
                Box.TextBoxTextAlign = value
            End Set
        End Property
        Public Property TextBoxWidth As Integer
            Get
                Return Box.Width
            End Get
            Set(value As Integer)
                Box.AutoSize = False
                Box.Width = value
            End Set
        End Property
        Public Property WatermarkColor As Color
    End Class

    Public Class ComboBoxItem
        Inherits BaseItem
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New()
            MyBase.New(New ToolStripComboBox())
            AddHandler Combo.SelectedIndexChanged, Sub(s, e) RaiseEvent SelectedIndexChanged(Me, e)
        End Sub
        Friend ReadOnly Property Combo As ToolStripComboBox
            Get
                Return DirectCast(Strip, ToolStripComboBox)
            End Get
        End Property
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return Combo.Items
            End Get
        End Property
        Public Property ComboWidth As Integer
            Get
                Return Combo.Width
            End Get
            Set(value As Integer)
                Combo.AutoSize = False
                Combo.Width = value
            End Set
        End Property
        Public Property DropDownHeight As Integer
            Get
                Return Combo.DropDownHeight
            End Get
            Set(value As Integer)
                Combo.DropDownHeight = value
            End Set
        End Property
        Public Property ItemHeight As Integer
    End Class

    Public Class ProgressBarItem
        Inherits BaseItem
        Public Sub New()
            MyBase.New(New ToolStripProgressBar())
        End Sub
        Friend ReadOnly Property Bar As ToolStripProgressBar
            Get
                Return DirectCast(Strip, ToolStripProgressBar)
            End Get
        End Property
        Public ReadOnly Property BackStyle As New ElementStyle
        Public Property ChunkGradientAngle As Integer
        Public Property MenuVisibility As eMenuVisibility
        Public Property RecentlyUsed As Boolean
        Public Property Maximum As Integer
            Get
                Return Bar.Maximum
            End Get
            Set(value As Integer)
                Bar.Maximum = value
            End Set
        End Property
        Public Sub Increment(value As Integer)
            Bar.Increment(value)
        End Sub
    End Class

    ''' <summary>The bar's customize drop-down; the stand-in shows no entries in it.</summary>
    Public Class CustomizeItem
        Inherits BaseItem
        Public Sub New()
            MyBase.New(New ToolStripLabel())
        End Sub
        Public Property AutoCollapseOnClick As Boolean
        Public Property CanCustomize As Boolean
        Public Property PopupAnimation As ePopupAnimation
    End Class

    ''' <summary>A tab of a SuperTabControl; its button selects AttachedControl.</summary>
    Public Class SuperTabItem
        Inherits BaseItem
        Public Sub New()
            MyBase.New(New ToolStripButton())
        End Sub
        Public Property AttachedControl As Control
    End Class

    ''' <summary>A tab of a TabControl; its button selects AttachedControl.</summary>
    Public Class TabItem
        Inherits BaseItem
        Public Sub New()
            MyBase.New(New ToolStripButton())
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub
        Public Property AttachedControl As Control
    End Class

End Namespace
