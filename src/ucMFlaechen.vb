' Shows area figures for a given liegid. LoadDataAsync has the shared cDatenLoad helper fetch five
' values from the data source, and PresentData copies them into the text boxes, so PresentData
' must run after LoadDataAsync. ClearData empties all six boxes.
Imports TORTERIO.XMLStructure

Public Class ucMFlaechen
    Implements IAsyncUsercontrol

    Private m_pluginmanager As TORTERIO.PlugInLib.PlugInManager
    ''' <summary>
    ''' Holds the fetched values between LoadDataAsync and PresentData, so both calls of one control
    ''' work on the same instance.
    ''' </summary>
    Private tUCLoad As New cDatenLoad

    Public Sub New()

        ' Dieser Aufruf ist für den Designer notwendig.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Private Sub TextboxenLeerSetzen()
        Try
            tbNettoflaecheOhneNOF.Text = ""
            tbBeheizt.Text = ""
            tbGekuehlt.Text = ""
            tbNetto.Text = ""
            tbBrutto.Text = ""
            tbFaktor.Text = ""

        Catch ex As Exception

        End Try
    End Sub

    Public Sub ClearData() Implements IAsyncUsercontrol.ClearData
        TextboxenLeerSetzen()
    End Sub

    Public Sub LoadDataAsync(ds As TORTERIODataSource, liegid As String, pluginmanager As TORTERIO.PlugInLib.PlugInManager) Implements IAsyncUsercontrol.LoadDataAsync
        tUCLoad.GetNettoFlaeche(ds, liegid)
        tUCLoad.GetNettoFlaecheOhneNOF(ds, liegid)
        tUCLoad.GetBruttoFlaeche(ds, liegid)
        tUCLoad.GetBeheizt(ds, liegid)
        tUCLoad.GetGekuehlt(ds, liegid)
    End Sub

    Public Sub PresentData() Implements IAsyncUsercontrol.PresentData
        tbNetto.Text = tUCLoad.Netto
        tbNettoflaecheOhneNOF.Text = tUCLoad.NettoOhneNOF
        tbBrutto.Text = tUCLoad.Brutto
        ' The factor is Brutto divided by Netto, shown only when both are positive, e.g. 120 / 100
        ' gives 1.20. Otherwise it shows 0, which also avoids dividing by zero.
        If tUCLoad.Brutto > 0 AndAlso tUCLoad.Netto > 0 Then
            tbFaktor.Text = FormatNumber(tUCLoad.Brutto / tUCLoad.Netto, 2)
        Else
            tbFaktor.Text = 0
        End If

        tbBeheizt.Text = tUCLoad.Beheizt
        tbGekuehlt.Text = tUCLoad.Gekuehlt

    End Sub

End Class
