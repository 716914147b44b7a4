Imports RenleTro.DorreLio.Core

''' <summary>
''' Tag Detail: shows the tag, job, assembly, component and type of the report row FrmReport
''' hands in.
''' </summary>
Public Class FrmReportDetail

    Public Sub New(CoreCtrl As CoreClientControl, TagId As String, JobNbr As String, AssemblyName As String, Component As String, TagType As String)
        ' This call is required by the designer.
        InitializeComponent()

        lblTagId.Text = "Tag: " & TagId
        lblJobNbr.Text = "Job #: " & JobNbr
        lblAssembly.Text = "Assembly: " & AssemblyName
        lblComponent.Text = "Component: " & Component
        lblType.Text = "Type: " & TagType
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
