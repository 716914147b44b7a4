' Stand-in for DevExpress XtraGrid's BaseView (not available here): the base of a grid's views.
' It links the view to its GridControl and holds the layout back while the designer
' initializes it (ISupportInitialize), then has the grid lay out its columns at EndInit.
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ScrollVisibility
        Auto
        Always
    End Enum

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _gridControl As Global.DevExpress.XtraGrid.GridControl
        Private _initializing As Boolean

        Public Property Name As String = ""

        ''' <summary>
        ''' The grid that shows this view. Setting it links the two: a grid with no MainView
        ''' takes this view as its MainView.
        ''' </summary>
        Public Property GridControl As Global.DevExpress.XtraGrid.GridControl
            Get
                Return _gridControl
            End Get
            Set(value As Global.DevExpress.XtraGrid.GridControl)
                If value Is _gridControl Then Return
                _gridControl = value
                If value IsNot Nothing AndAlso value.MainView Is Nothing Then value.MainView = Me
                LayoutChanged()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            LayoutChanged()
        End Sub

        ''' <summary>Has the grid lay out its columns again, unless the view is being initialized.</summary>
        Friend Sub LayoutChanged()
            If _initializing OrElse _gridControl Is Nothing OrElse _gridControl.MainView IsNot Me Then Return
            _gridControl.BuildColumns()
        End Sub

    End Class

End Namespace
