' Stand-in for DevExpress WinForms: DevExpress.Utils (appearance, image collections, tooltips) and DevExpress.Data.
' Written from what the transcoder's forms use; looks are stored, images and tooltips hold what is set.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
    End Enum

    Public Enum HorzAlignment
        [Default]
        ''' <summary>
        ''' Only Default and Center exist here; the DevExpress enumeration also has Near and Far.
        ''' </summary>
        Center
    End Enum

    Public Enum ToolTipIconType
        None
        Information
    End Enum

    ''' <summary>A list that tells its owner about each item added (the live controls follow it).</summary>
    Public Class NotifyingCollection(Of T)
        Inherits Collection(Of T)
        Friend Added As Action(Of T)

        Public Sub AddRange(items As T())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If Added IsNot Nothing Then Added(item)
        End Sub
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseImage As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property WordWrap As WordWrap
        Public Property HAlignment As HorzAlignment
    End Class

    ''' <summary>Look settings; stored only.</summary>
    Public Class AppearanceObject
        Public Property Font As Font
        Public Property BackColor As Color
        Public Property Image As Image
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    ''' <summary>The designer's serialized image list; holds its images.</summary>
    Public Class ImageCollectionStreamer
        Public ReadOnly Property Images As New List(Of Image)
    End Class

    Public Class ImageCollectionImages
        Inherits List(Of Image)
        ReadOnly keys As New Dictionary(Of Integer, String)

        Public Sub SetKeyName(index As Integer, name As String)
            keys(index) = name
        End Sub
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public Property ImageSize As New Size(16, 16)
        Public ReadOnly Property Images As New ImageCollectionImages

        Private mStream As ImageCollectionStreamer
        Public Property ImageStream As ImageCollectionStreamer
            Get
                Return mStream
            End Get
            Set(value As ImageCollectionStreamer)
                mStream = value
                If value IsNot Nothing Then Images.AddRange(value.Images)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BaseToolTipItem
        Public Property LeftIndent As Integer
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
        Public Property Text As String
        Public Property Image As Image
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)

        ''' <summary>The texts of its items, one a line (what the ribbon shows as tooltip).</summary>
        Friend Function ToText() As String
            Return String.Join(vbLf, Items.OfType(Of ToolTipItem).Select(Function(i) i.Text))
        End Function
    End Class

    ''' <summary>
    ''' This controller has no members and shows nothing in this stub, unlike DevExpress, where it
    ''' manages how and when tooltips appear for its controls.
    ''' </summary>
    Public Class ToolTipController
        Inherits Component
    End Class

End Namespace

Namespace DevExpress.Data

    ''' <summary>
    ''' These arguments carry no data in this stub; the DevExpress class gives the kind of change
    ''' and the row it concerns.
    ''' </summary>
    Public Class SelectionChangedEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub SelectionChangedEventHandler(sender As Object, e As SelectionChangedEventArgs)

End Namespace
