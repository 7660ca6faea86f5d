' Stand-in for DevComponents DotNetBar: the ribbon form, ribbon, bars, docked tabs, tab control,
' navigation pane, explorer bar, context menus and the plain controls, built on WinForms ToolStrips.
Namespace DevComponents.DotNetBar

    Public Enum eColorSchemePart
        None
        BarBackground
        ExplorerBarBackground
        ExplorerBarBackground2
    End Enum
    Public Enum eStyleBorderType
        None
        Solid
    End Enum
    Public Enum eDotNetBarStyle
        Office2007
    End Enum

    ''' <summary>Look of a part (colours, borders); stored only.</summary>
    Public Class ElementStyle
        Public Property [Class] As String
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property TextColor As Color
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottomColor As Color
        Public Property BorderLeftColor As Color
        Public Property BorderRightColor As Color
        Public Property BorderTopColor As Color
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
    End Class

    ''' <summary>Colours of a control; stored only.</summary>
    Public Class ColorScheme
        Public Property DockSiteBackColorGradientAngle As Integer
    End Class

    Friend Module Strips
        Friend Function NewStrip(dock As DockStyle, Optional layout As ToolStripLayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow) As ToolStrip
            Return New ToolStrip With {.Dock = dock, .LayoutStyle = layout, .GripStyle = ToolStripGripStyle.Hidden, .RenderMode = ToolStripRenderMode.System}
        End Function

        ''' <summary>Replaces the strip's buttons with fresh views of the items.</summary>
        Friend Sub Fill(strip As ToolStrip, items As IEnumerable(Of BaseItem))
            For Each v As ToolStripItem In strip.Items
                Dim it = TryCast(v.Tag, BaseItem)
                If it IsNot Nothing Then it.Views.Remove(v)
            Next
            strip.Items.Clear()
            BaseItem.AddViews(strip.Items, items, False)
        End Sub

        ''' <summary>
        ''' Marks a tab as chosen or not and brings its page to the front of the host. The other pages stay
        ''' laid out behind it, so their controls keep the size they show at (the program reads them while hidden).
        ''' </summary>
        Friend Sub ShowPage(host As Control, item As BaseItem, page As Control, show As Boolean)
            item._checked = show
            item.SyncAll()
            If page Is Nothing Then Return
            If page.Parent IsNot host Then host.Controls.Add(page)
            page.Dock = DockStyle.Fill
            page.Visible = True
            If show Then page.BringToFront()
        End Sub
    End Module

    Public Class Office2007RibbonForm
        Inherits Form
    End Class

    ''' <summary>
    ''' A control whose items are buttons on one tool strip, beside the page of the chosen item: the
    ''' ribbon, the docked bar, the tab control and the navigation pane.
    ''' </summary>
    Public MustInherit Class StripHost
        Inherits Control
        Implements IItemHost
        Private ReadOnly _strip As ToolStrip
        Friend ReadOnly Entries As SubItemsCollection

        Friend Sub New(dock As DockStyle, Optional layout As ToolStripLayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow)
            _strip = NewStrip(dock, layout)
            Entries = New SubItemsCollection(Me, AddressOf Rebuild)
            Controls.Add(_strip)
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            _strip.SendToBack()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Rebuild()
        End Sub

        Private Sub Rebuild()
            If Not Created Then Return
            Fill(_strip, Entries)
            ShowChosen()
        End Sub

        ''' <summary>Shows the page of the chosen item, or of the first one before any choice.</summary>
        Friend MustOverride Sub ShowChosen()
        Friend MustOverride Sub ItemClicked(item As BaseItem) Implements IItemHost.ItemClicked
    End Class

    ''' <summary>The ribbon: a row of tabs (and other items) above the page of the chosen tab.</summary>
    Public Class RibbonControl
        Inherits StripHost
        Private _selected As RibbonTabItem

        Public Event ItemClick As EventHandler

        Public Sub New()
            MyBase.New(DockStyle.Top)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return Entries
            End Get
        End Property

        Public Property SelectedRibbonTabItem As RibbonTabItem
            Get
                Return _selected
            End Get
            Set(value As RibbonTabItem)
                _selected = value
                For Each t In Items.OfType(Of RibbonTabItem)()
                    ShowPage(Me, t, t.Panel, t Is value)
                Next
            End Set
        End Property

        Friend Overrides Sub ShowChosen()
            SelectedRibbonTabItem = If(_selected, Items.OfType(Of RibbonTabItem)().FirstOrDefault())
        End Sub

        Friend Overrides Sub ItemClicked(item As BaseItem)
            If TypeOf item Is RibbonTabItem AndAlso Items.Contains(item) Then SelectedRibbonTabItem = item
            RaiseEvent ItemClick(item, EventArgs.Empty)
        End Sub
    End Class

    Public Class RibbonPanel
        Inherits Panel
    End Class

    ''' <summary>A group of the ribbon: its items in a row, its title under them.</summary>
    Public Class RibbonBar
        Inherits Control
        Private ReadOnly _strip As ToolStrip = NewStrip(DockStyle.Fill, ToolStripLayoutStyle.Flow)
        Private ReadOnly _title As New Label With {.Dock = DockStyle.Bottom, .TextAlign = ContentAlignment.MiddleCenter, .Height = 16}
        Public ReadOnly Property Items As SubItemsCollection

        Public Sub New()
            Items = New SubItemsCollection(Me, AddressOf Rebuild)
            Controls.Add(_strip)
            Controls.Add(_title)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            _title.Text = Text
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Rebuild()
        End Sub

        Private Sub Rebuild()
            If Created Then Fill(_strip, Items)
        End Sub
    End Class

    Public Class DockTabChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property NewTab As DockContainerItem
        Public Sub New(newTab As DockContainerItem)
            Me.NewTab = newTab
        End Sub
    End Class

    Public Class DockSite
        Inherits Panel
    End Class

    Public Class PanelDockContainer
        Inherits Panel
    End Class

    ''' <summary>A docked window with tabs (DockContainerItem) along its foot; a click on a tab shows its page.</summary>
    Public Class Bar
        Inherits StripHost
        Private _selected As DockContainerItem

        Public Event BeforeDockTabDisplayed As EventHandler
        Public Event DockTabChange(sender As Object, e As DockTabChangeEventArgs)

        Public Sub New()
            MyBase.New(DockStyle.Bottom)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return Entries
            End Get
        End Property

        Public Property SelectedDockContainerItem As DockContainerItem
            Get
                Return _selected
            End Get
            Set(value As DockContainerItem)
                _selected = value
                For Each t In Items.OfType(Of DockContainerItem)()
                    ShowPage(Me, t, t.Control, t Is value)
                Next
            End Set
        End Property

        Friend Overrides Sub ShowChosen()
            SelectedDockContainerItem = If(_selected, Items.OfType(Of DockContainerItem)().FirstOrDefault())
        End Sub

        Friend Overrides Sub ItemClicked(item As BaseItem)
            If Not (TypeOf item Is DockContainerItem AndAlso Items.Contains(item)) OrElse item Is _selected Then Return
            RaiseEvent BeforeDockTabDisplayed(item, EventArgs.Empty)
            SelectedDockContainerItem = item
            RaiseEvent DockTabChange(Me, New DockTabChangeEventArgs(item))
        End Sub
    End Class

    Public Class TabControlPanel
        Inherits Panel
    End Class

    ''' <summary>Tabs (TabItem) along the top; a click on a tab shows its AttachedControl.</summary>
    Public Class TabControl
        Inherits StripHost
        Private _selected As BaseItem

        Public Sub New()
            MyBase.New(DockStyle.Top)
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return Entries
            End Get
        End Property

        Private Sub SelectTab(value As BaseItem)
            _selected = value
            For Each t In Tabs.OfType(Of TabItem)()
                ShowPage(Me, t, t.AttachedControl, t Is value)
            Next
        End Sub

        Friend Overrides Sub ShowChosen()
            SelectTab(If(_selected, Tabs.FirstOrDefault()))
        End Sub

        Friend Overrides Sub ItemClicked(item As BaseItem)
            If Tabs.Contains(item) Then SelectTab(item)
        End Sub
    End Class

    Public Class NavigationPanePanel
        Inherits Panel
        ''' <summary>The button of the NavigationPane that shows this panel.</summary>
        Public Property ParentItem As BaseItem
    End Class

    ''' <summary>Buttons stacked at the foot; a click shows the NavigationPanePanel whose ParentItem it is.</summary>
    Public Class NavigationPane
        Inherits StripHost

        Public Sub New()
            MyBase.New(DockStyle.Bottom, ToolStripLayoutStyle.VerticalStackWithOverflow)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return Entries
            End Get
        End Property

        Friend Overrides Sub ShowChosen()
            ItemClicked(Items.FirstOrDefault())
        End Sub

        Friend Overrides Sub ItemClicked(item As BaseItem)
            If Not Items.Contains(item) Then Return
            For Each p In Controls.OfType(Of NavigationPanePanel)().ToList()
                ShowPage(Me, p.ParentItem, p, p.ParentItem Is item)
            Next
        End Sub
    End Class

    ''' <summary>Groups (ExplorerBarGroupItem) one under the other; a click on a group's title folds its items.</summary>
    Public Class ExplorerBar
        Inherits Control
        Implements ComponentModel.ISupportInitialize
        Private ReadOnly _strip As ToolStrip = NewStrip(DockStyle.Fill, ToolStripLayoutStyle.VerticalStackWithOverflow)
        Public ReadOnly Property Groups As SubItemsCollection
        Public Property BackStyle As New ElementStyle
        Public Property GroupImages As ImageList
        Public Property Images As ImageList
        Public Property ThemeAware As Boolean

        Public Sub New()
            Groups = New SubItemsCollection(Me, AddressOf Rebuild)
            Controls.Add(_strip)
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Rebuild()
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private Sub Rebuild()
            If Not Created Then Return
            _strip.Items.Clear()
            For Each g As ExplorerBarGroupItem In Groups
                Dim title = g.Track(New ToolStripButton With {.Font = New Font(_strip.Font, FontStyle.Bold)})
                Dim views = g.SubItems.Select(Function(i) i.CreateView(False)).ToList()
                _strip.Items.Add(title)
                For Each v In views
                    v.Visible = g.Expanded
                    _strip.Items.Add(v)
                Next
                AddHandler title.Click, Sub()
                                            g.Expanded = Not g.Expanded
                                            views.ForEach(Sub(v) v.Visible = g.Expanded)
                                        End Sub
            Next
        End Sub
    End Class

    ''' <summary>Declared by the main window; holds nothing.</summary>
    Public Class ContextMenuBar
        Inherits Control
    End Class

    Public Class PanelEx
        Inherits Panel
    End Class

    Public Class ButtonX
        Inherits Button
        Public Property ColorScheme As New ColorScheme
    End Class

    ''' <summary>Switches the look of a form between the predefined colour sets.</summary>
    Public Class RibbonPredefinedColorSchemes
        Public Shared Sub ChangeOffice2007ColorTable(c As Control, scheme As Rendering.eOffice2007ColorScheme)
            ChangeOffice2007ColorTable(c, scheme, {Color.FromArgb(191, 219, 255), Color.FromArgb(208, 212, 221), Color.FromArgb(83, 83, 83)}(scheme))
        End Sub

        ''' <summary>Paints the control and the stand-in's controls (and their strips) inside it in the base colour.</summary>
        Public Shared Sub ChangeOffice2007ColorTable(c As Control, scheme As Rendering.eOffice2007ColorScheme, baseColor As Color)
            c.BackColor = baseColor
            c.ForeColor = If(baseColor.GetBrightness() < 0.5, Color.White, Color.Black)
            For Each ch As Control In c.Controls
                If TypeOf c Is Form OrElse TypeOf ch Is ToolStrip OrElse ch.GetType().Namespace.StartsWith("DevComponents") Then ChangeOffice2007ColorTable(ch, scheme, baseColor)
            Next
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Rendering
    Public Enum eOffice2007ColorScheme
        Blue
        Silver
        Black
    End Enum
End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class TextBoxX
        Inherits TextBox
        Public Property Border As New ElementStyle
    End Class

    ''' <summary>A combo box that draws its entries' text itself (also when DrawMode is owner-drawn).</summary>
    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left)
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class Slider
        Inherits TrackBar
        Public Property LabelVisible As Boolean = True
        Public Property [Step] As Integer = 1
    End Class

End Namespace

Namespace DevComponents.Editors
    Public Class ComboItem
        Public Property Text As String
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
End Namespace

Namespace DevComponents.AdvTree
End Namespace
