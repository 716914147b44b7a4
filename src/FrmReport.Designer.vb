<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmReport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReport))
        btnTagDetail = New Button()
        btnClose = New Button()
        DsTagDataBindingSource = New BindingSource(components)
        gcReportList = New DevExpress.XtraGrid.GridControl()
        gvReportList = New DevExpress.XtraGrid.Views.Grid.GridView()
        col_Id = New DevExpress.XtraGrid.Columns.GridColumn()
        colAssembly = New DevExpress.XtraGrid.Columns.GridColumn()
        colComponent = New DevExpress.XtraGrid.Columns.GridColumn()
        colType = New DevExpress.XtraGrid.Columns.GridColumn()
        colHeight = New DevExpress.XtraGrid.Columns.GridColumn()
        colWidth = New DevExpress.XtraGrid.Columns.GridColumn()
        colLastSeen = New DevExpress.XtraGrid.Columns.GridColumn()
        colTimestamp = New DevExpress.XtraGrid.Columns.GridColumn()
        colShippedSuccess = New DevExpress.XtraGrid.Columns.GridColumn()
        txtJobNum = New TextBox()
        btnSearch = New Button()
        btnClearScreen = New Button()
        lblJobNum = New Label()
        CType(DsTagDataBindingSource, ComponentModel.ISupportInitialize).BeginInit()
        CType(gcReportList, ComponentModel.ISupportInitialize).BeginInit()
        CType(gvReportList, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' btnTagDetail
        ' 
        btnTagDetail.Font = New Font("Segoe UI", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnTagDetail.Location = New Point(529, 55)
        btnTagDetail.Margin = New Padding(3, 2, 3, 2)
        btnTagDetail.Name = "btnTagDetail"
        btnTagDetail.Size = New Size(212, 38)
        btnTagDetail.TabIndex = 186
        btnTagDetail.Text = "Tag Detail"
        btnTagDetail.UseVisualStyleBackColor = True
        ' 
        ' btnClose
        ' 
        btnClose.Font = New Font("Segoe UI", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnClose.Location = New Point(775, 12)
        btnClose.Margin = New Padding(3, 2, 3, 2)
        btnClose.Name = "btnClose"
        btnClose.Size = New Size(212, 38)
        btnClose.TabIndex = 183
        btnClose.Text = "Exit"
        btnClose.UseVisualStyleBackColor = True
        ' 
        ' gcReportList
        ' 
        gcReportList.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        gcReportList.DataMember = "TagData"
        gcReportList.DataSource = DsTagDataBindingSource
        gcReportList.EmbeddedNavigator.Margin = New Padding(4)
        gcReportList.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        gcReportList.Location = New Point(14, 104)
        gcReportList.MainView = gvReportList
        gcReportList.Margin = New Padding(4)
        gcReportList.Name = "gcReportList"
        gcReportList.Size = New Size(972, 678)
        gcReportList.TabIndex = 182
        gcReportList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvReportList})
        ' 
        ' gvReportList
        ' 
        gvReportList.Appearance.HeaderPanel.Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        gvReportList.Appearance.HeaderPanel.Options.UseFont = True
        gvReportList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {col_Id, colAssembly, colComponent, colType, colHeight, colWidth, colLastSeen, colTimestamp, colShippedSuccess})
        gvReportList.DetailHeight = 431
        gvReportList.GridControl = gcReportList
        gvReportList.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        gvReportList.Name = "gvReportList"
        gvReportList.OptionsBehavior.Editable = False
        gvReportList.OptionsEditForm.PopupEditFormWidth = 1067
        gvReportList.OptionsFind.AlwaysVisible = True
        gvReportList.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.GroupPanel
        gvReportList.OptionsMenu.EnableFooterMenu = False
        gvReportList.OptionsMenu.EnableGroupPanelMenu = False
        gvReportList.OptionsView.ColumnAutoWidth = False
        gvReportList.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        gvReportList.OptionsView.ShowGroupPanel = False
        gvReportList.RowHeight = 31
        ' 
        ' col_Id
        ' 
        col_Id.AppearanceCell.Font = New Font("Arial", 12F)
        col_Id.AppearanceCell.Options.UseFont = True
        col_Id.FieldName = "_Id"
        col_Id.MinWidth = 27
        col_Id.Name = "col_Id"
        col_Id.Width = 100
        ' 
        ' colAssembly
        ' 
        colAssembly.AppearanceCell.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colAssembly.AppearanceCell.Options.UseFont = True
        colAssembly.AppearanceHeader.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colAssembly.AppearanceHeader.Options.UseFont = True
        colAssembly.Caption = "Assembly"
        colAssembly.FieldName = "Assembly"
        colAssembly.MinWidth = 25
        colAssembly.Name = "colAssembly"
        colAssembly.Visible = True
        colAssembly.VisibleIndex = 0
        colAssembly.Width = 101
        ' 
        ' colComponent
        ' 
        colComponent.AppearanceCell.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colComponent.AppearanceCell.Options.UseFont = True
        colComponent.AppearanceHeader.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colComponent.AppearanceHeader.Options.UseFont = True
        colComponent.Caption = "Component"
        colComponent.FieldName = "Component"
        colComponent.MinWidth = 25
        colComponent.Name = "colComponent"
        colComponent.Visible = True
        colComponent.VisibleIndex = 1
        colComponent.Width = 121
        ' 
        ' colType
        ' 
        colType.AppearanceCell.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colType.AppearanceCell.Options.UseFont = True
        colType.AppearanceHeader.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colType.AppearanceHeader.Options.UseFont = True
        colType.Caption = "Type"
        colType.FieldName = "Type"
        colType.MinWidth = 27
        colType.Name = "colType"
        colType.Visible = True
        colType.VisibleIndex = 2
        colType.Width = 117
        ' 
        ' colHeight
        ' 
        colHeight.AppearanceCell.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colHeight.AppearanceCell.Options.UseFont = True
        colHeight.AppearanceCell.Options.UseTextOptions = True
        colHeight.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colHeight.AppearanceHeader.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colHeight.AppearanceHeader.Options.UseFont = True
        colHeight.Caption = "Height"
        colHeight.FieldName = "Height"
        colHeight.MinWidth = 27
        colHeight.Name = "colHeight"
        colHeight.Visible = True
        colHeight.VisibleIndex = 3
        colHeight.Width = 102
        ' 
        ' colWidth
        ' 
        colWidth.AppearanceCell.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colWidth.AppearanceCell.Options.UseFont = True
        colWidth.AppearanceCell.Options.UseTextOptions = True
        colWidth.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colWidth.AppearanceHeader.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colWidth.AppearanceHeader.Options.UseFont = True
        colWidth.Caption = "Width"
        colWidth.FieldName = "Width"
        colWidth.MinWidth = 27
        colWidth.Name = "colWidth"
        colWidth.Visible = True
        colWidth.VisibleIndex = 4
        colWidth.Width = 102
        ' 
        ' colLastSeen
        ' 
        colLastSeen.AppearanceCell.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colLastSeen.AppearanceCell.Options.UseFont = True
        colLastSeen.AppearanceHeader.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colLastSeen.AppearanceHeader.Options.UseFont = True
        colLastSeen.Caption = "Last Seen Station"
        colLastSeen.FieldName = "LastSeen"
        colLastSeen.MinWidth = 27
        colLastSeen.Name = "colLastSeen"
        colLastSeen.Visible = True
        colLastSeen.VisibleIndex = 5
        colLastSeen.Width = 173
        ' 
        ' colTimestamp
        ' 
        colTimestamp.AppearanceCell.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colTimestamp.AppearanceCell.Options.UseFont = True
        colTimestamp.AppearanceHeader.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colTimestamp.AppearanceHeader.Options.UseFont = True
        colTimestamp.Caption = "Timestamp"
        colTimestamp.DisplayFormat.FormatString = "g"
        colTimestamp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colTimestamp.FieldName = "Timestamp"
        colTimestamp.MinWidth = 27
        colTimestamp.Name = "colTimestamp"
        colTimestamp.Visible = True
        colTimestamp.VisibleIndex = 6
        colTimestamp.Width = 183
        ' 
        ' colShippedSuccess
        ' 
        colShippedSuccess.AppearanceCell.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colShippedSuccess.AppearanceCell.Options.UseFont = True
        colShippedSuccess.AppearanceHeader.Font = New Font("Arial", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        colShippedSuccess.AppearanceHeader.Options.UseFont = True
        colShippedSuccess.Caption = "Shipped Confirmation"
        colShippedSuccess.FieldName = "ShippedSuccess"
        colShippedSuccess.MinWidth = 27
        colShippedSuccess.Name = "colShippedSuccess"
        colShippedSuccess.Visible = True
        colShippedSuccess.VisibleIndex = 7
        colShippedSuccess.Width = 167
        ' 
        ' txtJobNum
        ' 
        txtJobNum.Font = New Font("Segoe UI", 21.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtJobNum.Location = New Point(152, 36)
        txtJobNum.Margin = New Padding(3, 2, 3, 2)
        txtJobNum.MaxLength = 20
        txtJobNum.Name = "txtJobNum"
        txtJobNum.Size = New Size(329, 40)
        txtJobNum.TabIndex = 181
        ' 
        ' btnSearch
        ' 
        btnSearch.Font = New Font("Segoe UI", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnSearch.Location = New Point(529, 13)
        btnSearch.Margin = New Padding(3, 2, 3, 2)
        btnSearch.Name = "btnSearch"
        btnSearch.Size = New Size(212, 38)
        btnSearch.TabIndex = 184
        btnSearch.Text = "Search"
        btnSearch.UseVisualStyleBackColor = True
        ' 
        ' btnClearScreen
        ' 
        btnClearScreen.Font = New Font("Segoe UI", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        btnClearScreen.Location = New Point(775, 55)
        btnClearScreen.Margin = New Padding(3, 2, 3, 2)
        btnClearScreen.Name = "btnClearScreen"
        btnClearScreen.Size = New Size(212, 38)
        btnClearScreen.TabIndex = 185
        btnClearScreen.Text = "Clear"
        btnClearScreen.UseVisualStyleBackColor = True
        ' 
        ' lblJobNum
        ' 
        lblJobNum.AutoSize = True
        lblJobNum.Font = New Font("Segoe UI", 21.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblJobNum.Location = New Point(52, 39)
        lblJobNum.Name = "lblJobNum"
        lblJobNum.Size = New Size(94, 33)
        lblJobNum.TabIndex = 180
        lblJobNum.Text = "Job #:"
        ' 
        ' FrmReport
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1001, 794)
        Controls.Add(btnTagDetail)
        Controls.Add(btnClose)
        Controls.Add(gcReportList)
        Controls.Add(txtJobNum)
        Controls.Add(btnSearch)
        Controls.Add(btnClearScreen)
        Controls.Add(lblJobNum)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "FrmReport"
        Text = "Report"
        CType(DsTagDataBindingSource, ComponentModel.ISupportInitialize).EndInit()
        CType(gcReportList, ComponentModel.ISupportInitialize).EndInit()
        CType(gvReportList, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents btnTagDetail As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents DsTagDataBindingSource As BindingSource
    Friend WithEvents gcReportList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvReportList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents col_Id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAssembly As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colComponent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHeight As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWidth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastSeen As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTimestamp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colShippedSuccess As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtJobNum As TextBox
    Friend WithEvents btnSearch As Button
    Friend WithEvents btnClearScreen As Button
    Friend WithEvents lblJobNum As Label
End Class
