' What the host does before the plug-in runs, for the tests: the project with the data source of
' the database replacement (filled by stubs/db/start), and the host's settings.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestHost
    ''' <summary>The name of the data source in the project: the plug-in's setting DataSource.</summary>
    Public Const DataSourceName As String = "FMS"

    ''' <summary>Opens the project with the data source and sets the customer; returns the data source.</summary>
    Public Function Open(Optional customer As String = "SelviVo") As TORTERIODataSource
        ' The background loads report back to this thread, as to the host's UI thread.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Dim project As New XMLProject
        project.DataSources(DataSourceName) = New TORTERIODataSource(TORTERIODataSource.DefaultConnectionString())
        XMLProject.ActiveProject = project
        PropertyService.Set("RKVView.Costumer", customer)
        GarlaRen.LiegLoader.m_Kunde = customer
        Return project.GetDataSource(DataSourceName)
    End Function

    ''' <summary>Runs the action, closing each message box it shows; returns how many it showed.</summary>
    Public Function MessageBoxesShownBy(action As Action) As Integer
        Dim shown As Integer = 0
        Dim closeBoxes As EventHandler = Sub(s, e)
                                             For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                                 shown += 1
                                                 box.Close()
                                             Next
                                         End Sub
        AddHandler Application.Idle, closeBoxes
        Try
            action()
        Finally
            RemoveHandler Application.Idle, closeBoxes
        End Try
        Return shown
    End Function

    ''' <summary>Pumps the message loop until the condition holds or the time is up.</summary>
    Public Function PumpUntil(condition As Func(Of Boolean), Optional seconds As Integer = 60) As Boolean
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do Until condition() OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return condition()
    End Function
End Module
