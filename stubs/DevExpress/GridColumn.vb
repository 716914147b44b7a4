' Stand-in for DevExpress XtraGrid's GridColumn (not available here): one column of a grid view,
' bound to a data field by FieldName. The grid lays its columns out from these at the view's
' EndInit and whenever it is bound again.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Columns

    Public Class GridColumn
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public Property MinWidth As Integer = 20
        Public Property Name As String = ""
        ''' <summary>Header text. When empty the header shows FieldName.</summary>
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        ''' <summary>Only visible columns are shown. Hidden ones can still be read through the view.</summary>
        Public Property Visible As Boolean
        ''' <summary>Order among the visible columns. Columns below 0 come last.</summary>
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
    End Class

    ''' <summary>A view's columns.</summary>
    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)

        Public Sub AddRange(columns As GridColumn())
            For Each column As GridColumn In columns
                Add(column)
            Next
        End Sub

    End Class

End Namespace
