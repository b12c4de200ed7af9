' Example host: stands in for the facility-management host program. It sets the host's settings,
' signs in a user, opens the project with its data source and shows the main window, which loads
' the plug-in.
Imports System.IO
Imports DRARALIOSecure
Imports TORTERIO
Imports TORTERIO.PlugInLib
Imports TORTERIO.XMLStructure

Module Program

    ''' <summary>Aufruf: GarlaRenHost.exe &lt;Kunde&gt; [&lt;LiegID&gt;]</summary>
    <STAThread>
    Function Main(args As String()) As Integer
        If args.Length = 0 Then
            Console.Error.WriteLine("Aufruf: GarlaRenHost.exe <Kunde> [<LiegID>]")
            Return 1
        End If
        Dim exeDir As String = AppDomain.CurrentDomain.BaseDirectory

        ' The host's settings.
        PropertyService.Set("RKVView.Costumer", args(0))
        PropertyService.Set("RKVView.FMSTree.FOLDER_PLANARCHIV", "planarchiv")
        PropertyService.Set("RKVView.FMSTree.FOLDER_BRANDSCHUTZPLAENE", "brandschutz")
        PlugInManager.AppDataPath = Path.Combine(exeDir, "appdata")
        PlugInManager.ReportsPath = Path.Combine(exeDir, "reports")

        ' The signed-in user: may write and sees values kept for group level 500 and below.
        DRARALIOSecurityProvider.Policy.AllowWrite = True
        DRARALIOSecurityProvider.Policy.GroupLevel = 500

        ' The open project with the data source the plug-in names in its setting DataSource.
        XMLProject.ActiveProject = New XMLProject
        XMLProject.ActiveProject.DataSources("FMS") = New TORTERIODataSource(TORTERIODataSource.DefaultConnectionString())

        Application.EnableVisualStyles()
        Application.Run(New MainForm(Path.Combine(exeDir, "project"), If(args.Length > 1, args(1), "")))
        Return 0
    End Function

End Module
