''' <summary>
''' Asks for the Options password. OK (Enter) closes with DialogResult.OK and Cancel (Esc) with
''' DialogResult.Cancel; Password holds what was typed.
''' </summary>
Public Class FrmEnterPassword

    Public ReadOnly Property Password As String
        Get
            Return txtPassword.Text
        End Get
    End Property

End Class
