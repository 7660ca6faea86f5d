' Stand-in for DevExpress WinForms: XtraGrid. The GridControl is a DataGridView showing the bound list, with a column
' per property of its items; the GridView works on it (selection, rows, columns) and passes on its events.
' Written from what the transcoder's forms use; options are stored and applied at EndInit.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits DataGridView
        Implements ISupportInitialize
        Private mView As BaseView
        Private mSource As Object
        Public ReadOnly Property ViewCollection As New NotifyingCollection(Of BaseView)
        Public Property MenuManager As Object

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            [ReadOnly] = True
            RowHeadersVisible = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = True
            BindingContext = New BindingContext
        End Sub

        Public Property MainView As BaseView
            Get
                Return mView
            End Get
            Set(value As BaseView)
                mView = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property

        ''' <summary>The list shown; a column is made for each property of its items.</summary>
        Public Shadows Property DataSource As Object
            Get
                Return mSource
            End Get
            Set(value As Object)
                mSource = value
                Columns.Clear()
                For Each p As PropertyDescriptor In ListBindingHelper.GetListItemProperties(value)
                    Columns.Add(New DataGridViewTextBoxColumn With {.Name = p.Name, .DataPropertyName = p.Name, .HeaderText = p.DisplayName})
                Next
                MyBase.DataSource = value
            End Set
        End Property

        Private ReadOnly Property View As GridView
            Get
                Return TryCast(mView, GridView)
            End Get
        End Property

        Protected Overrides Sub OnSelectionChanged(e As EventArgs)
            MyBase.OnSelectionChanged(e)
            If View IsNot Nothing Then View.OnSelectionChanged()
        End Sub

        Protected Overrides Sub OnCellMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseClick(e)
            If View IsNot Nothing AndAlso e.RowIndex >= 0 Then View.OnRowClick(New RowClickEventArgs(e, e.RowIndex))
        End Sub

        Private Sub DoBeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub DoEndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ShowFilterPanelMode
        [Default]
        Never
    End Enum

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property GridControl As GridControl

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class RowClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(e As MouseEventArgs, rowHandle As Integer)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Delegate Sub RowClickEventHandler(sender As Object, e As RowClickEventArgs)

    Public Class GridOptionsBehavior
        Public Property AllowAddRows As DefaultBoolean
        Public Property AllowDeleteRows As DefaultBoolean
        Public Property Editable As Boolean = True
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean
        Public Property EnableFooterMenu As Boolean
        Public Property EnableGroupPanelMenu As Boolean
        Public Property ShowAutoFilterRowItem As Boolean
        Public Property ShowDateTimeGroupIntervalItems As Boolean
        Public Property ShowGroupSortSummaryItems As Boolean
        Public Property ShowSplitItem As Boolean
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean
        Public Property MultiSelect As Boolean
    End Class

    Public Class GridOptionsView
        Public Property AutoCalcPreviewLineCount As Boolean
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
        Public Property ShowGroupPanel As Boolean
    End Class

    ''' <summary>The rows of the grid control: row n is item n of the bound list.</summary>
    Public Class GridView
        Inherits BaseView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public Event SelectionChanged As DevExpress.Data.SelectionChangedEventHandler
        Public Event RowClick As RowClickEventHandler

        Public ReadOnly Property Columns As New GridColumnCollection(Me)

        Private ReadOnly Property List As IList
            Get
                Return CType(ListBindingHelper.GetList(GridControl.DataSource), IList)
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return GridControl.Rows.Count
            End Get
        End Property

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GridControl.SelectedRows.Count
            End Get
        End Property

        Public Sub SelectAll()
            GridControl.SelectAll()
        End Sub

        Public Sub SelectRow(rowHandle As Integer)
            GridControl.Rows(rowHandle).Selected = True
        End Sub

        Public Sub UnselectRow(rowHandle As Integer)
            GridControl.Rows(rowHandle).Selected = False
        End Sub

        ''' <summary>The selected row numbers, lowest first.</summary>
        Public Function GetSelectedRows() As Integer()
            Return GridControl.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index).OrderBy(Function(i) i).ToArray()
        End Function

        ''' <summary>The list item shown in the row, or Nothing when there is no such row.</summary>
        Public Function GetRow(rowHandle As Integer) As Object
            If rowHandle < 0 OrElse rowHandle >= List.Count Then Return Nothing
            Return List(rowHandle)
        End Function

        Public Sub DeleteSelectedRows()
            For Each i In GetSelectedRows().Reverse()
                List.RemoveAt(i)
            Next
        End Sub

        Public Sub RefreshData()
            ' Control.Refresh only repaints the grid, unlike DevExpress RefreshData, which rereads
            ' the bound list; changes the list does not report through binding notifications stay
            ' unseen here.
            GridControl.Refresh()
        End Sub

        Public Sub BestFitColumns()
            GridControl.AutoResizeColumns()
        End Sub

        Public Overrides Sub EndInit()
            GridControl.MultiSelect = OptionsSelection.MultiSelect
            GridControl.ReadOnly = Not OptionsBehavior.Editable
            GridControl.AllowUserToOrderColumns = OptionsCustomization.AllowColumnMoving
        End Sub

        ' The DataGridView also reports a selection while it resets to a changed list; the view
        ' reports one only when its rows and the list agree.
        Friend Sub OnSelectionChanged()
            If List IsNot Nothing AndAlso GridControl.Rows.Count <> List.Count Then Return
            RaiseEvent SelectionChanged(Me, New DevExpress.Data.SelectionChangedEventArgs)
        End Sub

        Friend Sub OnRowClick(e As RowClickEventArgs)
            RaiseEvent RowClick(Me, e)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>A column of the grid control.</summary>
    Public Class GridColumn
        ReadOnly col As DataGridViewColumn
        Friend Sub New(col As DataGridViewColumn)
            Me.col = col
        End Sub

        Public Property Caption As String
            Get
                Return col.HeaderText
            End Get
            Set(value As String)
                col.HeaderText = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return col.Width
            End Get
            Set(value As Integer)
                col.Width = value
            End Set
        End Property
    End Class

    Public Class GridColumnCollection
        ReadOnly view As GridView
        Friend Sub New(view As GridView)
            Me.view = view
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As GridColumn
            Get
                Return New GridColumn(view.GridControl.Columns(index))
            End Get
        End Property
    End Class

End Namespace
