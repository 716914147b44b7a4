Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test's forms on a thread of their own and answers the program's modal dialogs from a
''' Windows Forms timer, so no test waits on a dialog.
''' </summary>
Friend Module UiHelpers

    ' The first failure inside a dialog handler on this thread.
    <ThreadStatic> Private dialogFailure As Exception

    ''' <summary>Runs the action on a new STA thread and rethrows what it, or a dialog handler, throws.</summary>
    Friend Sub RunUi(action As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(Sub()
                                     Try
                                         action()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                     If dialogFailure IsNot Nothing Then failure = dialogFailure
                                 End Sub) With {.IsBackground = True}
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        If Not worker.Join(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The forms did not finish.")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Pumps messages until the condition holds; False after the timeout.</summary>
    Friend Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > deadline Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Runs the handler once a visible form of type T (that matches, when given) is open. A handler
    ''' that throws closes the form, and RunUi reports the failure.
    ''' </summary>
    Friend Function WhenShown(Of T As Form)(handler As Action(Of T), Optional match As Func(Of T, Boolean) = Nothing) As Windows.Forms.Timer
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim shown As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso (match Is Nothing OrElse match(f)))
                                   If shown Is Nothing Then Exit Sub
                                   timer.Dispose()
                                   Try
                                       handler(shown)
                                   Catch ex As Exception
                                       If dialogFailure Is Nothing Then dialogFailure = ex
                                       shown.Close()
                                   End Try
                               End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>Closes the next message box and hands back its caption and text.</summary>
    Friend Sub WhenMessageShown(handler As Action(Of String, String))
        WhenShown(Of Form)(Sub(box)
                               ' Mono's message box keeps its text in this field.
                               Dim text As Object = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)
                               box.Close()
                               handler(box.Text, CStr(text))
                           End Sub, Function(f) f.GetType().Name = "MessageBoxForm")
    End Sub

End Module

''' <summary>
''' A Core folder in a temporary directory, with the settings pointed at it until disposed.
''' </summary>
Friend Class TempCore
    Implements IDisposable

    Friend ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "core-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly oldEndPoint As String = App.Configuration.CoreEndPointName

    Friend Sub New(Optional create As Boolean = True)
        If create Then Directory.CreateDirectory(Path.Combine(Folder, "scans"))
        App.Configuration.CoreEndPointName = Folder
    End Sub

    ''' <summary>Writes the Core's asset master: RFIDEPC,JobNbr,Assembly,Component,Type,Height,Width,LoadStatus,LastSeenStation,LastSeen.</summary>
    Friend Sub WriteAssets(ParamArray rows() As String)
        File.WriteAllLines(Path.Combine(Folder, "assets.csv"), {"RFIDEPC,JobNbr,Assembly,Component,Type,Height,Width,LoadStatus,LastSeenStation,LastSeen"}.Concat(rows))
    End Sub

    ''' <summary>Drops a mobile station's scan into scans/, written whole before it appears there.</summary>
    Friend Sub Scan(shipType As String, tag As String, Optional station As String = "Mobile 1")
        Dim name As String = Guid.NewGuid().ToString("N") & ".txt"
        File.WriteAllText(Path.Combine(Folder, name), String.Join(",", shipType, tag, station) & vbLf)
        File.Move(Path.Combine(Folder, name), Path.Combine(Folder, "scans", name))
    End Sub

    ''' <summary>Shows the station screen and waits until the Core has authenticated it.</summary>
    Friend Function OpenMain() As FrmMain
        Dim main As New FrmMain
        main.Show()
        Assert.True(WaitFor(Function() main.lblCoreStatus.Text = "Core Status: Auth Succeeded"), main.lblCoreStatus.Text)
        ' The connection event turns the label green as well; the authenticated name comes after it.
        Dim name As FieldInfo = GetType(FrmMain).GetField("strAuthenticatedName", BindingFlags.Instance Or BindingFlags.NonPublic)
        Assert.True(WaitFor(Function() Not String.IsNullOrEmpty(CStr(name.GetValue(main)))))
        Return main
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Configuration.CoreEndPointName = oldEndPoint
        App.Configuration.Write()
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
    End Sub

End Class
