<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmReportDetail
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblTagId = New System.Windows.Forms.Label()
        Me.lblJobNbr = New System.Windows.Forms.Label()
        Me.lblAssembly = New System.Windows.Forms.Label()
        Me.lblComponent = New System.Windows.Forms.Label()
        Me.lblType = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblTagId
        '
        Me.lblTagId.Location = New System.Drawing.Point(12, 12)
        Me.lblTagId.Name = "lblTagId"
        Me.lblTagId.Size = New System.Drawing.Size(560, 35)
        '
        'lblJobNbr
        '
        Me.lblJobNbr.Location = New System.Drawing.Point(12, 52)
        Me.lblJobNbr.Name = "lblJobNbr"
        Me.lblJobNbr.Size = New System.Drawing.Size(560, 35)
        '
        'lblAssembly
        '
        Me.lblAssembly.Location = New System.Drawing.Point(12, 92)
        Me.lblAssembly.Name = "lblAssembly"
        Me.lblAssembly.Size = New System.Drawing.Size(560, 35)
        '
        'lblComponent
        '
        Me.lblComponent.Location = New System.Drawing.Point(12, 132)
        Me.lblComponent.Name = "lblComponent"
        Me.lblComponent.Size = New System.Drawing.Size(560, 35)
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(12, 172)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(560, 35)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(222, 217)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(140, 45)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'FrmReportDetail
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(584, 274)
        Me.Controls.Add(Me.lblTagId)
        Me.Controls.Add(Me.lblJobNbr)
        Me.Controls.Add(Me.lblAssembly)
        Me.Controls.Add(Me.lblComponent)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmReportDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tag Detail"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTagId As Label
    Friend WithEvents lblJobNbr As Label
    Friend WithEvents lblAssembly As Label
    Friend WithEvents lblComponent As Label
    Friend WithEvents lblType As Label
    Friend WithEvents btnClose As Button
End Class
