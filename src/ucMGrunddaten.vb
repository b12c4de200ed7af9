Imports TORTERIO.PlugInLib
Imports TORTERIO.XMLStructure

''' <summary>
''' Master data of one property for the generic view: the property's fields and its objects with
''' the idents of the persons responsible for them.
''' </summary>
Public Class ucMGrunddaten
    Implements IAsyncUsercontrol

    ''' <summary>
    ''' Holds the loaded tables between LoadDataAsync and PresentData.
    ''' </summary>
    Dim tUC As New cDatenLoad

    ''' <summary>
    ''' Called from PresentData on the UI thread, and only the table's first row is read. If a
    ''' column is missing, the error is logged and the text boxes filled before it keep their new
    ''' values.
    ''' </summary>
    Private Sub LoadDatenLiegenschaft(ByVal dtLiegenschaft As DataTable)
        Try
            If dtLiegenschaft IsNot Nothing AndAlso dtLiegenschaft.Rows.Count > 0 Then
                Dim row As DataRow = dtLiegenschaft.Rows(0)
                tbWirtschaftskoerper.Text = row("wirtschaftskoerper").ToString
                tbAnschrift.Text = row("anschrift").ToString
                tbObjekttyp.Text = row("objekttyp").ToString
                tbEigentumsverhaeltnis.Text = row("eigentuemer").ToString
                tbLiegID.Text = row("liegid").ToString
                tbLiegWidmung.Text = row("liegwidmung").ToString
                ' For a DBNull field, ToString gives an empty string, so a null value clears its
                ' box.
                tbNettoflaeche.Text = row("Nettoflaeche").ToString
                tbBezirk.Text = row("BezGem").ToString
                tbKGName.Text = row("KGName").ToString
                tbkgnr.Text = row("KGNr").ToString
                tbEZ.Text = row("EZ").ToString
                tbGRSTNR.Text = row("GRSTNR").ToString
                tbGRSTFlaeche.Text = row("GRSTFlaeche").ToString
            Else
                TextboxenLeerSetzen()
            End If
        Catch ex As Exception
            TORTERIO.LogHandler.LogError(GetType(ucMGrunddaten), "Fehler beim Laden der Liegenschaftsdaten", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Also used by ClearData and by LoadDatenLiegenschaft when no row is present.
    ''' </summary>
    Private Sub TextboxenLeerSetzen()
        tbWirtschaftskoerper.Text = ""
        tbAnschrift.Text = ""
        tbObjekttyp.Text = ""
        tbEigentumsverhaeltnis.Text = ""
        tbLiegID.Text = ""
        tbLiegWidmung.Text = ""
        tbNettoflaeche.Text = ""
        tbBezirk.Text = ""
        tbKGName.Text = ""
        tbkgnr.Text = ""
        tbEZ.Text = ""
        tbGRSTNR.Text = ""
        tbGRSTFlaeche.Text = ""
    End Sub

    Private Sub LoadObjekte(ByVal dt As DataTable)
        Try
            ' The list is cleared first, so a Nothing table leaves it empty rather than showing
            ' the previous property.
            lvObjekt.Items.Clear()
            If dt Is Nothing Then Return
            For Each row As DataRow In dt.Rows
                ' The query's left join gives a property without objects one row with no objid.
                If IsDBNull(row("objid")) Then Continue For
                ' The item text and subitems fill the ListView columns in their designed order, so
                ' this order must match the designer's columns.
                Dim lvi As ListViewItem = lvObjekt.Items.Add(row("bez").ToString)
                lvi.SubItems.Add(row("adresse").ToString)
                lvi.SubItems.Add(row("Errichtungsjahr").ToString)
                lvi.SubItems.Add(row("Nutzung").ToString)
                ' DBNull counts as not protected. A protected object shows "X", and any other
                ' shows a blank.
                If Not IsDBNull(row("DenkmalGeschuetzt")) AndAlso CBool(row("DenkmalGeschuetzt")) Then
                    lvi.SubItems.Add("X")
                Else
                    lvi.SubItems.Add(" ")
                End If
                lvi.SubItems.Add(row("IdentObjektIntern").ToString)
                lvi.SubItems.Add(row("IdentHochbau").ToString)
                lvi.SubItems.Add(row("IdentHKLS").ToString)
                lvi.SubItems.Add(row("IdentElektro").ToString)
            Next
        Catch ex As Exception
            TORTERIO.LogHandler.LogError(GetType(ucMGrunddaten), "Fehler beim Laden der Objekte", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread before every load, so that no values of the previous property remain
    ''' visible.
    ''' </summary>
    Public Sub ClearData() Implements IAsyncUsercontrol.ClearData
        TextboxenLeerSetzen()
        lvObjekt.Items.Clear()
    End Sub

    ''' <summary>
    ''' Touches no control, so it can run on the worker thread; PresentData shows the tables after it.
    ''' </summary>
    Public Sub LoadDataAsync(ds As TORTERIODataSource, Liegid As String, PlugInManager As PlugInManager) Implements IAsyncUsercontrol.LoadDataAsync
        ' All four tables are loaded on the worker thread, but PresentData in this class reads
        ' only TabelleLiegenschaft and TabelleObjekte.
        tUC.LoadDatenLiegenschaft(ds, Liegid)
        tUC.LoadDatenGrundstueck(ds, Liegid)
        tUC.LoadDatenObjekte(ds, Liegid)
        tUC.LoadDatenKatastralgem(ds, Liegid)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through the worker's progress report, after LoadDataAsync has filled
    ''' tUC.
    ''' </summary>
    Public Sub PresentData() Implements IAsyncUsercontrol.PresentData
        LoadDatenLiegenschaft(tUC.TabelleLiegenschaft)
        LoadObjekte(tUC.TabelleObjekte)
    End Sub

End Class
