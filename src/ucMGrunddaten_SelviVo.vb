' A user control that shows the master data of one property, identified by an id, in textboxes and
' a list of buildings. Data moves in two steps through the shared cDatenLoad instance.
' LoadDataAsync has it fetch all tables for the id, and PresentData then copies those tables into
' the controls. PresentData therefore only shows meaningful data after LoadDataAsync has run.
' ClearData empties the textboxes and the list again.
Imports System.Data.SqlClient
Imports TORTERIO.PlugInLib
Imports TORTERIO.XMLStructure

Public Class ucMGrunddaten_SelviVo
    Implements IAsyncUsercontrol

    ''' <summary>
    ''' Filled once in the constructor with the security policy inherited under the name
    ''' ProvidedNameBezugsgroesse.
    ''' </summary>
    Private m_secPolicyBezugsgroessen As DRARALIOSecurityPolicy
    Public Const ProvidedNameBezugsgroesse As String = "LiegenschaftsmanagementBezugsgroesse"
    ''' <summary>
    ''' Holds the tables fetched by LoadDataAsync until PresentData reads them, so both calls must
    ''' work on this same instance.
    ''' </summary>
    Dim tUC As New cDatenLoad

    Public Sub New()

        InitializeComponent()


        'Wir holen uns das Sicherheitstoken, aus dem wir die weiteren ableiten wollen
        'Dazu brauchen wir den Namen des Tokens aus dem die Sicherheitseinstellungen abgeleitet werden (z. B. das Basisgeschäft Objektauswahl)
        'jetzt die Einstellungen aus diesem Token lesen...
        'wir erben die Sicherheitselemente des Core Elements
        m_secPolicyBezugsgroessen = DRARALIOSecurityProvider.GetInheritedSecPolicy(ProvidedNameBezugsgroesse)

    End Sub
    Public Sub LoadDaten(ds As TORTERIODataSource, dt As DataTable)
    End Sub
    ''' <summary>
    ''' Only the first row is shown. An empty table clears every textbox instead. DBNull.ToString
    ''' yields an empty string, so null columns simply appear blank. A missing column throws, which
    ''' shows a message box and logs the error, and textboxes already set before the failing line
    ''' keep their new values.
    ''' </summary>
    Private Sub LoadDatenLiegenschaft(ByVal dtLiegenschaft As DataTable)

        Dim row As DataRow

        Try
            If dtLiegenschaft.Rows.Count > 0 Then

                row = dtLiegenschaft.Rows(0)             'nur eine Row behandeln

                tbWirtschaftskoerper.Text = row("wirtschaftskoerper").ToString
                tbAnschrift.Text = row("anschrift").ToString()
                tbObjekttyp.Text = row("objekttyp").ToString()
                tbEigentumsverhaeltnis.Text = row("eigentuemer").ToString()
                tbLiegID.Text = row("liegid").ToString()
                tbKGName.Text = row("kgname").ToString
                tbBezirk.Text = row("bezgem").ToString
                tbkgnr.Text = row("kgnr").ToString
                tbEZ.Text = row("ez").ToString
                tbGRSTNR.Text = row("grstnr").ToString
                tbGRSTFlaeche.Text = row("grstflaeche").ToString
                tbBelastung.Text = row("besonderes").ToString
                If Not IsDBNull(row("grstflaeche")) Then tbGFZBestand.Text = ""

                tbLiegWidmung.Text = row("liegwidmung").ToString
                tbLGVST.Text = row("VSTLieg").ToString
                ' Street and house number are joined with a space, so two null values still leave
                ' a single space in the textbox.
                tbNebenadresse.Text = row("strasse_1").ToString & " " & row("hausnr_1").ToString
            Else
                TextboxenLeerSetzen()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            TORTERIO.LogHandler.LogError(GetType(ucLiegUebersicht), "Fehler beim Laden der Liegenschaftsdaten", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets exactly the textboxes that LoadDatenLiegenschaft fills. It is used both for an empty
    ''' table and by ClearData.
    ''' </summary>
    Private Sub TextboxenLeerSetzen()
        tbWirtschaftskoerper.Text = ""
        tbAnschrift.Text = ""
        tbObjekttyp.Text = ""
        tbEigentumsverhaeltnis.Text = ""
        tbLiegID.Text = ""
        tbKGName.Text = ""
        tbBezirk.Text = ""
        tbkgnr.Text = ""
        tbEZ.Text = ""
        tbGRSTNR.Text = ""
        tbGRSTFlaeche.Text = ""
        tbBelastung.Text = ""
        tbGFZBestand.Text = ""
        tbNebenadresse.Text = ""
        tbLGVST.Text = ""
        tbLiegWidmung.Text = ""
    End Sub
    Private Sub LoadGrundstuecke(ByVal dtGrundstuecke As DataTable)

    End Sub
    ''' <summary>
    ''' Rebuilds the list from scratch on each call. The order of the added subitems must match the
    ''' list view's column order. On an exception, rows added before the failing row stay in the
    ''' list, and the error is only logged.
    ''' </summary>
    Private Sub LoadObjekte(ByVal dt As DataTable)
        Dim row As DataRow
        Dim lvi As ListViewItem

        Try
            lvObjekt.Items.Clear()
            For Each row In dt.Rows
                lvi = lvObjekt.Items.Add(row("bez").ToString)
                lvi.SubItems.Add(row("adresse").ToString)
                lvi.SubItems.Add(row("Errichtungsjahr").ToString)
                lvi.SubItems.Add(row("SanJahr").ToString)
                ' A null or false value shows a blank, and only a true value shows "X". Checking
                ' for DBNull first keeps CBool from failing on null.
                If Not IsDBNull(row("denkmalgeschuetzt")) AndAlso CBool(row("denkmalgeschuetzt")) Then
                    lvi.SubItems.Add("X")
                Else
                    lvi.SubItems.Add(" ")
                End If
                lvi.SubItems.Add(row("ebene").ToString)
                'Nutzung
                lvi.SubItems.Add(row("Nutzung").ToString)
                'Nr.Info
                'BFrei / BF-T / BFN[m] / NM/ nein
                Select Case row("NrInfo").ToString.ToLower
                    ' The value is compared in lower case, so "Voll" maps to "BF". Null gives an
                    ' empty string and falls to Case Else, which adds an empty subitem, while
                    ' "ungeprüft" adds a space.
                    Case "ungeprüft"
                        lvi.SubItems.Add(" ")
                    Case "nein"
                        lvi.SubItems.Add("x")
                    Case "teilweise"
                        lvi.SubItems.Add("BF-T")
                    Case "voll"
                        lvi.SubItems.Add("BF")
                    Case "nicht möglich"
                        lvi.SubItems.Add("NM")
                    Case Else
                        lvi.SubItems.Add("")
                End Select

                lvi.SubItems.Add(row("VST").ToString)
                lvi.SubItems.Add(row("eigentuemer").ToString)
                lvi.SubItems.Add(row("eigentumtext").ToString)
                lvi.SubItems.Add(row("verwaltung").ToString)
                lvi.SubItems.Add(row("verwaltungtext").ToString)
                lvi.SubItems.Add(row("instandhaltung").ToString)
                lvi.SubItems.Add(row("instandhaltungtext").ToString)
            Next

        Catch ex As Exception
            TORTERIO.LogHandler.LogError(GetType(ucMGrunddaten_SelviVo), "Fehler beim Laden der Objekte", ex)
        End Try

    End Sub

    Private Sub LoadGemeindeKatastralDaten(ByVal dt As DataTable)

    End Sub

    ''' <summary>
    ''' DirectCast throws for anything that is not a DataTable, and that exception is caught and
    ''' ignored here.
    ''' </summary>
    Private Sub ShowDaten(ByVal dt As Object)

        Try

            LoadDatenLiegenschaft(DirectCast(dt, DataTable))

        Catch ex As Exception

        End Try
    End Sub
    Public Sub ClearData() Implements IAsyncUsercontrol.ClearData
        TextboxenLeerSetzen()
        lvObjekt.Items.Clear()
    End Sub

    ''' <summary>
    ''' The five fetches run one after another with the same source and id, and each stores its
    ''' table in tUC for PresentData.
    ''' </summary>
    Public Sub LoadDataAsync(ds As TORTERIODataSource, Liegid As String, PlugInManager As TORTERIO.PlugInLib.PlugInManager) Implements IAsyncUsercontrol.LoadDataAsync

        tUC.LoadDatenLiegenschaft(ds, Liegid)
        tUC.LoadDatenGrundstueck(ds, Liegid)
        tUC.LoadDatenObjekte(ds, Liegid)
        tUC.LoadDatenKatastralgem(ds, Liegid)
        tUC.LoadDatenBezugsgroesse(ds, Liegid)

    End Sub
    ''' <summary>
    ''' Each presenter that can fail catches its own exceptions, so an error in the property data
    ''' does not stop the building list from loading.
    ''' </summary>
    Public Sub PresentData() Implements IAsyncUsercontrol.PresentData

        LoadDatenLiegenschaft(tUC.TabelleLiegenschaft)
        LoadGrundstuecke(tUC.TabelleGrundstueck)
        LoadObjekte(tUC.TabelleObjekte)
        LoadGemeindeKatastralDaten(tUC.TabelleKatastralgem)

    End Sub

End Class
