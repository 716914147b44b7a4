Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' The password-protected Options dialog: the password check the station screen's menu makes,
''' what OK saves and refuses, and the Security tab's password change.
''' </summary>
Public Class OptionsTests

    ''' <summary>
    ''' Gives the lowercase hex SHA-256 of the text's UTF-8 bytes, 64 characters; the tests store
    ''' and compare the Options password in this form through InstalledResourceCode.
    ''' </summary>
    Private Shared Function Sha256Hex(text As String) As String
        Using sha As SHA256 = SHA256.Create()
            Return String.Concat(sha.ComputeHash(Encoding.UTF8.GetBytes(text)).Select(Function(b) b.ToString("x2")))
        End Using
    End Function

    ''' <summary>Runs the test with the Options password "tent-pass" and puts the settings back.</summary>
    Private Shared Sub WithPassword(test As Action)
        ' Every setting the Options dialog can change is captured before the test, because OK and
        ' Set New Password write to the shared App.Configuration.
        Dim c As AppConfig = App.Configuration
        Dim saved = New With {c.InstalledResourceCode, c.StationName, c.CoreEndPointName, c.Assembly_Suffixes, c.VerboseLoggingEnabled}
        ' The dialog checks a typed password against this stored hash, so storing the hash of
        ' "tent-pass" is what makes that the right password.
        c.InstalledResourceCode = Sha256Hex("tent-pass")
        Try
            test()
        Finally
            c.InstalledResourceCode = saved.InstalledResourceCode
            c.StationName = saved.StationName
            c.CoreEndPointName = saved.CoreEndPointName
            c.Assembly_Suffixes = saved.Assembly_Suffixes
            c.VerboseLoggingEnabled = saved.VerboseLoggingEnabled
            ' Write puts the restored values back into the settings file as well, since OK in the
            ' test saves them there.
            c.Write()
        End Try
    End Sub

    ''' <summary>
    ''' The prompt is answered by a timer, so this has to be called before the click that shows the
    ''' prompt.
    ''' </summary>
    Private Shared Sub EnterPassword(password As String)
        WhenShown(Of FrmEnterPassword)(Sub(entry)
                                           entry.txtPassword.Text = password
                                           entry.btnOK.PerformClick()
                                       End Sub)
    End Sub

    <Fact>
    Public Sub OptionsOpenForTheRightPasswordAndOkSavesValidSettings()
        Using core As New TempCore
            ' WithPassword runs inside the TempCore, so its Finally first puts CoreEndPointName
            ' back to the temporary folder and TempCore's Dispose then restores the value from
            ' before the test.
            WithPassword(Sub()
                             RunUi(Sub()
                                       Using main As FrmMain = core.OpenMain()
                                           Dim messages As New List(Of String)
                                           Dim optionsOpened As Boolean = False
                                           ' This watcher would note and close an Options dialog.
                                           ' It must not fire for the wrong password, and it is
                                           ' disposed after the click so it cannot catch the
                                           ' dialog that opens later with the right one.
                                           Dim watcher = WhenShown(Of FrmOptions)(Sub(o)
                                                                                      optionsOpened = True
                                                                                      o.Close()
                                                                                  End Sub)
                                           ' Handlers are queued in the order the dialogs appear:
                                           ' the password prompt first, then the message box its
                                           ' refusal shows, and only then the menu click that
                                           ' starts them.
                                           EnterPassword("wrong")
                                           WhenMessageShown(Sub(caption, text) messages.Add(text))
                                           main.mnuOptions.PerformClick()
                                           watcher.Dispose()
                                           ' A wrong password gives this one message, and the
                                           ' Options dialog never opens.
                                           Assert.Equal({"Incorrect Password.  Please try again"}, messages)
                                           Assert.False(optionsOpened)

                                           Dim stationBefore As String = App.Configuration.StationName
                                           ' A path next to the Core folder that the test never
                                           ' creates, so the saved endpoint can be told apart from
                                           ' core.Folder.
                                           Dim otherCore As String = core.Folder & "-other"
                                           EnterPassword("tent-pass")
                                           WhenShown(Of FrmOptions)(Sub(o)
                                                                        ' Each refusal registers a fresh one-shot message
                                                                        ' handler, presses OK and checks that the station
                                                                        ' name in App.Configuration is unchanged, which
                                                                        ' shows OK saved nothing.
                                                                        Dim refuse = Sub()
                                                                                         WhenMessageShown(Sub(caption, text) messages.Add(caption & ": " & text))
                                                                                         o.btnOK.PerformClick()
                                                                                         Assert.Equal(stationBefore, App.Configuration.StationName)
                                                                                     End Sub
                                                                        ' An empty station name is the first refusal. The
                                                                        ' second, with a name filled in, is the suffix list
                                                                        ' "C1", which the rule in its message turns down,
                                                                        ' while "AT, BA" passes.
                                                                        o.txtStationName.Text = ""
                                                                        refuse()
                                                                        o.txtStationName.Text = "Tent 9"
                                                                        o.txtAssemblySuffixes.Text = "C1"
                                                                        refuse()
                                                                        o.txtAssemblySuffixes.Text = "AT, BA"
                                                                        o.txtCoreEndpointName.Text = otherCore
                                                                        ' Flipping the current value checks that OK saves
                                                                        ' the check box whichever way the setting was
                                                                        ' before.
                                                                        o.cbEnableVerboseLogging.Checked = Not App.Configuration.VerboseLoggingEnabled
                                                                        ' With every field valid, this OK saves the
                                                                        ' settings; the asserts after the menu click check
                                                                        ' each of them.
                                                                        o.btnOK.PerformClick()
                                                                    End Sub)
                                           ' Read before the click, since the handler above
                                           ' changes the setting only once the dialog is open.
                                           Dim verboseBefore As Boolean = App.Configuration.VerboseLoggingEnabled
                                           main.mnuOptions.PerformClick()

                                           ' Skip(1) drops the wrong-password message from the
                                           ' first half; the two refusals carry their caption
                                           ' because the refuse handler adds it.
                                           Assert.Equal({"Incomplete Entry: Station Name Must Be Entered",
                                                         "Incomplete Entry: All Suffixes Must Be Between Non-Digit Characters And Seperated By Commas"}, messages.Skip(1))
                                           Assert.Equal("Tent 9", App.Configuration.StationName)
                                           Assert.Equal("AT, BA", App.Configuration.Assembly_Suffixes)
                                           Assert.Equal(otherCore, App.Configuration.CoreEndPointName)
                                           Assert.Equal(Not verboseBefore, App.Configuration.VerboseLoggingEnabled)
                                           ' A fresh AppDomain finds the settings file, and its
                                           ' text shows that the new name reached disk, not only
                                           ' the in-memory configuration.
                                           Assert.Contains("key=""StationName"" value=""Tent 9""", File.ReadAllText(SettingsProbe.Fresh(Function(p) p.ConfigFile())))
                                           ' The station screen's label follows the saved name
                                           ' without being reopened.
                                           Assert.Equal("Tent 9", main.lblStationName.Text)
                                           main.Close()
                                       End Using
                                   End Sub)
                         End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SetNewPasswordNeedsTheCurrentOneAndTwoMatchingNewOnes()
        WithPassword(Sub()
                         RunUi(Sub()
                                   ' FrmOptions is built directly rather than through mnuOptions,
                                   ' so no station screen or password prompt is involved.
                                   Using o As New FrmOptions(False)
                                       o.Show()
                                       o.btnSecurity.PerformClick()
                                       Dim messages As New List(Of String)
                                       Dim setPassword = Sub(current As String, new1 As String, new2 As String)
                                                             o.txtCurrentPassword.Text = current
                                                             o.txtNewPassword1.Text = new1
                                                             o.txtNewPassword2.Text = new2
                                                             o.btnSetNewPassword.PerformClick()
                                                         End Sub
                                       ' WhenMessageShown handles one message box only, so it is
                                       ' registered again before each attempt that is expected to
                                       ' be refused.
                                       WhenMessageShown(Sub(caption, text) messages.Add(text))
                                       setPassword("wrong", "fresh", "fresh")
                                       WhenMessageShown(Sub(caption, text) messages.Add(text))
                                       setPassword("tent-pass", "fresh", "fresh2")
                                       ' The first attempt fails only on the current password, and
                                       ' the second only on the mismatch between the new ones.
                                       Assert.Equal({"Wrong Password", "New Passwords do not match"}, messages)
                                       ' Neither refusal changed the stored hash.
                                       Assert.Equal(Sha256Hex("tent-pass"), App.Configuration.InstalledResourceCode)

                                       ' No message handler is registered for this attempt, so it
                                       ' has to succeed without showing a message box.
                                       setPassword("tent-pass", "fresh", "fresh")
                                       ' The new password is stored as its SHA-256 hex, the same
                                       ' form WithPassword uses, and WithPassword's Finally puts
                                       ' the old hash back.
                                       Assert.Equal(Sha256Hex("fresh"), App.Configuration.InstalledResourceCode)
                                       ' A successful change empties the current-password box.
                                       Assert.Equal("", o.txtCurrentPassword.Text)
                                       o.Close()
                                   End Using
                               End Sub)
                     End Sub)
    End Sub

End Class
