' Shows loaded data for one Liegid in three grids: dgMiete, dgVertrag and dgBezugEnergie. The
' shared cDatenLoad instance tUC carries state between calls. LoadDataAsync fills its tables
' without touching any control, PresentData binds those tables to the grids, and ClearData unbinds
' them. The grid columns are built once in the constructor. Errors while building columns or
' binding go to LogHandler.ShowError and are not rethrown.
Imports TORTERIO.xmlstructure.xmlstructure
Imports TORTERIO.XMLStructure
Imports TORTERIO.PlugInLib
Imports TORTERIO.BLL

Public Class ucMiete_VELDATEC
    Implements IAsyncUsercontrol
    Private m_secPolicyBezugsgroessen As DRARALIOSecurityPolicy

    '##################################################
    '################# VELDATEC #########################
    '################################################

    Private tUC As New cDatenLoad

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Must run after InitializeComponent, because the grid fields are created there and would
        ' still be Nothing before it.
        LoadDGStruktur()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub LoadDGStruktur()
        Try
            ' Turning off automatic generation keeps binding from adding a column for every
            ' DataTable column, so only the columns added below appear. It must happen before any
            ' DataSource is set.
            dgMiete.AutoGenerateColumns = False
            dgVertrag.AutoGenerateColumns = False
            dgBezugEnergie.AutoGenerateColumns = False

            FMCommon.AddTextboxColumnToDG(dgMiete, "colname", "Dienstwohung", "name",
                                          10, 200, DataGridViewAutoSizeColumnsMode.None, True, True, "", DataGridViewContentAlignment.MiddleLeft)

            FMCommon.AddTextboxColumnToDG(dgMiete, "colBez", "Bezeichnung", "desc",
                                          10, 200, DataGridViewAutoSizeColumnsMode.None, True, True, "", DataGridViewContentAlignment.MiddleLeft)

            FMCommon.AddTextboxColumnToDG(dgMiete, "colDatumBis", "Datum bis - Mieter", "MieterDateTo",
                                          10, 200, DataGridViewAutoSizeColumnsMode.None, True, True, "", DataGridViewContentAlignment.MiddleLeft)

            FMCommon.AddTextboxColumnToDG(dgVertrag, "colTyp", "Typ", "typ",
                                          100, 100, DataGridViewAutoSizeColumnsMode.None, True, True, "", DataGridViewContentAlignment.MiddleLeft)

            FMCommon.AddTextboxColumnToDG(dgVertrag, "colBez", "Vertragsbezeichnung", "vertragsbezeichnung",
                                          100, 200, DataGridViewAutoSizeColumnsMode.None, True, True, "", DataGridViewContentAlignment.MiddleLeft)
            FMCommon.AddTextboxColumnToDG(dgVertrag, "colArt", "Verfahrensart", "verfahrensart",
                                          100, 120, DataGridViewAutoSizeColumnsMode.None, True, True, "", DataGridViewContentAlignment.MiddleLeft)
            FMCommon.AddTextboxColumnToDG(dgVertrag, "colAuftragnehmer", "Auftragnehmer", "auftragnehmer",
                                          100, 140, DataGridViewAutoSizeColumnsMode.None, True, True, "", DataGridViewContentAlignment.MiddleLeft)

            FMCommon.AddTextboxColumnToDG(dgBezugEnergie, "colbezgr", "Bezugsgröße", "bezgrname",
                                          100, 180, DataGridViewAutoSizeColumnsMode.Fill, True, True, "", DataGridViewContentAlignment.MiddleLeft)

            FMCommon.AddTextboxColumnToDG(dgBezugEnergie, "colMenge", "Wert", "menge",
                                          100, 100, DataGridViewAutoSizeColumnsMode.Fill, True, True, "", DataGridViewContentAlignment.MiddleLeft)
            FMCommon.AddTextboxColumnToDG(dgBezugEnergie, "colDatumVon", "Datum von", "DatVon",
                              100, 90, DataGridViewAutoSizeColumnsMode.Fill, True, True, "", DataGridViewContentAlignment.MiddleLeft)
            FMCommon.AddTextboxColumnToDG(dgBezugEnergie, "colDatumBis", "Datum bis", "DatBis",
                              100, 90, DataGridViewAutoSizeColumnsMode.Fill, True, True, "", DataGridViewContentAlignment.MiddleLeft)

            FMCommon.AddTextboxColumnToDG(dgBezugEnergie, "colKommentar", "Kommentar", "Kommentar",
                                         100, 80, DataGridViewAutoSizeColumnsMode.Fill, True, True, "", DataGridViewContentAlignment.MiddleLeft)
        Catch ex As Exception
            ' One failing call skips every column after it, but the control is still constructed
            ' with the columns added so far.
            TORTERIO.LogHandler.ShowError(GetType(ucMiete_VELDATEC), " " & vbNewLine & ex.Message, ex)
        End Try


    End Sub
    ''' <summary>
    ''' Each binding helper only assigns the table. Passing Nothing empties the grid instead of
    ''' failing, and a binding error is reported with a grid-specific message.
    ''' </summary>
    Private Sub LoadDatenMiete(dt As DataTable)
        Try
            dgMiete.DataSource = dt
        Catch ex As Exception
            Dim stmessage As String
            stmessage = "Fehler beim Laden der Mietdaten " & ex.Message
            TORTERIO.LogHandler.ShowError(GetType(ucMiete_VELDATEC), stmessage, ex)
        End Try
    End Sub

    Private Sub LoadDatenVertragVELDATEC(dt As DataTable)
        Try
            dgVertrag.DataSource = dt
        Catch ex As Exception
            Dim stmessage As String
            stmessage = "Fehler beim Laden der Vertragsdaten " & ex.Message
            TORTERIO.LogHandler.ShowError(GetType(ucMiete_VELDATEC), stmessage, ex)
        End Try
    End Sub

    Private Sub LoadDatenBezugVELDATEC(dt As DataTable)
        Try
            dgBezugEnergie.DataSource = dt
        Catch ex As Exception
            Dim stmessage As String
            stmessage = "Fehler beim Laden der Energiedaten " & ex.Message
            TORTERIO.LogHandler.ShowError(GetType(ucMiete_VELDATEC), stmessage, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Only the grids are unbound and tUC keeps its tables, so calling PresentData again without
    ''' reloading shows the same data.
    ''' </summary>
    Public Sub ClearData() Implements IAsyncUsercontrol.ClearData
        dgMiete.DataSource = Nothing
        dgVertrag.DataSource = Nothing
        dgBezugEnergie.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Despite its name, this runs synchronously in the caller's thread. It sets no control
    ''' property, so it can run separately from PresentData. There is no Try here, so a failure in
    ''' any of the three loads reaches the caller and skips the loads after it.
    ''' </summary>
    Public Sub LoadDataAsync(ds As TORTERIODataSource, Liegid As String, PlugInManager As TORTERIO.PlugInLib.PlugInManager) Implements IAsyncUsercontrol.LoadDataAsync
        tUC.LoadMieteVELDATEC(ds, Liegid)
        tUC.LoadVertragVELDATEC(ds, Liegid)
        tUC.LoadBezugVELDATEC(ds, Liegid)
    End Sub

    ''' <summary>
    ''' Must follow LoadDataAsync, since it reads the tables that call filled. It sets DataSource on
    ''' WinForms controls, so it belongs on the thread that owns them.
    ''' </summary>
    Public Sub PresentData() Implements IAsyncUsercontrol.PresentData
        LoadDatenMiete(tUC.TabelleMieteVELDATEC)
        LoadDatenVertragVELDATEC(tUC.TabelleVertragVELDATEC)
        LoadDatenBezugVELDATEC(tUC.TabelleBezugVELDATEC)
    End Sub
End Class
