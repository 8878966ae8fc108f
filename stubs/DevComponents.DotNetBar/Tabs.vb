' Stand-in for DevComponents.DotNetBar: SuperTabControl and TabControl. A tool strip shows one
' button per tab; the selected tab's panel fills the rest.
Namespace DevComponents.DotNetBar

    ''' <summary>Common part of both tab hosts.</summary>
    Public MustInherit Class TabHostBase
        Inherits Control
        Implements ISupportInitialize

        Protected ReadOnly TabStrip As New ToolStrip()
        Private _selected As Integer = -1

        Protected Sub New()
            TabStrip.GripStyle = ToolStripGripStyle.Hidden
            TabStrip.Dock = DockStyle.Top
            TabStrip.RenderMode = ToolStripRenderMode.System
            Controls.Add(TabStrip)
        End Sub

        Protected MustOverride Function AttachedControlOf(item As BaseItem) As Control
        Protected MustOverride ReadOnly Property TabItems As IList(Of BaseItem)

        Protected Sub TabAdded(item As BaseItem)
            AddHandler item.Click, Sub(s, e) SelectedTabIndex = TabItems.IndexOf(item)
            If _selected < 0 Then _selected = 0
            ShowSelected()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' Panels go in front so that the docked tab strip is laid out first.
            If e.Control IsNot TabStrip Then
                Controls.SetChildIndex(e.Control, 0)
                ShowSelected()
            End If
        End Sub

        Public Property SelectedTabFont As Font
        Public Property TabFont As Font

        Public Property SelectedTabIndex As Integer
            Get
                Return _selected
            End Get
            Set(value As Integer)
                If value = _selected Then Return
                _selected = value
                ShowSelected()
            End Set
        End Property

        Private Sub ShowSelected()
            For i As Integer = 0 To TabItems.Count - 1
                Dim button As ToolStripButton = TryCast(TabItems(i).Strip, ToolStripButton)
                If button IsNot Nothing Then
                    button.Checked = (i = _selected)
                    If SelectedTabFont IsNot Nothing AndAlso i = _selected Then button.Font = SelectedTabFont Else If TabFont IsNot Nothing Then button.Font = TabFont
                End If
                Dim panel As Control = AttachedControlOf(TabItems(i))
                If panel IsNot Nothing Then panel.Visible = (i = _selected)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowSelected()
            ResumeLayout()
        End Sub
    End Class

    ''' <summary>The control box of a SuperTabControl (menu and close buttons), not shown.</summary>
    Public Class SuperTabControlBox
        Inherits ButtonItem
        Public ReadOnly Property MenuBox As New ButtonItem
        Public ReadOnly Property CloseBox As New ButtonItem
    End Class

    Public Class SuperTabControl
        Inherits TabHostBase

        Private _alignment As eTabStripAlignment

        Public Sub New()
            Tabs = New SubItemsCollection(Function() TabStrip.Items, AddressOf TabAdded)
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        ''' <summary>
        ''' This value is stored only, so tabs cannot be dragged into a new order here. DotNetBar
        ''' lets the user reorder tabs by dragging when this is True.
        ''' </summary>
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabHorizontalSpacing As Integer
        Public Property TabVerticalSpacing As Integer

        Public Property TabAlignment As eTabStripAlignment
            Get
                Return _alignment
            End Get
            Set(value As eTabStripAlignment)
                _alignment = value
                If value = eTabStripAlignment.Left Then
                    TabStrip.Dock = DockStyle.Left
                    TabStrip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
                Else
                    TabStrip.Dock = DockStyle.Top
                    TabStrip.LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow
                End If
            End Set
        End Property

        Protected Overrides ReadOnly Property TabItems As IList(Of BaseItem)
            Get
                Return Tabs
            End Get
        End Property

        Protected Overrides Function AttachedControlOf(item As BaseItem) As Control
            Dim tab As SuperTabItem = TryCast(item, SuperTabItem)
            Return If(tab Is Nothing, Nothing, tab.AttachedControl)
        End Function

    End Class

    Public Class TabControl
        Inherits TabHostBase

        Public Sub New()
            Tabs = New SubItemsCollection(Function() TabStrip.Items, AddressOf TabAdded)
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
        ''' <summary>
        ''' As with ReorderTabsEnabled, this value is stored only. DotNetBar lets the user drag tabs
        ''' to reorder them when this is True, and this stub never does.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property TabLayoutType As eTabLayoutType

        Protected Overrides ReadOnly Property TabItems As IList(Of BaseItem)
            Get
                Return Tabs
            End Get
        End Property

        Protected Overrides Function AttachedControlOf(item As BaseItem) As Control
            Return DirectCast(item, TabItem).AttachedControl
        End Function

    End Class

End Namespace
