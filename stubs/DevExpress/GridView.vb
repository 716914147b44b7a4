' Stand-in for DevExpress XtraGrid's GridView (not available here): the grid's main view. It
' holds the columns and options that GridControl shows, and reads and writes the bound rows by
' row handle. A row handle is the row's position in the bound list, which is also its position
' on screen, since the grid can't be sorted.
Imports System.Collections
Imports System.ComponentModel
Imports System.Data
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum GridFindPanelLocation
        [Default]
        Panel
        GroupPanel
    End Enum

    Public Delegate Sub RowStyleEventHandler(sender As Object, e As RowStyleEventArgs)
    Public Delegate Sub RowClickEventHandler(sender As Object, e As RowClickEventArgs)

    ''' <summary>
    ''' Raised for each row as it is drawn. Appearance.BackColor colours the row. With
    ''' HighPriority the colour also shows while the row is selected.
    ''' </summary>
    Public Class RowStyleEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property HighPriority As Boolean
    End Class

    Public Class RowClickEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub

        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
    End Class

    Public Class GridOptionsBehavior
        ''' <summary>False makes the grid read-only.</summary>
        Public Property Editable As Boolean = True
    End Class

    Public Class GridOptionsEditForm
        Public Property PopupEditFormWidth As Integer = 500
    End Class

    Public Class GridOptionsFind
        Public Property AlwaysVisible As Boolean
        Public Property FindPanelLocation As GridFindPanelLocation = GridFindPanelLocation.Default
    End Class

    Public Class GridOptionsMenu
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
    End Class

    Public Class GridOptionsView
        ''' <summary>True stretches the columns to fill the grid's width.</summary>
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowGroupPanel As Boolean = True
    End Class

    Public Class GridView
        Inherits BaseView

        Public Event RowStyle As RowStyleEventHandler
        Public Event RowClick As RowClickEventHandler

        Public ReadOnly Property Columns As New GridColumnCollection
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsEditForm As New GridOptionsEditForm
        Public ReadOnly Property OptionsFind As New GridOptionsFind
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public Property DetailHeight As Integer = 350
        ''' <summary>Row height in pixels. 0 or less fits the rows to the cell fonts.</summary>
        Public Property RowHeight As Integer = -1
        Public Property HorzScrollVisibility As ScrollVisibility = ScrollVisibility.Auto

        ''' <summary>The number of rows in the bound list.</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Dim list As IList = DataList()
                Return If(list Is Nothing, 0, list.Count)
            End Get
        End Property

        ''' <summary>
        ''' The handle of the current row, negative when there is none. Setting it makes that row
        ''' the current and only selected row.
        ''' </summary>
        Public Property FocusedRowHandle As Integer
            Get
                If GridControl Is Nothing Then Return Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
                Return GridControl.FocusedRowIndex
            End Get
            Set(value As Integer)
                If GridControl IsNot Nothing Then GridControl.FocusedRowIndex = value
            End Set
        End Property

        ''' <summary>The row's data item (a DataRowView for a DataSet), or Nothing.</summary>
        Public Function GetRow(rowHandle As Integer) As Object
            Dim list As IList = DataList()
            If list Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= list.Count Then Return Nothing
            Return list(rowHandle)
        End Function

        ''' <summary>The field's value as the data row holds it (DBNull for a null), or Nothing.</summary>
        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim row As Object = GetRow(rowHandle)
            Dim field As PropertyDescriptor = FindField(row, fieldName)
            If field Is Nothing Then Return Nothing
            Return field.GetValue(row)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim row As Object = GetRow(rowHandle)
            Dim field As PropertyDescriptor = FindField(row, fieldName)
            If field IsNot Nothing Then field.SetValue(row, value)
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            SetRowCellValue(rowHandle, column.FieldName, value)
        End Sub

        ''' <summary>The first row handle whose field equals the value, or a negative handle.</summary>
        Public Function LocateByValue(fieldName As String, value As Object) As Integer
            For rowHandle As Integer = 0 To RowCount - 1
                If SameValue(GetRowCellValue(rowHandle, fieldName), value) Then Return rowHandle
            Next
            Return Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
        End Function

        ''' <summary>Deletes the row from the data source (DataRowView.Delete for a DataSet).</summary>
        Public Sub DeleteRow(rowHandle As Integer)
            Dim row As Object = GetRow(rowHandle)
            If row Is Nothing Then Return
            If TypeOf row Is DataRowView Then
                DirectCast(row, DataRowView).Delete()
            Else
                DataList().RemoveAt(rowHandle)
            End If
        End Sub

        ''' <summary>Brings the shown rows up to date with the data and redraws them.</summary>
        Public Sub RefreshData()
            If GridControl IsNot Nothing Then GridControl.RefreshRows()
        End Sub

        ''' <summary>The selected rows' handles; the focused row's when no row is selected.</summary>
        Public Function GetSelectedRows() As Integer()
            If GridControl Is Nothing Then Return New Integer() {}
            Dim rowHandles As List(Of Integer) = GridControl.SelectedRows.Cast(Of DataGridViewRow)().
                Select(Function(row) row.Index).OrderBy(Function(index) index).ToList()
            If rowHandles.Count = 0 AndAlso FocusedRowHandle >= 0 Then rowHandles.Add(FocusedRowHandle)
            Return rowHandles.ToArray()
        End Function

        Friend Function RaiseRowStyle(rowHandle As Integer) As RowStyleEventArgs
            Dim e As New RowStyleEventArgs(rowHandle)
            RaiseEvent RowStyle(Me, e)
            Return e
        End Function

        Friend Sub RaiseRowClick(rowHandle As Integer)
            RaiseEvent RowClick(Me, New RowClickEventArgs(rowHandle))
        End Sub

        Private Function DataList() As IList
            If GridControl Is Nothing Then Return Nothing
            Return GridControl.DataList()
        End Function

        Private Shared Function FindField(row As Object, fieldName As String) As PropertyDescriptor
            If row Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Return TypeDescriptor.GetProperties(row).Find(fieldName, True)
        End Function

        ''' <summary>Compares as the data holds it: the value is converted to the field's type first.</summary>
        Private Shared Function SameValue(fieldValue As Object, value As Object) As Boolean
            Dim fieldIsNull As Boolean = fieldValue Is Nothing OrElse TypeOf fieldValue Is DBNull
            Dim valueIsNull As Boolean = value Is Nothing OrElse TypeOf value Is DBNull
            If fieldIsNull OrElse valueIsNull Then Return fieldIsNull AndAlso valueIsNull
            If fieldValue.Equals(value) Then Return True
            Try
                Return fieldValue.Equals(Convert.ChangeType(value, fieldValue.GetType(), CultureInfo.InvariantCulture))
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                Return False
            End Try
        End Function

    End Class

End Namespace
