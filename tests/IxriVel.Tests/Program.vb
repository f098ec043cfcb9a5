<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once, as its users start it, on a thread of its own, over a copy of the
''' shipped data folder and an empty outbox; the tests then act on its main form on that thread.
''' </summary>
Public Module Program
    Public DataFolder As String
    Public Outbox As String
    ''' <summary>The title and part number the main form showed once it had loaded.</summary>
    Public StartTitle, StartPart As String
    Private main As IxriVel.Form1
    Private starter As Thread

    Public Function App() As IxriVel.Form1
        If main IsNot Nothing Then Return main
        Dim bin As String = Path.GetDirectoryName(GetType(Program).Assembly.Location)
        Dim root As String = Path.Combine(Path.GetTempPath(), "IxriVelTests-" & Guid.NewGuid().ToString("N"))
        DataFolder = Path.Combine(root, "Datafiles") : Outbox = Path.Combine(root, "Outbox")
        Directory.CreateDirectory(DataFolder)
        For Each script As String In Directory.GetFiles(Path.Combine(bin, "Datafiles"), "*.sql")
            File.Copy(script, Path.Combine(DataFolder, Path.GetFileName(script)))
        Next
        Environment.SetEnvironmentVariable("FENVINIX_DATAFILES", DataFolder)
        Environment.SetEnvironmentVariable("OUTLOOK_OUTBOX", Outbox)
        starter = New Thread(Sub() IxriVel.My.MyProject.Application.Run(New String() {}))
        starter.SetApartmentState(ApartmentState.STA) : starter.IsBackground = True : starter.Start()
        main = CType(WaitFor(Function(f) TypeOf f Is IxriVel.Form1), IxriVel.Form1)
        ' Form1_Load has run once it has opened its connection.
        Do Until Ui(Function() main.ObjConnection IsNot Nothing)
            Thread.Sleep(100)
        Loop
        StartTitle = Ui(Function() main.Text) : StartPart = Ui(Function() main.FENVINIXPartNumber.Text)
        Return main
    End Function

    ''' <summary>Clicks a family's menu item, then picks size, value and dielectric; the first voltage follows.</summary>
    Public Function Pick(ByVal menu As Func(Of IxriVel.Form1, ToolStripMenuItem), ByVal size As String, ByVal cap As String, ByVal temp As String) As IxriVel.Form1
        Dim f As IxriVel.Form1 = App()
        Ui(Sub() menu(f).PerformClick())
        Ui(Sub() f.selSize.SelectedItem = size)
        Ui(Sub() f.selCap.SelectedItem = cap)
        Ui(Sub() f.selTemp.SelectedItem = temp)
        Return f
    End Function

    ''' <summary>Runs a step on the program's thread, as a user's click would.</summary>
    Public Sub Ui(ByVal act As Action)
        App().Invoke(act)
    End Sub

    Public Function Ui(Of T)(ByVal f As Func(Of T)) As T
        Return CType(App().Invoke(f), T)
    End Function

    ''' <summary>Waits for an open, shown form that matches, such as a dialog a click opened.</summary>
    Public Function WaitFor(ByVal match As Func(Of Form, Boolean)) As Form
        Dim until As DateTime = DateTime.Now.AddSeconds(60)
        Do While DateTime.Now < until
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                If match(f) AndAlso f.IsHandleCreated AndAlso f.Visible Then Return f
            Next
            Thread.Sleep(100)
        Loop
        Throw New TimeoutException("no such form opened")
    End Function

    ''' <summary>Starts a step that opens a modal dialog, without waiting for it to close.</summary>
    Public Function Start(ByVal act As Action) As IAsyncResult
        Return App().BeginInvoke(act)
    End Function
    ''' <summary>Closes the main form, which ends the program, as File > Close Application does.</summary>
    Public Sub Quit()
        If main Is Nothing Then Return
        Ui(Sub() main.Close())
        starter.Join(TimeSpan.FromSeconds(30))
    End Sub
End Module

''' <summary>
''' Every test class shares the one running program; it is closed after the last of them, so the
''' run does not end with the program's thread still in its message loop.
''' </summary>
<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramEnd)
End Class

Public Class ProgramEnd
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Quit()
    End Sub
End Class
