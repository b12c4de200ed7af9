' Shows key figures for one property: room, cost, cleaning, area-assignment, parking,
' door-cylinder and lift values, each paired with a percentage. LoadDataAsync has the shared
' tUcLoad object fetch the assignment data for a property id. PresentData then hands that object's
' Zuweisungen table to LoadDatenReportDaten, which copies the first row into the input boxes and
' runs Berechnungen to derive every percentage from them. PresentData therefore depends on
' LoadDataAsync having run first, and ClearData resets the boxes between loads.
Imports TORTERIO
Imports TORTERIO.XMLStructure
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports TORTERIO.PlugInLib

Public Class ucMZuweisungen
    Implements IAsyncUsercontrol

    ''' <summary>
    ''' Carries the loaded data from LoadDataAsync to PresentData; both use this one instance, so
    ''' PresentData sees whatever the last load produced.
    ''' </summary>
    Dim tUcLoad As New cDatenLoad


    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Public Sub LoadDaten()

    End Sub
    ''' <summary>
    ''' Only row 0 is read, and the column names must match exactly. An empty table or a missing
    ''' column throws, the error is logged and Berechnungen is skipped, so boxes filled before the
    ''' failure keep their new values and the rest keep their old ones.
    ''' </summary>
    Private Sub LoadDatenReportDaten(ByVal dt As DataTable)
        Try

            tbRaumGesamt.Text = dt.Rows(0).Item("RaumGesamt")
            tbRaumBelegt.Text = dt.Rows(0).Item("RaumBelegt")
            tbKosten.Text = dt.Rows(0).Item("Kosten")
            tbReinigung.Text = dt.Rows(0).Item("Reinigung")
            tbFlaechenzuw.Text = dt.Rows(0).Item("Flaechenzuw")
            tbParkplatzGesamt.Text = dt.Rows(0).Item("ParkplatzGesamt")
            tbParkplatzBelegt.Text = dt.Rows(0).Item("ParkplatzBelegt")
            tbTuerGesamt.Text = dt.Rows(0).Item("TuerGesamt")
            tbZylinder.Text = dt.Rows(0).Item("Zylinder")
            tbAufzug.Text = dt.Rows(0).Item("Aufzug")
            tbAufzugZug.Text = dt.Rows(0).Item("AufzugZug")
            ' Must run after all boxes are filled, because the percentages are computed from the
            ' text now shown, not from the table.
            Berechnungen()
        Catch ex As Exception
            LogHandler.LogError(GetType(ucLiegUebersicht), "Fehler beim Befüllen der Liegenschaft", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Each ratio is part divided by total times 100, rounded to two decimals by FormatNumber; a
    ''' zero part or a zero total yields 0 instead of dividing. Example: RaumBelegt 30 and
    ''' RaumGesamt 120 give 30 / 120 * 100 = 25.00.
    ''' </summary>
    Private Sub Berechnungen()
        Try
            If CDbl(tbRaumBelegt.Text) = 0 OrElse CDbl(tbRaumGesamt.Text) = 0 Then
                tbRaumBelegtPro.Text = 0
            Else

                tbRaumBelegtPro.Text = FormatNumber(CDbl(tbRaumBelegt.Text) / CDbl(tbRaumGesamt.Text) * 100, 2)
            End If


            ' Costs, cleaning and area assignments are all measured against the total room count,
            ' not against totals of their own.
            If CDbl(tbKosten.Text) = 0 OrElse CDbl(tbRaumGesamt.Text) = 0 Then
                tbKostenPro.Text = 0
            Else
                tbKostenPro.Text = FormatNumber(CDbl(tbKosten.Text) / CDbl(tbRaumGesamt.Text) * 100, 2)
            End If


            If CDbl(tbReinigung.Text) = 0 OrElse CDbl(tbRaumGesamt.Text) = 0 Then
                tbReinigungPro.Text = 0
            Else
                tbReinigungPro.Text = FormatNumber(CDbl(tbReinigung.Text) / CDbl(tbRaumGesamt.Text) * 100, 2)
            End If

            If CDbl(tbFlaechenzuw.Text) = 0 OrElse CDbl(tbRaumGesamt.Text) = 0 Then
                tbFlaechenzuwPro.Text = 0
            Else
                tbFlaechenzuwPro.Text = FormatNumber(CDbl(tbFlaechenzuw.Text) / CDbl(tbRaumGesamt.Text) * 100, 2)
            End If


            If CDbl(tbParkplatzBelegt.Text) = 0 OrElse CDbl(tbParkplatzGesamt.Text) = 0 Then
                tbParkplatzBelegtPro.Text = 0
            Else
                tbParkplatzBelegtPro.Text = FormatNumber(CDbl(tbParkplatzBelegt.Text) / CDbl(tbParkplatzGesamt.Text) * 100, 2)
            End If


            ' Cylinders are measured against the total door count.
            If CDbl(tbZylinder.Text) = 0 OrElse CDbl(tbTuerGesamt.Text) = 0 Then
                tbZylinderPro.Text = 0
            Else
                tbZylinderPro.Text = FormatNumber(CDbl(tbZylinder.Text) / CDbl(tbTuerGesamt.Text) * 100, 2)
            End If


            ' The length check is evaluated first, so an empty AufzugZug box yields 0 without
            ' reaching CDbl. The other boxes have no such guard: empty or non-numeric text there
            ' makes CDbl throw, which stops the remaining calculations and shows the message box.
            If tbAufzugZug.Text.Length = 0 OrElse CDbl(tbAufzug.Text) = 0 OrElse CDbl(tbAufzugZug.Text) = 0 Then
                tbAufzugZugPro.Text = 0
            Else
                tbAufzugZugPro.Text = FormatNumber(CDbl(tbAufzugZug.Text) / CDbl(tbAufzug.Text) * 100, 2)
            End If

        Catch ex As Exception
            MsgBox("Fehler in der Funktion Berechtigung" & vbCrLf & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Input boxes become empty while percentage boxes show 0; running Berechnungen on these empty
    ''' boxes would throw at its first CDbl.
    ''' </summary>
    Private Sub ClearTextboxen()
        Try
            tbRaumGesamt.Text = ""
            tbRaumBelegt.Text = ""
            tbKosten.Text = ""
            tbReinigung.Text = ""
            tbFlaechenzuw.Text = ""
            tbParkplatzGesamt.Text = ""
            tbParkplatzBelegt.Text = ""
            tbTuerGesamt.Text = ""
            tbZylinder.Text = ""
            tbAufzug.Text = ""
            tbAufzugZug.Text = ""
            tbRaumBelegtPro.Text = 0
            tbKostenPro.Text = 0
            tbReinigungPro.Text = 0
            tbFlaechenzuwPro.Text = 0
            tbParkplatzBelegtPro.Text = 0
            tbZylinderPro.Text = 0
            tbAufzugZugPro.Text = 0

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Replaces all chart areas with one fresh area and adds seven single-point series, one per
    ''' percentage box, in the order Berechnungen fills them; text that CDbl cannot parse ends the
    ''' method and is logged.
    ''' </summary>
    Private Sub LoadChart()
        Try
            Dim tmp As New System.Windows.Forms.DataVisualization.Charting.ChartArea
            Chart1.ChartAreas.Clear()
            Chart1.ChartAreas.Add(tmp)
            Dim s01 As New System.Windows.Forms.DataVisualization.Charting.Series
            Dim s02 As New System.Windows.Forms.DataVisualization.Charting.Series
            Dim s03 As New System.Windows.Forms.DataVisualization.Charting.Series
            Dim s04 As New System.Windows.Forms.DataVisualization.Charting.Series
            Dim s05 As New System.Windows.Forms.DataVisualization.Charting.Series
            Dim s06 As New System.Windows.Forms.DataVisualization.Charting.Series
            Dim s07 As New System.Windows.Forms.DataVisualization.Charting.Series
            s01.Points.Add({CDbl(tbRaumBelegtPro.Text)})
            s02.Points.Add({CDbl(tbKostenPro.Text)})
            s03.Points.Add({CDbl(tbReinigungPro.Text)})
            s04.Points.Add({CDbl(tbFlaechenzuwPro.Text)})
            s05.Points.Add({CDbl(tbParkplatzBelegtPro.Text)})
            s06.Points.Add({CDbl(tbZylinderPro.Text)})
            s07.Points.Add({CDbl(tbAufzugZugPro.Text)})

            Chart1.Series.Add(s01)
            Chart1.Series.Add(s02)
            Chart1.Series.Add(s03)
            Chart1.Series.Add(s04)
            Chart1.Series.Add(s05)
            Chart1.Series.Add(s06)
            Chart1.Series.Add(s07)
        Catch ex As Exception
            LogHandler.LogError(GetType(ucMZuweisungen), "Fehler beim Erstellen der Grafik", ex)
        End Try

    End Sub


#Region "IAsyncUsercontrol"
    Public Sub ClearData() Implements IAsyncUsercontrol.ClearData
        ClearTextboxen()
    End Sub

    ''' <summary>
    ''' Only fetches data into tUcLoad and touches no control; the PlugInManager argument is not
    ''' used.
    ''' </summary>
    Public Sub LoadDataAsync(ds As TORTERIODataSource, liegid As String, PlugInManager As PlugInManager) Implements IAsyncUsercontrol.LoadDataAsync
        tUcLoad.LoadZuweisungen(ds, liegid)
    End Sub
    ''' <summary>
    ''' Writes the table fetched by the most recent LoadDataAsync into the controls.
    ''' </summary>
    Public Sub PresentData() Implements IAsyncUsercontrol.PresentData
        LoadDatenReportDaten(tUcLoad.Zuweisungen)
    End Sub
#End Region

End Class
