''' <summary>
''' Shows the name the Core authenticated as a Code 128 barcode, with the text under it. With no
''' text (not yet authenticated) no barcode is drawn.
''' </summary>
Public Class FrmDisplayBarcode

    Public Sub New(BarcodeText As String)
        ' This call is required by the designer.
        InitializeComponent()

        lblBarcodeText.Text = BarcodeText
        If Not String.IsNullOrEmpty(BarcodeText) Then
            Dim writer As New ZXing.BarcodeWriter With {.Format = ZXing.BarcodeFormat.CODE_128}
            writer.Options.Width = picBarcode.Width
            writer.Options.Height = picBarcode.Height
            ' Mono draws nothing for a 24-bit image the size of the box, as the writer makes: its
            ' 32-bit copy is drawn.
            picBarcode.Image = New Bitmap(writer.Write(BarcodeText))
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
