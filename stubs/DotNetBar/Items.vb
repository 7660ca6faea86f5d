' Stand-in for DevComponents DotNetBar: the items (buttons, labels, combos, tabs) that the ribbon,
' bars, explorer bar and menus show. Each item draws itself as a WinForms ToolStripItem ("view").
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>
    ''' Each item keeps its text, enabled state, image, tooltip and checked flag, and copies them
    ''' into every tracked WinForms view made from it, so one setter updates all of those views at
    ''' once. Inserting an item into SubItems sets its Parent and ContainerControl from the owner. A
    ''' click on a view raises Click, climbs Parent to the top item, and calls ItemClicked on each
    ''' IItemHost found among that item's container control and its parent controls.
    ''' </summary>
    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum
    Public Enum eHotTrackingStyle
        [Default]
        None
    End Enum
    Public Enum ePopupSide
        [Default]
        Left
    End Enum

    ''' <summary>A control that reacts to the clicks of the items it holds (tabs switch pages).</summary>
    Friend Interface IItemHost
        Sub ItemClicked(item As BaseItem)
    End Interface

    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)
        Private ReadOnly _owner As Object
        Private ReadOnly _changed As Action

        Friend Sub New(owner As Object, Optional changed As Action = Nothing)
            _owner = owner
            _changed = changed
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each it In items
                Add(it)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            item.Parent = TryCast(_owner, BaseItem)
            item.ContainerControl = TryCast(_owner, Control)
            If _changed IsNot Nothing Then _changed()
        End Sub
    End Class

    Public Class BaseItem
        Inherits Component
        Private _text As String = ""
        Private _enabled As Boolean = True
        Private _image As Image
        Private _tooltip As String = ""
        Friend _checked As Boolean
        Friend Parent As BaseItem
        Friend ContainerControl As Control
        Friend ReadOnly Views As New List(Of ToolStripItem)

        Public Event Click As EventHandler

        Public Sub New()
            SubItems = New SubItemsCollection(Me)
        End Sub

        Public Property Name As String
        Public Property Tag As Object
        Public Property Cursor As Cursor
        Public ReadOnly Property SubItems As SubItemsCollection

        Public Overridable Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value : SyncAll()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : SyncAll()
            End Set
        End Property
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : SyncAll()
            End Set
        End Property
        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(value As String)
                _tooltip = value : SyncAll()
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return Text
        End Function

        Friend Sub SyncAll()
            For Each v In Views
                v.Text = _text
                v.Enabled = _enabled
                v.Image = _image
                v.ToolTipText = _tooltip
                If TypeOf v Is ToolStripButton Then DirectCast(v, ToolStripButton).Checked = _checked
            Next
        End Sub

        ''' <summary>Makes a new view of this item: a button, a drop-down button with the sub-items, or a menu entry.</summary>
        Friend Overridable Function CreateView(menu As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If SubItems.Count > 0 Then
                Dim dd As ToolStripDropDownItem = If(menu, New ToolStripMenuItem(), New ToolStripDropDownButton())
                AddViews(dd.DropDownItems, SubItems, True)
                v = dd
            ElseIf menu Then
                v = New ToolStripMenuItem()
            Else
                v = New ToolStripButton()
            End If
            AddHandler v.Click, Sub() OnClick()
            Return Track(v)
        End Function

        Friend Function Track(v As ToolStripItem) As ToolStripItem
            v.Tag = Me
            Views.Add(v)
            SyncAll()
            Return v
        End Function

        ''' <summary>Adds the views of the items; in menus a container's items join the menu itself.</summary>
        Friend Shared Sub AddViews(target As ToolStripItemCollection, items As IEnumerable(Of BaseItem), menu As Boolean)
            For Each it In items
                If menu AndAlso TypeOf it Is ItemContainer Then
                    AddViews(target, it.SubItems, True)
                Else
                    target.Add(it.CreateView(menu))
                End If
            Next
        End Sub

        ''' <summary>Raises Click, then tells every host control above the item (ribbon, bar, tab control).</summary>
        Friend Overridable Sub OnClick()
            RaiseEvent Click(Me, EventArgs.Empty)
            Dim root = Me
            While root.Parent IsNot Nothing
                root = root.Parent
            End While
            Dim c = root.ContainerControl
            While c IsNot Nothing
                If TypeOf c Is IItemHost Then DirectCast(c, IItemHost).ItemClicked(Me)
                c = c.Parent
            End While
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        ''' <summary>
        ''' ButtonStyle and the colour and hot-tracking properties are only stored here, and SyncAll
        ''' never passes them to the views, whereas DotNetBar draws the button by them.
        ''' </summary>
        Public Property ButtonStyle As eButtonStyle
        Public Property ForeColor As Color
        Public Property HotFontUnderline As Boolean
        Public Property HotForeColor As Color
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property PopupSide As ePopupSide
    End Class

    Public Class RibbonTabItem
        Inherits ButtonItem
        ''' <summary>The page this tab shows.</summary>
        Public Property Panel As RibbonPanel
    End Class

    Public Class Office2007StartButton
        Inherits ButtonItem
    End Class

    Public Class QatCustomizeItem
        Inherits ButtonItem
    End Class

    Public Class LabelItem
        Inherits BaseItem
        Friend Overrides Function CreateView(menu As Boolean) As ToolStripItem
            Return Track(New ToolStripLabel())
        End Function
    End Class

    ''' <summary>Lays its items out in a row of their own.</summary>
    Public Class ItemContainer
        Inherits BaseItem
        Friend Overrides Function CreateView(menu As Boolean) As ToolStripItem
            Dim strip As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.None, .AutoSize = True}
            AddViews(strip.Items, SubItems, False)
            Return Track(New ToolStripControlHost(strip))
        End Function
    End Class

    ''' <summary>A drop-down list in a bar; choosing an entry raises Click.</summary>
    Public Class ComboBoxItem
        Inherits BaseItem
        Private ReadOnly _combo As New ToolStripComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}

        Public Sub New()
            AddHandler _combo.SelectedIndexChanged, Sub() OnClick()
        End Sub
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return _combo.Items
            End Get
        End Property
        Public Property SelectedIndex As Integer
            Get
                Return _combo.SelectedIndex
            End Get
            Set(value As Integer)
                _combo.SelectedIndex = value
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return _combo.Text
            End Get
            Set(value As String)
                _combo.Text = value
            End Set
        End Property
        Friend Overrides Function CreateView(menu As Boolean) As ToolStripItem
            Return _combo
        End Function
    End Class

    ''' <summary>The colour picker of the style menu: a button.</summary>
    Public Class ColorPickerDropDown
        Inherits ButtonItem
    End Class

    ''' <summary>A group of the ExplorerBar: its title folds its items in and out.</summary>
    Public Class ExplorerBarGroupItem
        Inherits BaseItem
        ''' <summary>
        ''' Expanded and the style and colour properties are only stored here, so the group never
        ''' folds, unlike DotNetBar's ExplorerBarGroupItem.
        ''' </summary>
        Public Property BackStyle As New ElementStyle
        Public Property TitleStyle As New ElementStyle
        Public Property TitleHotStyle As New ElementStyle
        Public Property ExpandBackColor As Color
        Public Property ExpandBorderColor As Color
        Public Property ExpandForeColor As Color
        Public Property ExpandHotBackColor As Color
        Public Property ExpandHotBorderColor As Color
        Public Property Expanded As Boolean = True
    End Class

    ''' <summary>A docked tab of a Bar; Control is the page it shows.</summary>
    Public Class DockContainerItem
        Inherits BaseItem
        Public Property Control As Control
    End Class

    ''' <summary>A tab of a TabControl; AttachedControl is the page it shows.</summary>
    Public Class TabItem
        Inherits BaseItem
        Public Property AttachedControl As Control
    End Class

End Namespace
