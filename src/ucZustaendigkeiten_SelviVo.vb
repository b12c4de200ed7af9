' A user control that shows, for one property ID, its objects, additional persons and tenants.
' Loading runs in two steps. LoadDataAsync has the shared cDatenLoad instance fill its tables and
' keeps the data source. PresentData then copies those tables into the list views and the tenant
' grid, so it must run after LoadDataAsync. The kept data source is used later to open a tenant's
' document from the grid.
Imports System.ComponentModel
Imports int = TORTERIO.XMLStructure.Liegenschaftsuebersicht.ProzessInterface
Imports System.Data.SqlClient

Public Class ucZustaendigkeiten_SelviVo
    Implements IAsyncUsercontrol

    ''' <summary>
    ''' Set by LoadDataAsync and passed to OpenDocument; it is Nothing until the first load.
    ''' </summary>
    Private m_ds As TORTERIO.XMLStructure.TORTERIODataSource

    ''' <summary>
    ''' Holds the loaded tables between LoadDataAsync and PresentData.
    ''' </summary>
    Private tUC As New cDatenLoad

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        dgMieter.AutoGenerateColumns = False

    End Sub

    Public Sub LoadDaten(ByVal ds As TORTERIO.XMLStructure.TORTERIODataSource, ByVal dt As System.Data.DataTable)

    End Sub

    ''' <summary>
    ''' Adds one list item per row, with "bez" as the first column and the five ident values as
    ''' subitems. Errors are logged and not rethrown.
    ''' </summary>
    Private Sub LoadObjekte(ByVal dt As DataTable)

        Try
            lvObjekt.Items.Clear()

            For Each r As DataRow In dt.Rows
                Dim li As ListViewItem
                li = lvObjekt.Items.Add(r("bez").ToString)
                li.SubItems.Add(r("identObjektIntern").ToString)
                li.SubItems.Add(r("identhochbau").ToString)
                li.SubItems.Add(r("identhkls").ToString)
                li.SubItems.Add(r("identelektro").ToString)
                li.SubItems.Add(r("identObjektExtern").ToString)
            Next

            tbAnmerkung.Text = ""
            ' The note is read from the first row only; an empty table leaves the note blank.
            If dt.Rows.Count > 0 Then
                tbAnmerkung.Text = dt.Rows(0)("Anmerkung").ToString
            End If

        Catch ex As Exception
            Call TORTERIO.LogHandler.LogError(GetType(ucMGrunddaten_SelviVo), "Fehler beim Laden der Objekte", ex)
        End Try

    End Sub

    ''' <summary>
    ''' The columns are rebuilt on each call. The headers skip rkvid, beschreibung and pnr but keep
    ''' BT, which becomes the first header. Rows start with the BT text and then skip bt as well, so
    ''' the subitems line up with the headers. With no table, both the list and its columns stay
    ''' empty.
    ''' </summary>
    Private Sub LoadZusaetzlichePersonen(ByVal dt As DataTable)

        lvZusaetzlichePerson.Items.Clear()
        lvZusaetzlichePerson.Columns.Clear()

        If dt Is Nothing = False Then
            For Each p As DataColumn In dt.Columns
                If p.ColumnName.ToLower <> "rkvid" AndAlso p.ColumnName.ToLower <> "beschreibung" AndAlso p.ColumnName.ToLower <> "pnr" Then
                    Dim c As New ColumnHeader
                    c.Text = p.ColumnName.Replace("GE-", "")
                    c.Width = 120
                    lvZusaetzlichePerson.Columns.Add(c)
                End If
            Next

            For Each r As DataRow In dt.Rows
                Dim li As ListViewItem = lvZusaetzlichePerson.Items.Add(r("BT").ToString)
                For Each p As DataColumn In dt.Columns
                    If p.ColumnName.ToLower <> "rkvid" AndAlso p.ColumnName.ToLower <> "beschreibung" AndAlso p.ColumnName.ToLower <> "pnr" AndAlso p.ColumnName.ToLower <> "bt" Then
                        ' DBNull becomes an empty subitem so every row keeps the same column
                        ' count.
                        If IsDBNull(r(p.ColumnName)) = False Then
                            li.SubItems.Add(r(p.ColumnName))
                        Else
                            li.SubItems.Add("")
                        End If
                    End If
                Next
            Next
        End If

    End Sub

    Private Sub LoadMieterdaten(ByVal dt As DataTable)

        ' Resetting to Nothing first forces the grid to rebind even when the same table is passed
        ' again.
        dgMieter.DataSource = Nothing
        dgMieter.DataSource = dt

        ' Row 7 fits the grid to its rows plus one header row, for example 3 rows give (3+1)*22 =
        ' 88.
        If dt.Rows.Count = 0 Then
            TableLayoutPanel3.RowStyles.Item(7).Height = 18
        Else
            TableLayoutPanel3.RowStyles.Item(7).Height = (dt.Rows.Count + 1) * 22
        End If

    End Sub

    ''' <summary>
    ''' Column headers of the persons list and m_ds are left as they are.
    ''' </summary>
    Public Sub ClearData() Implements IAsyncUsercontrol.ClearData
        lvObjekt.Items.Clear()
        lvZusaetzlichePerson.Items.Clear()
        dgMieter.DataSource = Nothing
        tbAnmerkung.Text = ""
    End Sub

    ''' <summary>
    ''' Only fills tUC and touches no controls; PresentData shows the results.
    ''' </summary>
    Public Sub LoadDataAsync(ds As TORTERIO.XMLStructure.TORTERIODataSource, Liegid As String, PlugInManager As TORTERIO.PlugInLib.PlugInManager) Implements IAsyncUsercontrol.LoadDataAsync
        tUC.LoadDatenObjekte(ds, Liegid)
        tUC.LoadZusaetzlichePersonen(ds, Liegid)
        tUC.LoadMieter(ds, Liegid)
        m_ds = ds
    End Sub

    Public Sub PresentData() Implements IAsyncUsercontrol.PresentData

        LoadObjekte(tUC.TabelleObjekte)
        LoadZusaetzlichePersonen(tUC.ZusaetzlichePersonen)
        LoadMieterdaten(tUC.DTMieter)

    End Sub

    Private Sub dgMieter_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgMieter.CellContentClick
        Try
            ' Header clicks have index -1 and are ignored.
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then

                Dim r As DataGridViewRow
                r = dgMieter.Rows.Item(e.RowIndex)

                If dgMieter.Columns(e.ColumnIndex).Name = "colDok" Then
                    Dim rv = DirectCast(r.DataBoundItem, DataRowView)

                    ' Only rows that have an "ersteDokument" value open a document.
                    If IsDBNull(rv.Item("ersteDokument")) = False Then
                        TORTERIO.BLL.Documents.DocumentHelper.OpenDocument(rv.Item("ersteDokument"), m_ds)
                    End If
                End If

            End If
        Catch ex As Exception
            TORTERIO.LogHandler.ShowError(GetType(ucZustaendigkeiten_SelviVo), "Fehler beim Öffnen des Dokuments", ex)
        End Try
    End Sub

End Class
