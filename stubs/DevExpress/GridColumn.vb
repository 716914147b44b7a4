' Stand-in for DevExpress XtraGrid's GridColumn (not available here): one column of a grid view,
' bound to a data field by FieldName. Changing its layout (caption, field, visibility, order,
' width) makes the grid lay out its columns again.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns

    Public Class GridColumn

        Private _caption As String = ""
        Private _fieldName As String = ""
        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75

        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public Property MinWidth As Integer = 20
        Public Property Name As String = ""

        ''' <summary>The view whose Columns hold this column.</summary>
        Friend Property View As BaseView

        ''' <summary>Header text. When empty the header shows FieldName.</summary>
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Changed()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = value
                Changed()
            End Set
        End Property

        ''' <summary>Only visible columns are shown. Hidden ones can still be read through the view.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        ''' <summary>Order among the visible columns. Columns below 0 come last.</summary>
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        Private Sub Changed()
            If View IsNot Nothing Then View.LayoutChanged()
        End Sub

    End Class

    ''' <summary>A view's columns. Adding or removing one lays the grid's columns out again.</summary>
    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)

        Private ReadOnly _view As BaseView

        Friend Sub New(view As BaseView)
            _view = view
        End Sub

        Public Sub AddRange(columns As GridColumn())
            For Each column As GridColumn In columns
                column.View = _view
                Items.Add(column)
            Next
            _view.LayoutChanged()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = _view
            MyBase.InsertItem(index, item)
            _view.LayoutChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            _view.LayoutChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each column As GridColumn In Me
                column.View = Nothing
            Next
            MyBase.ClearItems()
            _view.LayoutChanged()
        End Sub

    End Class

End Namespace
