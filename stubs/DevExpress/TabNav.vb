' Stand-in for DevExpress WinForms: XtraTab (a TabControl) and XtraNavBar (groups of clickable links), built on WinForms.
' Written from what the transcoder's forms use.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraTab

    Public Class XtraTabPage
        Inherits TabPage
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        ''' <summary>
        ''' Only stored here, so the tabs keep the plain WinForms look; in DevExpress this name
        ''' picks the paint style of the tabs.
        ''' </summary>
        Public Property PaintStyleName As String

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return CType(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Private Sub DoBeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub DoEndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraNavBar

    Public Class NavBarLinkEventArgs
        Inherits EventArgs
        Public Sub New(link As NavBarItemLink)
            Me.Link = link
        End Sub
        Public ReadOnly Property Link As NavBarItemLink
    End Class

    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)

    Public Class NavPaneOptions
        Public Property ExpandedWidth As Integer
    End Class

    ''' <summary>A column of groups: each a bold caption over the links of its items.</summary>
    Public Class NavBarControl
        Inherits FlowLayoutPanel
        Implements ISupportInitialize
        Public ReadOnly Property Groups As New NotifyingCollection(Of NavBarGroup)
        Public ReadOnly Property Items As New NotifyingCollection(Of NavBarItem)
        ''' <summary>
        ''' Only stored here, so setting it changes nothing on screen; in DevExpress it chooses
        ''' which group the bar shows as active.
        ''' </summary>
        Public Property ActiveGroup As NavBarGroup
        Public ReadOnly Property OptionsNavPane As New NavPaneOptions

        Public Sub New()
            FlowDirection = FlowDirection.TopDown
            WrapContents = False
            AutoScroll = True
            Groups.Added = Sub(g)
                               g.Nav = Me
                               Controls.Add(g.Panel)
                           End Sub
        End Sub

        Private Sub DoBeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub DoEndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class NavBarGroup
        Inherits Component
        Friend Nav As NavBarControl
        Friend ReadOnly Panel As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoSize = True, .Padding = New Padding(0, 0, 0, 8)}
        ReadOnly header As New Label With {.AutoSize = True}
        Public Property Name As String
        Public Property Tag As Object
        ''' <summary>
        ''' Only stored here, so a group's links stay shown whether this is true or false; in
        ''' DevExpress a group that is not expanded hides its links.
        ''' </summary>
        Public Property Expanded As Boolean
        Public Property LargeImage As Image
        Public Property SmallImage As Image
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ItemLinks As New NotifyingCollection(Of NavBarItemLink)

        Public Sub New()
            header.Font = New Font(header.Font, FontStyle.Bold)
            Panel.Controls.Add(header)
            ItemLinks.Added = AddressOf AddLink
        End Sub

        Public Property Caption As String
            Get
                Return header.Text
            End Get
            Set(value As String)
                header.Text = value
            End Set
        End Property

        ''' <summary>Adds a new item to the bar and a link to it in this group.</summary>
        Public Function AddItem() As NavBarItemLink
            Dim link As New NavBarItemLink(New NavBarItem)
            If Nav IsNot Nothing Then Nav.Items.Add(link.Item)
            ItemLinks.Add(link)
            Return link
        End Function

        Private Sub AddLink(link As NavBarItemLink)
            Dim lbl As New LinkLabel With {.Text = link.Item.Caption, .AutoSize = True}
            link.Item.Labels.Add(lbl)
            AddHandler lbl.LinkClicked, Sub() link.Item.Click(link)
            Panel.Controls.Add(lbl)
        End Sub
    End Class

    Public Class NavBarItem
        Inherits Component
        Friend ReadOnly Labels As New List(Of LinkLabel)
        Private mCaption As String
        Public Property Name As String
        Public Property Tag As Object
        Public Property LargeImage As Image
        Public Property SmallImage As Image
        Public Event LinkClicked As NavBarLinkEventHandler

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                For Each l In Labels
                    l.Text = value
                Next
            End Set
        End Property

        Friend Sub Click(link As NavBarItemLink)
            RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(link))
        End Sub
    End Class

    Public Class NavBarItemLink
        Public Sub New(item As NavBarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As NavBarItem
    End Class

End Namespace
