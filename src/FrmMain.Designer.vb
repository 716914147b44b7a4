<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.btnMenu = New System.Windows.Forms.Button()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuBarcode = New System.Windows.Forms.ToolStripMenuItem()
        Me.TagsSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTags = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.lblStationName = New System.Windows.Forms.Label()
        Me.lblCoreStatus = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.picDorreLio = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.gcTags = New DevExpress.XtraGrid.GridControl()
        Me.DsTagData1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsTagData1 = New DorreLio.ShippingTents.dsTagData()
        Me.gvTags = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.col_Id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJobNbr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAssembly = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colComponent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHeight = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWidth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMobileStation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colExpected = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblTotalItems = New System.Windows.Forms.Label()
        Me.lblExpectedScans = New System.Windows.Forms.Label()
        Me.colSuccess = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmsMenu.SuspendLayout()
        CType(Me.picDorreLio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTags, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTagData1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTagData1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTags, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnMenu
        '
        Me.btnMenu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMenu.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenu.Image = CType(resources.GetObject("btnMenu.Image"), System.Drawing.Image)
        Me.btnMenu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMenu.Location = New System.Drawing.Point(731, 658)
        Me.btnMenu.Margin = New System.Windows.Forms.Padding(4)
        Me.btnMenu.Name = "btnMenu"
        Me.btnMenu.Padding = New System.Windows.Forms.Padding(13, 0, 0, 0)
        Me.btnMenu.Size = New System.Drawing.Size(219, 90)
        Me.btnMenu.TabIndex = 159
        Me.btnMenu.Text = "Menu"
        Me.btnMenu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnMenu.UseVisualStyleBackColor = False
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(302, 40)
        Me.mnuExit.Text = "&Exit"
        '
        'OptionsSeparator
        '
        Me.OptionsSeparator.Name = "mnuSep1"
        Me.OptionsSeparator.Size = New System.Drawing.Size(299, 6)
        '
        'mnuOptions
        '
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(302, 40)
        Me.mnuOptions.Text = "Options Menu"
        '
        'cmsMenu
        '
        Me.cmsMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmsMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOptions, Me.OptionsSeparator, Me.mnuBarcode, Me.TagsSeparator, Me.mnuTags, Me.ExitSeparator, Me.mnuExit})
        Me.cmsMenu.Name = "cmsMenu"
        Me.cmsMenu.Size = New System.Drawing.Size(303, 182)
        '
        'mnuBarcode
        '
        Me.mnuBarcode.Name = "mnuBarcode"
        Me.mnuBarcode.Size = New System.Drawing.Size(302, 40)
        Me.mnuBarcode.Text = "Display Barcode"
        '
        'TagsSeparator
        '
        Me.TagsSeparator.Name = "mnuSep2"
        Me.TagsSeparator.Size = New System.Drawing.Size(299, 6)
        '
        'mnuTags
        '
        Me.mnuTags.Name = "mnuTags"
        Me.mnuTags.Size = New System.Drawing.Size(302, 40)
        Me.mnuTags.Text = "Tags Shipped"
        '
        'ExitSeparator
        '
        Me.ExitSeparator.Name = "mnuSep3"
        Me.ExitSeparator.Size = New System.Drawing.Size(299, 6)
        '
        'lblStationName
        '
        Me.lblStationName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStationName.BackColor = System.Drawing.SystemColors.Control
        Me.lblStationName.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStationName.Location = New System.Drawing.Point(216, 11)
        Me.lblStationName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStationName.Name = "lblStationName"
        Me.lblStationName.Size = New System.Drawing.Size(533, 68)
        Me.lblStationName.TabIndex = 163
        Me.lblStationName.Tag = ""
        Me.lblStationName.Text = "Mobile Stationsa"
        Me.lblStationName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCoreStatus
        '
        Me.lblCoreStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCoreStatus.BackColor = System.Drawing.Color.Red
        Me.lblCoreStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoreStatus.Location = New System.Drawing.Point(16, 672)
        Me.lblCoreStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCoreStatus.Name = "lblCoreStatus"
        Me.lblCoreStatus.Size = New System.Drawing.Size(184, 62)
        Me.lblCoreStatus.TabIndex = 166
        Me.lblCoreStatus.Tag = "Core Status: {0}"
        Me.lblCoreStatus.Text = "Core Status : Not Connected"
        Me.lblCoreStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(528, 658)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(195, 90)
        Me.btnClear.TabIndex = 167
        Me.btnClear.Text = "Clear Tags"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'picDorreLio
        '
        Me.picDorreLio.BackColor = System.Drawing.SystemColors.ControlText
        Me.picDorreLio.Image = My.Resources.Resources.LORVOTOR_Logo_White_Horz
        Me.picDorreLio.Location = New System.Drawing.Point(4, 5)
        Me.picDorreLio.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picDorreLio.Name = "picDorreLio"
        Me.picDorreLio.Size = New System.Drawing.Size(205, 89)
        Me.picDorreLio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDorreLio.TabIndex = 169
        Me.picDorreLio.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PictureBox2.Image = My.Resources.Resources.Apex_Logo_11_30_17_cmyk_MASTER
        Me.PictureBox2.Location = New System.Drawing.Point(755, 5)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(205, 89)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 168
        Me.PictureBox2.TabStop = False
        '
        'gcTags
        '
        Me.gcTags.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcTags.DataMember = "TagData"
        Me.gcTags.DataSource = Me.DsTagData1BindingSource
        '
        '
        '
        Me.gcTags.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.gcTags.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcTags.Location = New System.Drawing.Point(16, 175)
        Me.gcTags.MainView = Me.gvTags
        Me.gcTags.Margin = New System.Windows.Forms.Padding(4)
        Me.gcTags.Name = "gcTags"
        Me.gcTags.Size = New System.Drawing.Size(933, 476)
        Me.gcTags.TabIndex = 170
        Me.gcTags.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTags})
        '
        'DsTagData1BindingSource
        '
        Me.DsTagData1BindingSource.DataSource = Me.DsTagData1
        Me.DsTagData1BindingSource.Position = 0
        '
        'DsTagData1
        '
        Me.DsTagData1.DataSetName = "dsTagData"
        Me.DsTagData1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gvTags
        '
        Me.gvTags.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvTags.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvTags.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.col_Id, Me.colJobNbr, Me.colAssembly, Me.colComponent, Me.colType, Me.colHeight, Me.colWidth, Me.colMobileStation, Me.colExpected, Me.colSuccess})
        Me.gvTags.DetailHeight = 431
        Me.gvTags.GridControl = Me.gcTags
        Me.gvTags.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.gvTags.Name = "gvTags"
        Me.gvTags.OptionsBehavior.Editable = False
        Me.gvTags.OptionsEditForm.PopupEditFormWidth = 1067
        Me.gvTags.OptionsFind.AlwaysVisible = True
        Me.gvTags.OptionsFind.FindPanelLocation = DevExpress.XtraGrid.Views.Grid.GridFindPanelLocation.Panel
        Me.gvTags.OptionsMenu.EnableFooterMenu = False
        Me.gvTags.OptionsMenu.EnableGroupPanelMenu = False
        Me.gvTags.OptionsView.ColumnAutoWidth = False
        Me.gvTags.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvTags.OptionsView.ShowGroupPanel = False
        '
        'col_Id
        '
        Me.col_Id.AppearanceCell.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.col_Id.AppearanceCell.Options.UseFont = True
        Me.col_Id.FieldName = "_Id"
        Me.col_Id.MinWidth = 27
        Me.col_Id.Name = "col_Id"
        Me.col_Id.Width = 100
        '
        'colJobNbr
        '
        Me.colJobNbr.AppearanceCell.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colJobNbr.AppearanceCell.Options.UseFont = True
        Me.colJobNbr.AppearanceHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colJobNbr.AppearanceHeader.Options.UseFont = True
        Me.colJobNbr.Caption = "Job #"
        Me.colJobNbr.FieldName = "JobNbr"
        Me.colJobNbr.MinWidth = 27
        Me.colJobNbr.Name = "colJobNbr"
        Me.colJobNbr.Visible = True
        Me.colJobNbr.VisibleIndex = 0
        Me.colJobNbr.Width = 193
        '
        'colAssembly
        '
        Me.colAssembly.AppearanceCell.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colAssembly.AppearanceCell.Options.UseFont = True
        Me.colAssembly.AppearanceHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colAssembly.AppearanceHeader.Options.UseFont = True
        Me.colAssembly.Caption = "Assembly"
        Me.colAssembly.FieldName = "Assembly"
        Me.colAssembly.MinWidth = 25
        Me.colAssembly.Name = "colAssembly"
        Me.colAssembly.Visible = True
        Me.colAssembly.VisibleIndex = 1
        Me.colAssembly.Width = 132
        '
        'colComponent
        '
        Me.colComponent.AppearanceCell.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colComponent.AppearanceCell.Options.UseFont = True
        Me.colComponent.AppearanceHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colComponent.AppearanceHeader.Options.UseFont = True
        Me.colComponent.Caption = "Component"
        Me.colComponent.FieldName = "Component"
        Me.colComponent.MinWidth = 25
        Me.colComponent.Name = "colComponent"
        Me.colComponent.Visible = True
        Me.colComponent.VisibleIndex = 2
        Me.colComponent.Width = 139
        '
        'colType
        '
        Me.colType.AppearanceCell.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colType.AppearanceCell.Options.UseFont = True
        Me.colType.AppearanceHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colType.AppearanceHeader.Options.UseFont = True
        Me.colType.Caption = "Type"
        Me.colType.FieldName = "Type"
        Me.colType.MinWidth = 27
        Me.colType.Name = "colType"
        Me.colType.Visible = True
        Me.colType.VisibleIndex = 3
        Me.colType.Width = 156
        '
        'colHeight
        '
        Me.colHeight.AppearanceCell.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colHeight.AppearanceCell.Options.UseFont = True
        Me.colHeight.AppearanceCell.Options.UseTextOptions = True
        Me.colHeight.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colHeight.AppearanceHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colHeight.AppearanceHeader.Options.UseFont = True
        Me.colHeight.Caption = "Height"
        Me.colHeight.FieldName = "Height"
        Me.colHeight.MinWidth = 27
        Me.colHeight.Name = "colHeight"
        Me.colHeight.Visible = True
        Me.colHeight.VisibleIndex = 4
        Me.colHeight.Width = 193
        '
        'colWidth
        '
        Me.colWidth.AppearanceCell.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colWidth.AppearanceCell.Options.UseFont = True
        Me.colWidth.AppearanceCell.Options.UseTextOptions = True
        Me.colWidth.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colWidth.AppearanceHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colWidth.AppearanceHeader.Options.UseFont = True
        Me.colWidth.Caption = "Width"
        Me.colWidth.FieldName = "Width"
        Me.colWidth.MinWidth = 27
        Me.colWidth.Name = "colWidth"
        Me.colWidth.Visible = True
        Me.colWidth.VisibleIndex = 5
        Me.colWidth.Width = 177
        '
        'colMobileStation
        '
        Me.colMobileStation.AppearanceCell.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colMobileStation.AppearanceCell.Options.UseFont = True
        Me.colMobileStation.AppearanceHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colMobileStation.AppearanceHeader.Options.UseFont = True
        Me.colMobileStation.Caption = "Mobile Station"
        Me.colMobileStation.FieldName = "MobileStation"
        Me.colMobileStation.MinWidth = 27
        Me.colMobileStation.Name = "colMobileStation"
        Me.colMobileStation.Visible = True
        Me.colMobileStation.VisibleIndex = 6
        Me.colMobileStation.Width = 216
        '
        'colExpected
        '
        Me.colExpected.Caption = "Expected"
        Me.colExpected.FieldName = "Expected"
        Me.colExpected.MinWidth = 27
        Me.colExpected.Name = "colExpected"
        Me.colExpected.Width = 100
        '
        'lblTotalItems
        '
        Me.lblTotalItems.AutoSize = True
        Me.lblTotalItems.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalItems.Location = New System.Drawing.Point(21, 118)
        Me.lblTotalItems.Name = "lblTotalItems"
        Me.lblTotalItems.Size = New System.Drawing.Size(265, 38)
        Me.lblTotalItems.TabIndex = 184
        Me.lblTotalItems.Tag = "Scans Expected: {0}"
        Me.lblTotalItems.Text = "Scans Expected: 0"
        '
        'lblExpectedScans
        '
        Me.lblExpectedScans.AutoSize = True
        Me.lblExpectedScans.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblExpectedScans.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpectedScans.Location = New System.Drawing.Point(437, 118)
        Me.lblExpectedScans.Name = "lblExpectedScans"
        Me.lblExpectedScans.Size = New System.Drawing.Size(262, 38)
        Me.lblExpectedScans.TabIndex = 182
        Me.lblExpectedScans.Tag = "Total Items: {0}"
        Me.lblExpectedScans.Text = "Total Items: 0"
        '
        'colSuccess
        '
        Me.colSuccess.Caption = "Shipped Success"
        Me.colSuccess.FieldName = "ShippedSuccess"
        Me.colSuccess.MinWidth = 25
        Me.colSuccess.Name = "colSuccess"
        Me.colSuccess.Width = 94
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(965, 763)
        Me.Controls.Add(Me.lblTotalItems)
        Me.Controls.Add(Me.lblExpectedScans)
        Me.Controls.Add(Me.gcTags)
        Me.Controls.Add(Me.picDorreLio)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.lblCoreStatus)
        Me.Controls.Add(Me.btnMenu)
        Me.Controls.Add(Me.lblStationName)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmMain"
        Me.Text = "Shop Screen"
        Me.cmsMenu.ResumeLayout(False)
        CType(Me.picDorreLio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTags, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTagData1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTagData1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTags, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnMenu As Button
    Friend WithEvents mnuExit As ToolStripMenuItem
    Friend WithEvents OptionsSeparator As ToolStripSeparator
    Friend WithEvents mnuOptions As ToolStripMenuItem
    Friend WithEvents cmsMenu As ContextMenuStrip
    Friend WithEvents lblStationName As Label
    Friend WithEvents lblCoreStatus As Label
    Friend WithEvents btnClear As Button
    Friend WithEvents picDorreLio As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents gcTags As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvTags As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents col_Id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJobNbr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAssembly As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colComponent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHeight As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWidth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DsTagData1BindingSource As BindingSource
    Friend WithEvents DsTagData1 As dsTagData
    Friend WithEvents colMobileStation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExpected As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents mnuTags As ToolStripMenuItem
    Friend WithEvents TagsSeparator As ToolStripSeparator
    Friend WithEvents mnuBarcode As ToolStripMenuItem
    Friend WithEvents ExitSeparator As ToolStripSeparator
    Friend WithEvents lblTotalItems As Label
    Friend WithEvents lblExpectedScans As Label
    Friend WithEvents colSuccess As DevExpress.XtraGrid.Columns.GridColumn
End Class
