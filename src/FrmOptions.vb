' Implements an options dialog that edits application settings from App.Configuration, switches
' between option pages through a menu of buttons, and changes the stored password. Menu buttons
' and tab pages are paired purely by name, so "btnGeneral" pairs with "tabGeneral", and the
' current page is tracked in _CurrTabPage. On load the form builds a FormValidator over the
' General fields, and OK runs the validation checks before writing every edited setting back
' through App.Configuration.Write.
Imports RenleTro.Windows.Forms
Imports RenleTro.GlobalData
Imports RenleTro.Logger
Imports RenleTro
Imports RenleTro.Utility.Security
Imports CabineTRACK

Public Class FrmOptions

    ''' <summary>
    ''' Last page shown by ActivateTab, used to skip reselecting the page that is already showing.
    ''' </summary>
    Private _CurrTabPage As TabPage = Nothing
    Private ReadOnly ViewOnlyMode As Boolean = False
    Private ReadOnly oOnScreenKeyboard As OnScreenKeyboardButton = New OnScreenKeyboardButton
    Private MValidator As FormValidator

#Region "   Constructor & onLoad    "
    Public Sub New(ViewOnly As Boolean)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ViewOnlyMode = ViewOnly
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Me.lblVersion.Text = "Version Number: " + My.Application.Info.Version.ToString

        ' In view-only mode every tab page is disabled, so the settings can be seen but not
        ' edited.
        For Each p As TabPage In tbcPanels.TabPages
            p.Enabled = Not ViewOnlyMode
        Next

        ' The reset ensures the first ActivateTab call is not skipped. ActivateButton already
        ' selects the tab, so the following ActivateTab finds the same page and exits early.
        _CurrTabPage = Nothing
        ActivateButton(btnGeneral)
        ActivateTab(btnGeneral)

        MValidator = New FormValidator()
        AddHandler MValidator.MovingFocusToControl, AddressOf MValidator_MovingFocusToControl
        Validator_AddControls()
    End Sub
#End Region

#Region "   Private Methods"

    Private Sub Validator_AddControls()
        ' Setting Checked here raises CheckedChanged whenever the stored value differs from the
        ' designer value, so the file loggers are adjusted during load.
        cbEnableVerboseLogging.Checked = App.Configuration.VerboseLoggingEnabled
        MValidator.AddNotBlank(txtCoreEndpointName, App.Configuration.CoreEndPointName)
        MValidator.AddNotBlank(txtStationName, App.Configuration.StationName)
        ' The pattern accepts only letters, commas and spaces, and also accepts an empty entry.
        ' For example "AB, C" passes but "A1" fails.
        MValidator.AddCustomRegEx(txtAssemblySuffixes, App.Configuration.Assembly_Suffixes, "^[a-zA-Z, ]*$", False)
    End Sub


    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' Settings are written only after every check passes. On failure the dialog stays open on
        ' the offending field.
        If OptionsValidateAndSave() Then
            SaveOptions()
            DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' Nothing is written on Cancel, but a password change or a logging switch made earlier in
        ' this session has already taken effect.
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btnPanel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGeneral.Click, btnSecurity.Click
        Dim btn As System.Windows.Forms.Button = TryCast(sender, System.Windows.Forms.Button)
        ActivateButton(btn)
    End Sub

    Private Sub btnSetNewPassword_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSetNewPassword.Click
        ' The entered password is passed through EncryptStringSHA256 and compared with the stored
        ' InstalledResourceCode. The new value is written immediately, without waiting for OK.
        If EncryptStringSHA256(txtCurrentPassword.Text) = App.Configuration.InstalledResourceCode Then
            If txtNewPassword1.Text = txtNewPassword2.Text Then
                App.Configuration.InstalledResourceCode = EncryptStringSHA256(txtNewPassword1.Text)
                App.Configuration.Write()
                txtCurrentPassword.Text = Nothing
                txtNewPassword1.Text = Nothing
                txtNewPassword2.Text = Nothing
                Exit Sub
            End If
            BigMessageBox.Show("New Passwords do not match", "Security", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        BigMessageBox.Show("Wrong Password", "Security", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
    End Sub

    Public Sub MValidator_MovingFocusToControl(ByVal Ctrl As Control)
        ' If the control is nested inside another container on its page, TryCast yields Nothing
        ' and the page is left unchanged.
        ActivateTab(TryCast(Ctrl.Parent, TabPage), Nothing)
    End Sub

    Private Sub ActivateTab(ByVal button As Button)
        If button IsNot Nothing Then
            ' Substring(3) strips the "btn" prefix, so btnSecurity maps to tabSecurity. A button
            ' name shorter than three characters throws here.
            Dim page As TabPage = TryCast(FindControl(tbcPanels, "tab" & button.Name.Substring(3)), TabPage)
            ActivateTab(page, button)
        End If
    End Sub

    Private Sub ActivateTab(ByVal page As TabPage, ByVal button As Button)
        ' A missing page is ignored, and so is the page that is already current.
        If page Is Nothing OrElse page.Equals(_CurrTabPage) Then Exit Sub

        tbcPanels.SelectedTab = page

        _CurrTabPage = page

        'We might get here from the main screen which only knows about
        'the tab passed in. For other calls we know about both tab and
        'button, so don't waste cycles looking when we already have the
        'button passed in
        If button Is Nothing Then
            button = FindButtonByPanelWithinTableLayoutPanel(tlpMenu, GetButtonName(page))
        End If

        If button IsNot Nothing Then
            lblOptionName.Text = button.Text & " Options"
        Else
            ' This fallback label is used when no menu button matches the page name.
            lblOptionName.Text = "Key & Mortice Options"
        End If
    End Sub

    Private Sub cbEnableVerboseLogging_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbEnableVerboseLogging.CheckedChanged
        ' The logger at the opposite level is swapped out each time the box changes, so the change
        ' applies at once even if the dialog is later cancelled.
        If cbEnableVerboseLogging.Checked = True Then
            cbEnableVerboseLogging.ImageIndex = 0
            AppLogger.Add(New FileLogger(RenleTro.Logger.LogLevel.Debug))
            AppLogger.Remove(New FileLogger(RenleTro.Logger.LogLevel.Info))
        Else
            cbEnableVerboseLogging.ImageIndex = 1
            AppLogger.Add(New FileLogger(RenleTro.Logger.LogLevel.Info))
            AppLogger.Remove(New FileLogger(RenleTro.Logger.LogLevel.Debug))
        End If

    End Sub

    ''' <summary>
    ''' The checks run in a fixed order and stop at the first failure, so only one message is shown
    ''' at a time.
    ''' </summary>
    Private Function OptionsValidateAndSave() As Boolean
        If Not MValidator.IsControlValid(txtCoreEndpointName) Then
            RenleTro.Windows.Forms.BigMessageBox.Show("Endpoint Must Be Entered", "Incomplete Entry", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ' All three fields sit on the General page, so that page is brought forward before
            ' focus moves to the field.
            Me.tbcPanels.SelectedTab = tbcPanels.TabPages("tabGeneral")
            txtCoreEndpointName.Select()
            Return False
        End If

        If Not MValidator.IsControlValid(txtStationName) Then
            RenleTro.Windows.Forms.BigMessageBox.Show("Station Name Must Be Entered", "Incomplete Entry", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Me.tbcPanels.SelectedTab = tbcPanels.TabPages("tabGeneral")
            txtStationName.Select()
            Return False
        End If

        If Not MValidator.IsControlValid(txtAssemblySuffixes) Then
            RenleTro.Windows.Forms.BigMessageBox.Show("All Suffixes Must Be Between Non-Digit Characters And Seperated By Commas", "Incomplete Entry", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Me.tbcPanels.SelectedTab = tbcPanels.TabPages("tabGeneral")
            txtAssemblySuffixes.Select()
            Return False
        End If


        Return True

    End Function

    Private Sub SaveOptions()
        App.Configuration.CoreEndPointName = txtCoreEndpointName.Text
        App.Configuration.StationName = txtStationName.Text
        App.Configuration.VerboseLoggingEnabled = cbEnableVerboseLogging.Checked
        App.Configuration.Assembly_Suffixes = txtAssemblySuffixes.Text
        App.Configuration.Write()
    End Sub

    Private Function FindButtonByPanelWithinTableLayoutPanel(ByVal panel As TableLayoutPanel, ByVal name As String) As Button
        If panel Is Nothing Then Return Nothing
        Return TryCast(FindControl(panel, name), Button)
    End Function

    ''' <summary>
    ''' The search is depth-first: direct children are checked before any nested container. It
    ''' returns Nothing when no control has the name.
    ''' </summary>
    Private Function FindControl(ByVal parent As Control, ByVal name As String) As Control
        For Each Ctrl As Control In parent.Controls
            If Ctrl.Name = name Then
                Return Ctrl
            End If
        Next
        For Each Ctrl As Control In parent.Controls
            Dim ctrlMatchControl As Control = FindControl(Ctrl, name)
            If ctrlMatchControl IsNot Nothing Then
                Return ctrlMatchControl
            End If
        Next
        Return Nothing
    End Function

    Private Function GetButtonName(ByVal page As TabPage) As String
        ' Substring(3) removes the "tab" prefix, so tabGeneral becomes btnGeneral.
        Return "btn" & page.Name.Substring(3)
    End Function

    Private Sub ActivateButton(ByVal button As Button)
        ' Each control in tlpMenu is cast to Button, so any other kind of control placed there
        ' throws.
        For Each btn As Button In tlpMenu.Controls
            btn.BackColor = SystemColors.Control
        Next
        If button IsNot Nothing Then
            ' The chosen button is highlighted, then its matching page is shown.
            button.BackColor = Color.LightGreen
            ActivateTab(button)
        End If
    End Sub

#End Region


End Class
