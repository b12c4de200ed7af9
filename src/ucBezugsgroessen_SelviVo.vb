Imports TORTERIO.PlugInLib
Imports TORTERIO.XMLStructure
Imports TORTERIO.BLL

''' <summary>
''' The open reference quantities of one property in a read-only grid.
''' </summary>
Public Class ucBezugsgroessen_SelviVo
    Implements IAsyncUsercontrol

    ''' <summary>
    ''' Holds the loaded table between LoadDataAsync and PresentData.
    ''' </summary>
    Private tUC As New cDatenLoad

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' The columns go to the grid InitializeComponent has created.
        LoadDGStruktur()
    End Sub

    Private Sub LoadDGStruktur()
        ' Only the columns added here are shown, not every column of the bound table.
        dgBezugsgroessen.AutoGenerateColumns = False

        FMCommon.AddTextboxColumnToDG(dgBezugsgroessen, "colBezugsgroesse", "Bezugsgröße", "Bezugsgroesse",
                                      100, 200, DataGridViewAutoSizeColumnsMode.None, True, True, "", DataGridViewContentAlignment.MiddleLeft)
        FMCommon.AddTextboxColumnToDG(dgBezugsgroessen, "colEingabewert", "Wert", "Eingabewert",
                                      60, 100, DataGridViewAutoSizeColumnsMode.None, True, True, "", DataGridViewContentAlignment.MiddleRight)
        FMCommon.AddTextboxColumnToDG(dgBezugsgroessen, "colDateFrom", "Gültig ab", "DateFrom",
                                      60, 90, DataGridViewAutoSizeColumnsMode.None, True, True, "dd.MM.yyyy", DataGridViewContentAlignment.MiddleLeft)
        FMCommon.AddTextboxColumnToDG(dgBezugsgroessen, "colObjid", "Objekt", "objid",
                                      40, 60, DataGridViewAutoSizeColumnsMode.None, True, True, "", DataGridViewContentAlignment.MiddleLeft)
        FMCommon.AddTextboxColumnToDG(dgBezugsgroessen, "colAnmerkung", "Anmerkung", "anmerkung",
                                      100, 200, DataGridViewAutoSizeColumnsMode.Fill, True, True, "", DataGridViewContentAlignment.MiddleLeft)
    End Sub

    Public Sub ClearData() Implements IAsyncUsercontrol.ClearData
        dgBezugsgroessen.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Touches no control, so it can run on the worker thread; PresentData binds the table after it.
    ''' </summary>
    Public Sub LoadDataAsync(ds As TORTERIODataSource, Liegid As String, PlugInManager As PlugInManager) Implements IAsyncUsercontrol.LoadDataAsync
        tUC.LoadDatenBezugsgroesse(ds, Liegid)
    End Sub

    Public Sub PresentData() Implements IAsyncUsercontrol.PresentData
        dgBezugsgroessen.DataSource = tUC.TabelleBezug
    End Sub

End Class
