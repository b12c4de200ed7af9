' A user control that shows area figures for one property. LoadDataAsync has the shared tUCLoad
' instance fetch net, gross, heated, cooled and air-space areas from the data source, and
' PresentData later writes those stored values into text boxes, so it shows whatever the last load
' left. ClearData blanks the eight area boxes.
Imports System.ComponentModel
Imports TORTERIO.TORTERIO_Theming

Public Class ucMFlaechen_SelviVo
    Implements IAsyncUsercontrol

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private m_pluginmanager As TORTERIO.PlugInLib.PlugInManager

    Dim tUCLoad As New cDatenLoad


    Private Sub TextboxenLeerSetzen()
        Try
            tbBeheizt.Text = ""
            tbGekuehlt.Text = ""
            tbNetto.Text = ""
            tbBrutto.Text = ""
            tbFaktor.Text = ""
            tbBerechnung.Text = ""
            tbNettgeschoss.Text = ""
            tbLuftraum.Text = ""
        Catch ex As Exception

        End Try

    End Sub

    Public Sub ClearData() Implements IAsyncUsercontrol.ClearData
        TextboxenLeerSetzen()
    End Sub

    Public Sub LoadDataAsync(ds As TORTERIO.XMLStructure.TORTERIODataSource, ByVal liegid As String, pluginmanager As TORTERIO.PlugInLib.PlugInManager) Implements IAsyncUsercontrol.LoadDataAsync

        tUCLoad.GetNettoFlaeche(ds, liegid)
        tUCLoad.GetNettoFlaecheOhneLuftraum(ds, liegid)
        tUCLoad.GetNettoFlaecheOhneNOF(ds, liegid)

        tUCLoad.GetBruttoFlaeche(ds, liegid)
        tUCLoad.GetBeheizt(ds, liegid)
        tUCLoad.GetGekuehlt(ds, liegid)
        tUCLoad.GetLuftraum(ds, liegid)


    End Sub

    Public Sub PresentData() Implements IAsyncUsercontrol.PresentData

        ' The net box shows the figure without air space, while tbNettgeschoss shows the plain
        ' Netto value.
        tbNetto.Text = FormatNumber(tUCLoad.NettoOhneLuftraum, 2)
        tbBrutto.Text = FormatNumber(tUCLoad.Brutto, 2)

        ' Gross minus net, only when both are positive: Brutto 120 and Netto 100 give 20.00.
        If (tUCLoad.Brutto > 0 AndAlso tUCLoad.Netto > 0) Then
            tbFaktor.Text = FormatNumber(tUCLoad.Brutto - tUCLoad.Netto, 2)
        Else
            tbFaktor.Text = 0
        End If

        tbBeheizt.Text = tUCLoad.Beheizt
        tbGekuehlt.Text = tUCLoad.Gekuehlt
        If (tUCLoad.Brutto > 0 AndAlso tUCLoad.Netto > 0) Then
            ' The Brutto > 0 check also prevents division by zero; 120 and 100 give 16.67 percent.
            tbBerechnung.Text = FormatNumber((tUCLoad.Brutto - tUCLoad.Netto) / tUCLoad.Brutto * 100, 2)
        Else
            tbBerechnung.Text = 0
        End If
        tbLuftraum.Text = FormatNumber(tUCLoad.Luftraum, 2)
        tbNettgeschoss.Text = FormatNumber(tUCLoad.Netto, 2)

    End Sub
End Class
