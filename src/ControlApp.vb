' Runs the Windows Forms program through the Visual Basic application framework, keeping the one
' instance in a shared field that Main sets before calling Run. Run calls OnInitialize, which
' names the thread and pins the process to one processor, then creates FrmMain as the main form;
' the app ends when that form closes. Shared helpers close a splash screen from any thread, report
' process bitness and make a form borderless and maximized.
Imports Microsoft.VisualBasic.ApplicationServices

Friend Class ControlApp
    Inherits WindowsFormsApplicationBase

    Friend Const VERSION = "YOUR_KEY_HERE"
    ''' <summary>
    ''' Nothing until Main runs, so GetInstance and CloseSplashScreen need Main to have run first.
    ''' </summary>
    Private Shared appInstance As ControlApp
    <STAThread>
    Public Shared Sub Main(args As String())
        appInstance = New ControlApp()
        appInstance.Run(args)
    End Sub
    Public Shared Function GetInstance() As ControlApp
        Return appInstance
    End Function
    Public Sub New()
        MyBase.New(AuthenticationMode.Windows)
        EnableVisualStyles = True
        ' A second launch by the same user is handed to the running instance instead of starting
        ' anew.
        IsSingleInstance = True 'one instance per user
        SaveMySettingsOnExit = True 'application and user settings persist
        ShutDownStyle = ShutdownMode.AfterMainFormCloses
    End Sub

    ''' <summary>
    ''' Closes the splash screen, switching to its thread when needed.
    ''' </summary>
    Public Shared Sub CloseSplashScreen()
        Try
            If (appInstance.MainForm Is Nothing OrElse Not appInstance.MainForm.IsHandleCreated) Then
                ' Only warns; the splash screen is still closed afterwards.
                MessageBox.Show("m.MainForm was already closed Or never opened?")
            End If

            If (appInstance.SplashScreen IsNot Nothing) Then
                If appInstance.SplashScreen.InvokeRequired Then
                    ' Re-runs this method on the splash screen's own thread, where InvokeRequired
                    ' is False and the Else branch closes it.
                    appInstance.SplashScreen.Invoke(New MethodInvoker(AddressOf CloseSplashScreen))
                Else
                    appInstance.SplashScreen.Close()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Exception from EndVBSApplication: " + ex.Message)

        End Try

    End Sub

    Public Shared Function Is64BitProcess() As Boolean
        ' IntPtr is 8 bytes in a 64-bit process and 4 in a 32-bit one.
        Return (IntPtr.Size = 8)
    End Function

    Public Shared Sub ConfigureFullScreenForm(frm As Form)
        frm.AutoScaleMode = AutoScaleMode.None
        frm.FormBorderStyle = FormBorderStyle.None
        frm.ControlBox = False
        frm.MaximizeBox = False
        frm.MinimizeBox = False
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.WindowState = FormWindowState.Maximized
    End Sub

    Protected Overrides Sub OnCreateMainForm()
        System.Windows.Forms.Application.EnableVisualStyles()
        Me.MainForm = New FrmMain
    End Sub

    ''' <summary>
    ''' Left empty so no splash screen form is created here.
    ''' </summary>
    Protected Overrides Sub OnCreateSplashScreen()
    End Sub

    Protected Overrides Function OnInitialize(commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
        System.Threading.Thread.CurrentThread.Name = "Shipping Tents Command Line App"

        ' The mask 1 sets only bit 0, so every thread runs on the first logical processor.
        System.Diagnostics.Process.GetCurrentProcess().ProcessorAffinity = New System.IntPtr(1)

        Return MyBase.OnInitialize(commandLineArgs)
    End Function

    Protected Overrides Function OnStartup(eventArgs As StartupEventArgs) As Boolean
        Return MyBase.OnStartup(eventArgs)
    End Function

    ' Local methods, or other event handlers go here.
    ' These will override the default behaviors, such as debug 
    ' prompts and unhandled exception processing

    Protected Overrides Function OnUnhandledException(e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) As Boolean

        MessageBox.Show("Exception occured: " & e.Exception.Message, "Action Required", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return MyBase.OnUnhandledException(e)
    End Function

End Class
