' Stand-in for DevExpress WinForms: XtraBars and the ribbon, built on WinForms. The ribbon is a tab control of pages;
' each page shows its groups and each group its items (a button, a caption, an editor or a gallery per link).
' Written from what the transcoder's forms use; images and looks are stored only.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Enum BarItemEventFireMode
        [Default]
        Immediate
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject
    End Class

    ''' <summary>Where item links go: each host control shows a link control of every item added.</summary>
    Public Class BarItemLinkCollection
        ReadOnly items As New List(Of BarItem)
        ReadOnly hosts As New List(Of Control)

        Public Sub Add(item As BarItem)
            Add(item, False)
        End Sub

        Public Sub Add(item As BarItem, beginGroup As Boolean)
            items.Add(item)
            For Each h In hosts
                AddTo(h, item, beginGroup)
            Next
        End Sub

        Friend Sub AddHost(host As Control)
            hosts.Add(host)
            For Each i In items
                AddTo(host, i, False)
            Next
        End Sub

        Private Shared Sub AddTo(host As Control, item As BarItem, beginGroup As Boolean)
            If beginGroup Then host.Controls.Add(New Label With {.BorderStyle = BorderStyle.Fixed3D, .Width = 2, .Height = 20})
            host.Controls.Add(item.CreateLink())
        End Sub
    End Class

    ''' <summary>An item of the ribbon or status bar; every link to it shows a control of its own.</summary>
    Public Class BarItem
        Inherits Component
        Private Shared ReadOnly Tips As New ToolTip
        Friend ReadOnly Links As New List(Of Control)
        Private mCaption As String
        Private mEnabled As Boolean = True
        Public Property Name As String
        Public Property Id As Integer
        ''' <summary>
        ''' ImageIndex and LargeImageIndex are stored only; no link control shows an image from
        ''' them.
        ''' </summary>
        Public Property ImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
        Public Property RibbonStyle As RibbonItemStyles
        Public Property SuperTip As SuperToolTip
        Public Property CategoryGuid As Guid
        Public Property Width As Integer = 100
        ''' <summary>
        ''' Stored only: ItemClick is raised when the link's button is clicked, whatever the fire
        ''' mode.
        ''' </summary>
        Public Property ItemClickFireMode As BarItemEventFireMode
        Public ReadOnly Property ItemAppearance As New BarItemAppearances
        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                UpdateLinks()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                UpdateLinks()
            End Set
        End Property

        Friend Function CreateLink() As Control
            Dim c = CreateLinkControl()
            Links.Add(c)
            UpdateLink(c)
            Return c
        End Function

        ''' <summary>The control a link shows: a caption here.</summary>
        Protected Overridable Function CreateLinkControl() As Control
            Return New Label With {.AutoSize = True, .Padding = New Padding(0, 5, 0, 0)}
        End Function

        Protected Overridable Sub UpdateLink(c As Control)
            c.Text = mCaption
            c.Enabled = mEnabled
            ' A super tip shows as a plain tooltip of its text, not as DevExpress's formatted
            ' super tip.
            If SuperTip IsNot Nothing Then Tips.SetToolTip(c, SuperTip.ToText())
        End Sub

        Protected Sub UpdateLinks()
            For Each c In Links
                UpdateLink(c)
            Next
        End Sub

        Public Sub Refresh()
            UpdateLinks()
            For Each c In Links
                c.Refresh()
            Next
        End Sub

        Friend Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        ''' <summary>
        ''' Stored only; the caption label keeps its default alignment.
        ''' </summary>
        Public Property TextAlignment As StringAlignment
    End Class

    ''' <summary>A button; a click raises ItemClick.</summary>
    Public Class BarButtonItem
        Inherits BarItem

        Protected Overrides Function CreateLinkControl() As Control
            Dim b As New Button With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Padding = New Padding(4, 2, 4, 2)}
            AddHandler b.Click, Sub() PerformClick()
            Return b
        End Function
    End Class

    Public Class BarButtonGroup
        Inherits BarItem
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection

        Protected Overrides Function CreateLinkControl() As Control
            Dim p As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Margin = New Padding(0)}
            ItemLinks.AddHost(p)
            Return p
        End Function

        Protected Overrides Sub UpdateLink(c As Control)
            c.Enabled = Enabled
        End Sub
    End Class

    ''' <summary>Shows its editor (a progress bar, or a track bar that raises ItemPress when moved) after its caption.</summary>
    Public Class BarEditItem
        Inherits BarItem
        Private mValue As Object
        Public Property Edit As RepositoryItem
        Public Event ItemPress As ItemClickEventHandler

        Public Property EditValue As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                mValue = value
                UpdateLinks()
            End Set
        End Property

        Protected Overrides Function CreateLinkControl() As Control
            Dim p As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Margin = New Padding(0)}
            p.Controls.Add(New Label With {.AutoSize = True, .Padding = New Padding(0, 5, 0, 0)})
            Dim ed As Control
            If TypeOf Edit Is RepositoryItemTrackBar Then
                Dim tb As New TrackBar With {.Maximum = CType(Edit, RepositoryItemTrackBar).Maximum, .TickStyle = TickStyle.None, .AutoSize = False, .Height = 30}
                ' ItemPress is raised here when the track bar is moved, after EditValue takes the
                ' new value, whereas DevExpress raises ItemPress when the item is pressed.
                AddHandler tb.Scroll, Sub()
                                          EditValue = tb.Value
                                          RaiseEvent ItemPress(Me, New ItemClickEventArgs(Me))
                                      End Sub
                ed = tb
            ElseIf TypeOf Edit Is RepositoryItemProgressBar Then
                ed = New ProgressBar With {.Height = 18}
            Else
                ' Any other editor shows as a read-only text box holding EditValue, so it cannot
                ' be edited as it can in DevExpress.
                ed = New TextBox With {.ReadOnly = True}
            End If
            ed.Width = Width
            p.Controls.Add(ed)
            Return p
        End Function

        Protected Overrides Sub UpdateLink(c As Control)
            c.Controls(0).Text = Caption
            c.Controls(0).Visible = Not String.IsNullOrEmpty(Caption)
            c.Enabled = Enabled
            Dim ed = c.Controls(1)
            If TypeOf ed Is TrackBar Then
                Dim tb = CType(ed, TrackBar)
                tb.Value = Math.Max(tb.Minimum, Math.Min(tb.Maximum, CInt(mValue)))
            ElseIf TypeOf ed Is ProgressBar Then
                Dim pb = CType(ed, ProgressBar)
                pb.Value = Math.Max(pb.Minimum, Math.Min(pb.Maximum, CInt(mValue)))
            Else
                ed.Text = CStr(mValue)
            End If
        End Sub
    End Class

    ''' <summary>A gallery in the ribbon: a button per item of its groups; a click raises GalleryItemClick with the item.</summary>
    Public Class RibbonGalleryBarItem
        Inherits BarItem
        Private Shared ReadOnly Tips As New ToolTip
        Public ReadOnly Property Gallery As RibbonGallery
        Public Event GalleryItemClick As GalleryItemClickEventHandler

        Public Sub New()
            Gallery = New RibbonGallery With {.Changed = AddressOf UpdateLinks}
        End Sub

        Protected Overrides Function CreateLinkControl() As Control
            Return New FlowLayoutPanel With {.Size = New Size(360, 64), .AutoScroll = True}
        End Function

        Protected Overrides Sub UpdateLink(c As Control)
            c.Controls.Clear()
            For Each g In Gallery.Groups
                For Each it In g.Items
                    Dim item = it
                    Dim b As New Button With {.Text = item.Caption, .Image = item.Image, .AutoSize = True,
                        .TextImageRelation = TextImageRelation.ImageBeforeText}
                    If item.Hint IsNot Nothing Then Tips.SetToolTip(b, item.Hint)
                    AddHandler b.Click, Sub() RaiseEvent GalleryItemClick(Me, New GalleryItemClickEventArgs(item))
                    c.Controls.Add(b)
                Next
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
    End Enum

    Public Enum RibbonControlStyle
        [Default]
        Office2007
        Office2010
        Office2013
        MacOffice
    End Enum

    Public Enum RibbonControlColorScheme
        [Default]
    End Enum

    Public Class GalleryItem
        Public Property Caption As String
        Public Property Hint As String
        Public Property Image As Image
        Public Property ImageIndex As Integer = -1
        Public Property HoverImageIndex As Integer = -1
        Public Property Tag As Object
    End Class

    Public Class GalleryItemGroup
        Friend Gallery As RibbonGallery
        Public Property Caption As String
        Public ReadOnly Property Items As New NotifyingCollection(Of GalleryItem)

        Public Sub New()
            Items.Added = Sub() If Gallery IsNot Nothing Then Gallery.Changed()
        End Sub
    End Class

    Public Class RibbonGallery
        Friend Changed As Action
        ''' <summary>
        ''' ColumnCount, the image sizes, ShowItemText, the hover settings and Images are stored
        ''' only: each item shows as a button with its caption and Image, and its ImageIndex is
        ''' never looked up.
        ''' </summary>
        Public Property ColumnCount As Integer
        Public Property ImageSize As Size
        Public Property ShowItemText As Boolean
        Public Property UseMaxImageSize As Boolean
        Public Property AllowHoverImages As Boolean
        Public Property HoverImages As Object
        Public Property HoverImageSize As Size
        Public Property Images As Object
        Public ReadOnly Property Groups As New NotifyingCollection(Of GalleryItemGroup)

        Public Sub New()
            Groups.Added = Sub(g)
                               g.Gallery = Me
                               Changed()
                           End Sub
        End Sub
    End Class

    Public Class GalleryItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As GalleryItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As GalleryItem
    End Class

    Public Delegate Sub GalleryItemClickEventHandler(sender As Object, e As GalleryItemClickEventArgs)

    ''' <summary>A group of a ribbon page: its item links in columns (two or three to a column), its caption below.</summary>
    Public Class RibbonPageGroup
        Inherits Component
        Friend ReadOnly Box As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoSize = True, .Margin = New Padding(2, 2, 8, 2)}
        ReadOnly row As New FlowLayoutPanel With {.AutoSize = True, .FlowDirection = FlowDirection.TopDown, .MaximumSize = New Size(0, 72), .Margin = New Padding(0)}
        ReadOnly caption As New Label With {.AutoSize = True}
        Public Property Name As String
        ''' <summary>
        ''' Stored only; no caption button is drawn.
        ''' </summary>
        Public Property ShowCaptionButton As Boolean = True
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection

        Public Sub New()
            Box.Controls.Add(row)
            Box.Controls.Add(caption)
            ItemLinks.AddHost(row)
        End Sub

        Public Property Text As String
            Get
                Return caption.Text
            End Get
            Set(value As String)
                caption.Text = value
            End Set
        End Property
    End Class

    ''' <summary>A page of the ribbon: a tab showing its groups side by side.</summary>
    Public Class RibbonPage
        Inherits Component
        Friend ReadOnly Page As New TabPage
        ReadOnly flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
        Public Property Name As String
        Public ReadOnly Property Groups As New NotifyingCollection(Of RibbonPageGroup)

        Public Sub New()
            Page.Controls.Add(flow)
            Groups.Added = Sub(g) flow.Controls.Add(g.Box)
        End Sub

        Public Property Text As String
            Get
                Return Page.Text
            End Get
            Set(value As String)
                Page.Text = value
            End Set
        End Property
    End Class

    Public Class RibbonQuickAccessToolbar
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    ''' <summary>The ribbon at the top of the form: the quick access toolbar over the tabs of its pages.</summary>
    Public Class RibbonControl
        Inherits Panel
        Implements ISupportInitialize
        ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}
        ReadOnly bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32, .WrapContents = False}
        Private mStyle As RibbonControlStyle
        Public ReadOnly Property Pages As New NotifyingCollection(Of RibbonPage)
        Public ReadOnly Property Items As New NotifyingCollection(Of BarItem)
        Public ReadOnly Property RepositoryItems As New NotifyingCollection(Of RepositoryItem)
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        ''' <summary>
        ''' Never shown; ShowExpandCollapseButton, ShowApplicationButton, AutoSizeItems, MaxItemId,
        ''' TransparentEditors and the image lists below are stored only.
        ''' </summary>
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public Property StatusBar As RibbonStatusBar
        Public Property ApplicationButtonDropDownControl As Object
        Public Property Images As Object
        Public Property LargeImages As Object
        Public Property AutoSizeItems As Boolean
        Public Property MaxItemId As Integer
        Public Property ShowApplicationButton As DefaultBoolean
        Public Property ShowExpandCollapseButton As DefaultBoolean
        Public Property ShowToolbarCustomizeItem As Boolean
        Public Property TransparentEditors As Boolean

        Public Sub New()
            Dock = DockStyle.Top
            ' The ribbon keeps a fixed height of 144, where DevExpress sizes the ribbon to its
            ' content.
            Height = 144
            Controls.Add(tabs)
            Controls.Add(bar)
            Toolbar.ItemLinks.AddHost(bar)
            Pages.Added = Sub(p) tabs.TabPages.Add(p.Page)
            RibbonStyle = RibbonControlStyle.Office2013
        End Sub

        Public Property SelectedPage As RibbonPage
            Get
                Return Pages.FirstOrDefault(Function(p) p.Page Is tabs.SelectedTab)
            End Get
            Set(value As RibbonPage)
                tabs.SelectedTab = value.Page
            End Set
        End Property

        ''' <summary>Each style gives the toolbar strip its own colour.</summary>
        Public Property RibbonStyle As RibbonControlStyle
            Get
                Return mStyle
            End Get
            Set(value As RibbonControlStyle)
                mStyle = value
                bar.BackColor = {SystemColors.Control, Color.LightSteelBlue, Color.Gainsboro, Color.White, Color.Silver}(value)
            End Set
        End Property

        ''' <summary>
        ''' BeginInit and EndInit do nothing here, so each property set by designer code takes
        ''' effect at once; DevExpress holds back layout between the two calls.
        ''' </summary>
        Private Sub DoBeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub DoEndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The status bar at the bottom of the form, showing its item links.</summary>
    Public Class RibbonStatusBar
        Inherits FlowLayoutPanel
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Ribbon As RibbonControl

        Public Sub New()
            Dock = DockStyle.Bottom
            Height = 28
            WrapContents = False
            ItemLinks.AddHost(Me)
        End Sub
    End Class

    ''' <summary>A form with a ribbon that takes the colours of the current skin.</summary>
    Public Class RibbonForm
        Inherits Form
        Public Property Ribbon As RibbonControl
        Public Property AllowFormGlass As DefaultBoolean
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub New()
            DevExpress.LookAndFeel.UserLookAndFeel.Default.Attach(Me)
        End Sub
    End Class

    ''' <summary>The application menu page; hidden (the ribbon shows no application button).</summary>
    Public Class BackstageViewControl
        Inherits Control
        Public Property ColorScheme As RibbonControlColorScheme
        Public ReadOnly Property Items As New NotifyingCollection(Of BackstageViewTabItem)
        Public Property Ribbon As RibbonControl
        Public Property SelectedTab As BackstageViewTabItem

        Public Sub New()
            Visible = False
        End Sub
    End Class

    Public Class BackstageViewClientControl
        Inherits Panel
    End Class

    Public Class BackstageViewTabItem
        Inherits Component
        Public Property Name As String
        Public Property Caption As String
        Public Property ContentControl As BackstageViewClientControl
        Public Property Selected As Boolean
    End Class

End Namespace
