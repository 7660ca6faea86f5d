' Stand-in for DevExpress WinForms: XtraEditors (forms, buttons, labels, editors, containers) and their repository items,
' each built on its WinForms counterpart. Written from what the transcoder's forms use; looks are stored only.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Combo
        DropDown
    End Enum

    Public Class EditorButton
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Property Kind As ButtonPredefines
    End Class

    Public Enum BorderStyles
        [Default]
        NoBorder
        UltraFlat
    End Enum

    Public Enum PictureSizeMode
        Clip
        Stretch
    End Enum

    Public Class RadioGroupItem
        Friend Button As RadioButton
        Private mDescription As String

        Public Sub New(value As Object, description As String)
            Me.Value = value
            mDescription = description
        End Sub

        Public Property Value As Object

        Public Property Description As String
            Get
                Return mDescription
            End Get
            Set(value As String)
                mDescription = value
                If Button IsNot Nothing Then Button.Text = value
            End Set
        End Property
    End Class

    Public Class OpenLinkEventArgs
        Inherits EventArgs
        Public Sub New(editValue As Object)
            Me.EditValue = editValue
        End Sub
        Public Property EditValue As Object
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub OpenLinkEventHandler(sender As Object, e As OpenLinkEventArgs)

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>An editor's settings (its Properties), or a bar item's editor when it stands alone.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Friend Owner As Control

        Public Property Name As String
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property BorderStyle As BorderStyles
        Public Property AutoHeight As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property Caption As String
            Get
                ' With no owning editor, as when the item stands alone, reading or setting Caption
                ' fails here, whereas the DevExpress repository item keeps its own caption.
                Return Owner.Text
            End Get
            Set(value As String)
                Owner.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItem
        Public ReadOnly Property Buttons As New NotifyingCollection(Of EditorButton)
        Public Property PopupSizeable As Boolean
        Public Property AccessibleRole As AccessibleRole

        ''' <summary>The items of the combo box these settings belong to.</summary>
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                ' The items are the owning ComboBox's own list, so these settings have no items
                ' apart from an editor, unlike DevExpress, where the repository item holds its own
                ' item collection.
                Return CType(Owner, ComboBox).Items
            End Get
        End Property
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Private mSizeMode As PictureSizeMode
        Public Property ShowMenu As Boolean = True
        Public Property PictureInterpolationMode As Drawing2D.InterpolationMode

        Public Property SizeMode As PictureSizeMode
            Get
                Return mSizeMode
            End Get
            Set(value As PictureSizeMode)
                mSizeMode = value
                CType(Owner, PictureBox).SizeMode = If(value = PictureSizeMode.Stretch, PictureBoxSizeMode.StretchImage, PictureBoxSizeMode.Normal)
            End Set
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New NotifyingCollection(Of RadioGroupItem)
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem
        Public Property Maximum As Integer = 10
        Public Property AutoSize As Boolean = True
        Public ReadOnly Property LabelAppearance As New AppearanceObject
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum ImageLocation
        [Default]
        MiddleCenter
    End Enum

    Public Enum SplitFixedPanel
        None
        Panel1
        Panel2
    End Enum

    ''' <summary>A form that takes the colours of the current skin.</summary>
    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub New()
            DevExpress.LookAndFeel.UserLookAndFeel.Default.Attach(Me)
        End Sub
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class

    Public Class SimpleButton
        Inherits Button
        Private Shared ReadOnly Tips As New ToolTip
        Private mToolTip As String
        Public Property ImageLocation As ImageLocation
        Public Property ToolTipTitle As String
        Public Property ToolTipIconType As ToolTipIconType

        Public Property ToolTip As String
            Get
                Return mToolTip
            End Get
            Set(value As String)
                mToolTip = value
                Tips.SetToolTip(Me, value)
            End Set
        End Property
    End Class

    Public Class LabelControl
        Inherits Label
        Private mMode As LabelAutoSizeMode
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Shadows Property BorderStyle As BorderStyles

        ''' <summary>Horizontal: the label grows with its text; otherwise it keeps its size.</summary>
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return mMode
            End Get
            Set(value As LabelAutoSizeMode)
                mMode = value
                AutoSize = (value = LabelAutoSizeMode.Horizontal)
            End Set
        End Property
    End Class

    Public Class CheckEdit
        Inherits CheckBox
        Public ReadOnly Property Properties As New RepositoryItemCheckEdit With {.Owner = Me}
        Public Property MenuManager As Object
    End Class

    Public Class TextEdit
        Inherits TextBox
        Public ReadOnly Property Properties As New RepositoryItemTextEdit With {.Owner = Me}
        Public Property MenuManager As Object
    End Class

    Public Class ComboBoxEdit
        Inherits ComboBox
        Public ReadOnly Property Properties As New RepositoryItemComboBox With {.Owner = Me}
        Public Property MenuManager As Object

        Public Property EditValue As Object
            Get
                ' Reading EditValue always gives the shown text as a string, so a non-string
                ' object or Nothing set here does not come back as given, unlike DevExpress, where
                ' EditValue keeps the value itself.
                Return Text
            End Get
            Set(value As Object)
                Text = CStr(value)
            End Set
        End Property

        ''' <summary>The item the text is, -1 for a typed text of its own; setting it picks that item.</summary>
        Public Shadows Property SelectedIndex As Integer
            Get
                Return Items.IndexOf(Text)
            End Get
            Set(value As Integer)
                MyBase.SelectedIndex = value
                If value >= 0 Then Text = GetItemText(Items(value)) ' shown even when the index stays as it was
            End Set
        End Property
    End Class

    Public Class PictureEdit
        Inherits PictureBox
        Public ReadOnly Property Properties As New RepositoryItemPictureEdit With {.Owner = Me}
        Public Property MenuManager As Object
        Public Property ToolTip As String

        Public Property EditValue As Object
            Get
                Return Image
            End Get
            Set(value As Object)
                ' A byte array, which DevExpress accepts as a picture's EditValue, fails this cast
                ' here.
                Image = CType(value, Image)
            End Set
        End Property
    End Class

    ''' <summary>A column of radio buttons, one per item of Properties.Items.</summary>
    Public Class RadioGroup
        Inherits FlowLayoutPanel
        Public ReadOnly Property Properties As New RepositoryItemRadioGroup With {.Owner = Me}
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            FlowDirection = FlowDirection.TopDown
            WrapContents = False
            Properties.Items.Added = AddressOf AddButton
        End Sub

        Private Sub AddButton(item As RadioGroupItem)
            item.Button = New RadioButton With {.Text = item.Description, .AutoSize = True}
            AddHandler item.Button.CheckedChanged, Sub(s, e) If CType(s, RadioButton).Checked Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            Controls.Add(item.Button)
        End Sub

        Public Property SelectedIndex As Integer
            Get
                For i = 0 To Properties.Items.Count - 1
                    If Properties.Items(i).Button.Checked Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                ' A value of -1 fails on the item list here instead of leaving no button chosen,
                ' as it does in DevExpress.
                Properties.Items(value).Button.Checked = True
            End Set
        End Property
    End Class

    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Private Sub DoBeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub DoEndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Shows EditValue as a link; a click raises OpenLink.</summary>
    Public Class HyperLinkEdit
        Inherits LinkLabel
        Public ReadOnly Property Properties As New RepositoryItemHyperLinkEdit With {.Owner = Me}
        Public Event OpenLink As OpenLinkEventHandler

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = CStr(value)
            End Set
        End Property

        Protected Overrides Sub OnLinkClicked(e As LinkLabelLinkClickedEventArgs)
            MyBase.OnLinkClicked(e)
            ' Only the event is raised and Handled is never read, so nothing opens the link here,
            ' whereas DevExpress opens EditValue itself unless a handler sets Handled.
            RaiseEvent OpenLink(Me, New OpenLinkEventArgs(EditValue))
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public Property CaptionImage As Image

        Private Sub DoBeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub DoEndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private Sub DoBeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub DoEndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SplitGroupPanel
        Inherits Panel
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
    End Class

    ''' <summary>Two panels side by side (Horizontal) or one above the other, with a movable splitter.</summary>
    Public Class SplitContainerControl
        Inherits SplitContainer
        Implements ISupportInitialize
        Private mFixed As SplitFixedPanel
        Private mPending As Integer
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Shadows ReadOnly Property Panel1 As New SplitGroupPanel With {.Dock = DockStyle.Fill}
        Public Shadows ReadOnly Property Panel2 As New SplitGroupPanel With {.Dock = DockStyle.Fill}

        Public Sub New()
            MyBase.Panel1.Controls.Add(Panel1)
            MyBase.Panel2.Controls.Add(Panel2)
            FixedPanel = SplitFixedPanel.Panel1
        End Sub

        Public Property Horizontal As Boolean
            Get
                Return Orientation = Orientation.Vertical
            End Get
            Set(value As Boolean)
                Orientation = If(value, Orientation.Vertical, Orientation.Horizontal)
            End Set
        End Property

        Public Shadows Property FixedPanel As SplitFixedPanel
            Get
                Return mFixed
            End Get
            Set(value As SplitFixedPanel)
                mFixed = value
                MyBase.FixedPanel = CType(CInt(value), FixedPanel)
            End Set
        End Property

        ''' <summary>The size of the first panel; kept until the control is large enough to take it.</summary>
        Public Property SplitterPosition As Integer
            Get
                ' SplitterDistance always measures the first panel, while in DevExpress
                ' SplitterPosition measures the fixed panel, so the two differ when Panel2 is
                ' fixed.
                Return SplitterDistance
            End Get
            Set(value As Integer)
                mPending = value
                ApplyPosition()
            End Set
        End Property

        Private Sub ApplyPosition()
            If mPending > 0 AndAlso mPending < If(Horizontal, Width, Height) - SplitterWidth Then
                SplitterDistance = mPending
                mPending = 0
            End If
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            ApplyPosition()
        End Sub

        Private Sub DoBeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub DoEndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
