' Stand-in for DevExpress XtraGrid's GridControl (not available here): a DataGridView bound
' through DataSource and DataMember that shows its MainView (a GridView): the view's visible
' columns in VisibleIndex order with their captions, widths, fonts and formats, whole rows
' selected one at a time, no sorting and no user-added rows. It raises the view's RowStyle
' for each row it draws and RowClick for each row clicked.
Imports System.Collections
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    ''' <summary>The grid's navigator bar. Only its margin is kept.</summary>
    Public Class ControlNavigator
        Public Property Margin As Padding
    End Class

    Public Class GridControl
        Inherits DataGridView

        ''' <summary>The handle given for no row.</summary>
        Friend Const InvalidRowHandle As Integer = Integer.MinValue

        Private _mainView As BaseView
        ' RowStyle results of the rows drawn in the current paint, by row index.
        Private ReadOnly _rowStyles As New Dictionary(Of Integer, RowStyleEventArgs)

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        End Sub

        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator
        Public ReadOnly Property ViewCollection As New List(Of BaseView)

        ''' <summary>The view the grid shows. Setting it links the view to this grid.</summary>
        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                If value Is _mainView Then Return
                _mainView = value
                If value Is Nothing Then
                    Columns.Clear()
                Else
                    value.GridControl = Me
                    value.LayoutChanged()
                End If
            End Set
        End Property

        Private _dataSource As Object
        Private _dataMember As String = ""

        ''' <summary>
        ''' The bound source. While DataMember can't be resolved in it (such as a BindingSource with
        ''' no DataSource yet) the grid shows no rows.
        ''' </summary>
        Public Shadows Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Bind()
            End Set
        End Property

        Public Shadows Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                Bind()
            End Set
        End Property

        Private Sub Bind()
            Dim source As Object = _dataSource
            If source IsNot Nothing Then
                Try
                    ListBindingHelper.GetList(source, _dataMember)
                Catch ex As ArgumentException
                    source = Nothing
                End Try
            End If
            ' Setting the DataGridView's DataSource clears its DataMember, so the member follows.
            MyBase.DataSource = source
            If source IsNot Nothing Then MyBase.DataMember = _dataMember
        End Sub

        ''' <summary>The bound list, the same one the grid shows, or Nothing when unbound.</summary>
        Friend Function DataList() As IList
            If MyBase.DataSource Is Nothing Then Return Nothing
            If BindingContext IsNot Nothing Then
                Dim manager As CurrencyManager = TryCast(BindingContext(MyBase.DataSource, MyBase.DataMember), CurrencyManager)
                If manager IsNot Nothing Then Return manager.List
            End If
            ' Not on a form yet: the same rows, read straight from the data source.
            Return TryCast(ListBindingHelper.GetList(MyBase.DataSource, MyBase.DataMember), IList)
        End Function

        ''' <summary>The current row's index, or InvalidRowHandle. Setting it selects that row only.</summary>
        Friend Property FocusedRowIndex As Integer
            Get
                If CurrentCellAddress.Y >= 0 Then Return CurrentCellAddress.Y
                If SelectedRows.Count > 0 Then Return SelectedRows(0).Index
                Return InvalidRowHandle
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Rows.Count Then
                    CurrentCell = Nothing
                    ClearSelection()
                    Return
                End If
                Dim firstColumn As DataGridViewColumn = Columns.Cast(Of DataGridViewColumn)().
                    Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).FirstOrDefault()
                If firstColumn IsNot Nothing Then CurrentCell = Rows(value).Cells(firstColumn.Index)
                ClearSelection()
                Rows(value).Selected = True
            End Set
        End Property

        ''' <summary>
        ''' Lays out the shown columns from the main view's visible columns and applies the view's
        ''' options. Called when the view or the binding changes and at the view's EndInit.
        ''' </summary>
        Friend Sub BuildColumns()
            Dim view As GridView = TryCast(_mainView, GridView)
            If view Is Nothing Then Return

            ' Widths are set while nothing sizes the columns, then the view's sizing is applied.
            AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            Columns.Clear()
            Dim shown As IEnumerable(Of GridColumn) = view.Columns.Where(Function(c) c.Visible).
                OrderBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex))
            For Each gridColumn As GridColumn In shown
                Columns.Add(NewColumn(gridColumn))
            Next

            [ReadOnly] = Not view.OptionsBehavior.Editable
            AutoSizeColumnsMode = If(view.OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            If view.Appearance.HeaderPanel.Options.UseFont AndAlso view.Appearance.HeaderPanel.Font IsNot Nothing Then
                ColumnHeadersDefaultCellStyle.Font = view.Appearance.HeaderPanel.Font
            End If

            ' Rows are view.RowHeight high, or high enough for the largest cell font.
            Dim height As Integer = view.RowHeight
            If height <= 0 Then
                height = Font.Height
                For Each column As DataGridViewColumn In Columns
                    If column.DefaultCellStyle.Font IsNot Nothing Then height = Math.Max(height, column.DefaultCellStyle.Font.Height)
                Next
                height += 9
            End If
            RowTemplate.Height = height
            For Each row As DataGridViewRow In Rows
                row.Height = height
            Next
        End Sub

        Private Shared Function NewColumn(gridColumn As GridColumn) As DataGridViewColumn
            Dim column As New DataGridViewTextBoxColumn()
            column.Name = gridColumn.Name
            column.DataPropertyName = gridColumn.FieldName
            column.HeaderText = If(String.IsNullOrEmpty(gridColumn.Caption), gridColumn.FieldName, gridColumn.Caption)
            column.SortMode = DataGridViewColumnSortMode.NotSortable
            column.MinimumWidth = Math.Max(2, gridColumn.MinWidth)
            column.Width = Math.Max(column.MinimumWidth, gridColumn.Width)

            Dim cell As AppearanceObject = gridColumn.AppearanceCell
            If cell.Options.UseFont AndAlso cell.Font IsNot Nothing Then column.DefaultCellStyle.Font = cell.Font
            If cell.Options.UseTextOptions Then
                Select Case cell.TextOptions.HAlignment
                    Case HorzAlignment.Near
                        column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    Case HorzAlignment.Center
                        column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Case HorzAlignment.Far
                        column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End Select
            End If
            If Not String.IsNullOrEmpty(gridColumn.DisplayFormat.FormatString) Then
                column.DefaultCellStyle.Format = gridColumn.DisplayFormat.FormatString
            End If

            Dim header As AppearanceObject = gridColumn.AppearanceHeader
            If header.Options.UseFont AndAlso header.Font IsNot Nothing Then column.HeaderCell.Style.Font = header.Font
            Return column
        End Function

        ''' <summary>Brings the rows up to date with the bound list when they differ, then redraws.</summary>
        Friend Sub RefreshRows()
            Dim list As IList = DataList()
            If list IsNot Nothing AndAlso list.Count <> Rows.Count AndAlso BindingContext IsNot Nothing Then
                DirectCast(BindingContext(MyBase.DataSource, MyBase.DataMember), CurrencyManager).Refresh()
            End If
            Invalidate()
        End Sub

        Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
            MyBase.OnDataSourceChanged(e)
            ViewLayoutChanged()
        End Sub

        Protected Overrides Sub OnDataMemberChanged(e As EventArgs)
            MyBase.OnDataMemberChanged(e)
            ViewLayoutChanged()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If Columns.Count = 0 Then ViewLayoutChanged()
        End Sub

        Private Sub ViewLayoutChanged()
            If _mainView IsNot Nothing Then _mainView.LayoutChanged()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            _rowStyles.Clear()
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub OnRowPrePaint(e As DataGridViewRowPrePaintEventArgs)
            Dim view As GridView = TryCast(_mainView, GridView)
            If view IsNot Nothing Then _rowStyles(e.RowIndex) = view.RaiseRowStyle(e.RowIndex)
            MyBase.OnRowPrePaint(e)
        End Sub

        ''' <summary>Colours the cell with its row's RowStyle colour.</summary>
        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            Dim view As GridView = TryCast(_mainView, GridView)
            If view Is Nothing OrElse e.RowIndex < 0 OrElse e.CellStyle Is Nothing Then Return

            Dim style As RowStyleEventArgs = Nothing
            If Not _rowStyles.TryGetValue(e.RowIndex, style) Then style = view.RaiseRowStyle(e.RowIndex)
            Dim color As Color = style.Appearance.BackColor
            ' An empty or transparent colour leaves the row as it is.
            If color.A = 0 Then Return
            e.CellStyle.BackColor = color
            If style.HighPriority Then
                e.CellStyle.SelectionBackColor = color
                e.CellStyle.SelectionForeColor = e.CellStyle.ForeColor
            End If
        End Sub

        Protected Overrides Sub OnCellMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseClick(e)
            Dim view As GridView = TryCast(_mainView, GridView)
            If view IsNot Nothing AndAlso e.RowIndex >= 0 Then view.RaiseRowClick(e.RowIndex)
        End Sub

    End Class

End Namespace
