''' <summary>
''' Fills six textboxes with values loaded for one ID. LoadDataAsync gathers the values into a
''' cDatenLoad instance without touching any control, and PresentData then copies them into the
''' textboxes, so the two must run in that order. ClearData resets every box to "Nein".
''' </summary>
Public Class ucMFlaechen2
    Implements IAsyncUsercontrol
    Dim m_liegID As String
    Dim m_pluginmanager As TORTERIO.PlugInLib.PlugInManager
    ''' <summary>
    ''' Holds the loaded results between LoadDataAsync and PresentData. The same instance is reused
    ''' for every load, so PresentData shows the latest results.
    ''' </summary>
    Dim tUCLoad As New cDatenLoad
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub
    Private Sub TextboxenLeerSetzen()
        ' Any exception raised while setting text is swallowed, so ClearData does not throw.
        Try

            tbBestandsplan.Text = "Nein"
            tbSchnitte.Text = "Nein"
            tbAussenanlageplan.Text = "Nein"
            tbAnsichten.Text = "Nein"
            tbBrand.Text = "Nein"
            tbBrandschutzplan.Text = "Nein"
        Catch ex As Exception

        End Try
    End Sub
    Public Sub ClearData() Implements IAsyncUsercontrol.ClearData
        TextboxenLeerSetzen()
    End Sub

    Public Sub LoadDataAsync(ds As TORTERIO.XMLStructure.TORTERIODataSource, liegid As String, pluginmanager As TORTERIO.PlugInLib.PlugInManager) Implements IAsyncUsercontrol.LoadDataAsync
        m_liegID = liegid

        ' The three loads run one after another on the calling thread, and PresentData reads their
        ' results afterwards.
        tUCLoad.LoadDatenBrandschutzplan(ds, liegid, pluginmanager)
        tUCLoad.GetBrandschutz(ds, liegid)
        tUCLoad.GetPlandaten(pluginmanager, liegid)
    End Sub

    Public Sub PresentData() Implements IAsyncUsercontrol.PresentData
        tbBrandschutzplan.Text = tUCLoad.Brandschutzplan
        ' Maps the boolean result to the same Ja/Nein texts the other boxes use.
        If tUCLoad.Brandschutz = True Then
            tbBrand.Text = "Ja"
        Else
            tbBrand.Text = "Nein"
        End If

        ' Only the first row is read, so Plandaten must contain at least one row.
        tbBestandsplan.Text = tUCLoad.Plandaten.Rows(0)("Bestandsplan")
        tbSchnitte.Text = tUCLoad.Plandaten.Rows(0)("Schnitte")
        tbAussenanlageplan.Text = tUCLoad.Plandaten.Rows(0)("Aussenanlageplan")
        tbAnsichten.Text = tUCLoad.Plandaten.Rows(0)("Ansichten")
    End Sub

End Class
