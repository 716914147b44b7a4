' Stand-in for the RenleTro Windows Forms library (not available here): a message box, a form
' validator for the options form, and the on-screen keyboard button. Inside this namespace
' "Windows.Forms" means RenleTro.Windows.Forms, so framework types are written in full.
Imports System.Text.RegularExpressions

Namespace RenleTro.Windows.Forms

    ''' <summary>Shows a plain message box.</summary>
    Public NotInheritable Class BigMessageBox

        Private Sub New()
        End Sub

        Public Shared Function Show(ByVal text As String, ByVal caption As String,
                                    ByVal buttons As System.Windows.Forms.MessageBoxButtons,
                                    ByVal icon As System.Windows.Forms.MessageBoxIcon,
                                    ByVal defaultButton As System.Windows.Forms.MessageBoxDefaultButton) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String,
                                    ByVal buttons As System.Windows.Forms.MessageBoxButtons,
                                    ByVal icon As System.Windows.Forms.MessageBoxIcon,
                                    ByVal defaultButton As System.Windows.Forms.MessageBoxDefaultButton,
                                    ByVal options As System.Windows.Forms.MessageBoxOptions) As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.MessageBox.Show(text, caption, buttons, icon, defaultButton, options)
        End Function
    End Class

    ''' <summary>
    ''' Keeps one rule per control. Adding a rule also puts the current setting into the control's
    ''' Text. A control that fails its check raises MovingFocusToControl.
    ''' </summary>
    Public Class FormValidator

        Private Class Rule
            Public Pattern As String
            Public Required As Boolean
        End Class

        Private ReadOnly m_Rules As New Dictionary(Of System.Windows.Forms.Control, Rule)

        ''' <summary>Raised for a control that fails its check, so the form can show it.</summary>
        Public Event MovingFocusToControl(ByVal Ctrl As System.Windows.Forms.Control)

        Public Sub New()
        End Sub

        ''' <summary>Shows the value in the control, which must not be left blank.</summary>
        Public Sub AddNotBlank(ByVal ctrl As System.Windows.Forms.Control, ByVal value As String)
            ctrl.Text = value
            m_Rules(ctrl) = New Rule With {.Pattern = Nothing, .Required = True}
        End Sub

        ''' <summary>
        ''' Shows the value in the control, whose text must match the pattern. When required is
        ''' True it must also not be blank.
        ''' </summary>
        Public Sub AddCustomRegEx(ByVal ctrl As System.Windows.Forms.Control, ByVal value As String, ByVal pattern As String, ByVal required As Boolean)
            ctrl.Text = value
            m_Rules(ctrl) = New Rule With {.Pattern = pattern, .Required = required}
        End Sub

        ''' <summary>Checks the control's current text against its rule. A control with no rule is valid.</summary>
        Public Function IsControlValid(ByVal ctrl As System.Windows.Forms.Control) As Boolean
            Dim r As Rule = Nothing
            If ctrl Is Nothing OrElse Not m_Rules.TryGetValue(ctrl, r) Then Return True

            Dim text As String = If(ctrl.Text, "")
            Dim valid As Boolean = True
            If r.Required AndAlso String.IsNullOrWhiteSpace(text) Then valid = False
            If valid AndAlso r.Pattern IsNot Nothing AndAlso Not Regex.IsMatch(text, r.Pattern) Then valid = False

            If Not valid Then RaiseEvent MovingFocusToControl(ctrl)
            Return valid
        End Function
    End Class

    ''' <summary>A plain button standing in for the on-screen keyboard button.</summary>
    Public Class OnScreenKeyboardButton
        Inherits System.Windows.Forms.Button
    End Class

End Namespace
