' Shows property master data (owner and contract firm, management, appraiser, market and residual
' book values, care contact) in read-only style text boxes. Loading runs in two steps through
' IAsyncUsercontrol: LoadDataAsync hands the data source and ID to the shared tUC loader, and
' PresentData later fills the boxes from tUC's table without loading anything itself. ClearData,
' like an empty table, blanks the boxes. Clicking the contact label writes a fixed value into the
' session store.
Imports TORTERIO
Imports TORTERIO.BLL
Imports TORTERIO.PlugInLib
Imports DRARALIOSecure.DRARALIOSecure
Imports TORTERIO.Forms
Imports TORTERIO.XMLStructure
Imports CefSharpBrowserControls
Imports Microsoft.Reporting.WinForms
Imports ELDATIAView.BLL
Public Class ucGrunddaten_RenreDex
    Implements IAsyncUsercontrol

#Region "Properties"
    Private m_Pluginmanager As PlugInLib.PlugInManager

    Public Property Pluginmanager() As PlugInLib.PlugInManager
        Get
            Return m_Pluginmanager
        End Get
        Set(ByVal value As PlugInLib.PlugInManager)
            m_Pluginmanager = value
        End Set
    End Property

#End Region

#Region "Subs"

    Public Sub New(ByVal pluginmanager As PlugInManager)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        m_Pluginmanager = pluginmanager


    End Sub

    Public Sub LoadDaten(ByVal ds As XMLStructure.TORTERIODataSource, ByVal dt As DataTable)
    End Sub

    Private Sub LoadDatenLiegenschaft(ByVal dtLiegenschaft As DataTable)

        Try

            ' Only the first row is shown; any further rows are ignored, and an empty table blanks
            ' every box instead.
            If dtLiegenschaft.Rows.Count > 0 Then
                With dtLiegenschaft.Rows(0)

                    ' Eigentümer
                    tbEigentumsCode.Text = .Item("eigentuemer").ToString()
                    tbFirmaVertrag.Text = .Item("Firma").ToString()
                    tbAnsprechpersonVertrag.Text = .Item("firmenansprechperson").ToString()
                    tbAdresseVertrag.Text = .Item("firmenadresse").ToString()
                    tbTelVertrag.Text = .Item("firmentel").ToString()
                    tbMailVertrag.Text = .Item("firmenemail").ToString()


                    ' Verwaltung
                    tbFirmaVerwaltung.Text = .Item("VerwaltungIdent").ToString()
                    tbAdresseVerwaltung.Text = .Item("VerwaltungAdresse").ToString()
                    tbTelVerwaltung.Text = .Item("VerwaltungTel").ToString()
                    tbPLZOrt.Text = .Item("VerwaltungPLZOrt").ToString()

                    'Schaetzer
                    tbNameSchaetzer.Text = .Item("SchaetzerIdent").ToString()
                    tbAdresseSchaetzer.Text = .Item("SchaetzerAdresse").ToString()
                    tbPLZOrtSchaetzer.Text = .Item("SchaetzerPLZOrt").ToString()


                    ' The policy for "Liegenschaftsuebersicht" decides whether the two amounts are
                    ' shown: GroupLevel 500 or below sees them, any higher level sees 0.
                    Dim sdp As DRARALIOSecurityPolicy = DRARALIOSecurityProvider.GetInheritedSecPolicy("Liegenschaftsuebersicht")
                    If Not IsDBNull(.Item("verkehrswert")) Then
                        If sdp.GroupLevel <= 500 Then
                            ' FormatNumber gives two decimals in the current culture, then " €" is
                            ' appended, e.g. 1234.5 becomes "1,234.50 €" under an English culture.
                            tbVerkehrswert.Text = FormatNumber(.Item("verkehrswert"), 2) & " €"
                        Else
                            ' The integer 0 is converted to the text "0", so a hidden or missing
                            ' amount shows "0" rather than the empty text that TextboxenLeerSetzen
                            ' writes.
                            tbVerkehrswert.Text = 0
                        End If
                    Else
                        tbVerkehrswert.Text = 0
                    End If
                    If Not IsDBNull(.Item("GRUNDWERT")) Then
                        If sdp.GroupLevel <= 500 Then
                            tbRestbuchwert.Text = FormatNumber(.Item("GRUNDWERT"), 2) & " €"
                        Else
                            tbRestbuchwert.Text = 0
                        End If
                    Else
                        tbRestbuchwert.Text = 0
                    End If
                    tbBesonderes.Text = .Item("besonderes").ToString()

                    'Verkehrswert
                    If .Item("datum_verk").ToString <> String.Empty Then
                        ' "00" is appended to the stored value before FromX14Date parses it.
                        Dim datum As Date = FMCommon.FromX14Date(.Item("datum_verk").ToString + "00")
                        tbDTVerkehrswert.Text = FMCommon.ToReadableDate(datum)
                    End If

                    'Restbuchwert
                    If .Item("datum_grund").ToString <> String.Empty Then
                        Dim datum As Date = FMCommon.FromX14Date(.Item("datum_grund").ToString + "00")
                        tbDTRestbuchwert.Text = FMCommon.ToReadableDate(datum)
                    End If

                    tbAnmerkung.Text = .Item("anmerkung").ToString()
                    tbNameHT.Text = .Item("BetreuungIdent").ToString()
                    tbTelHT.Text = .Item("BetreuungKlappe").ToString()
                    tbEmailHT.Text = .Item("BetreuungEmail").ToString()
                End With
            Else
                TextboxenLeerSetzen()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            LogHandler.LogError(GetType(ucLiegUebersicht), "Fehler beim Laden der Liegenschaftsdaten", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Also clears tbFirmaSchaetzer, which LoadDatenLiegenschaft never fills.
    ''' </summary>
    Private Sub TextboxenLeerSetzen()
        tbEigentumsCode.Text = ""
        tbFirmaVertrag.Text = ""
        tbAnsprechpersonVertrag.Text = ""
        tbAdresseVertrag.Text = ""
        tbTelVertrag.Text = ""

        tbFirmaVerwaltung.Text = ""
        tbPLZOrt.Text = ""
        tbAdresseVerwaltung.Text = ""
        tbTelVerwaltung.Text = ""

        tbMailVertrag.Text = ""

        tbVerkehrswert.Text = ""
        tbRestbuchwert.Text = ""
        tbBesonderes.Text = ""

        tbNameSchaetzer.Text = ""
        tbFirmaSchaetzer.Text = ""
        tbAdresseSchaetzer.Text = ""
        tbPLZOrtSchaetzer.Text = ""

        tbDTVerkehrswert.Text = ""
        tbDTRestbuchwert.Text = ""
        tbAnmerkung.Text = ""

        tbNameHT.Text = ""
        tbTelHT.Text = ""
        tbEmailHT.Text = ""
    End Sub


    Private Sub LoadGrundstuecke(ByVal dtGrundstuecke As DataTable)
    End Sub
    '______________________________________________________________
    Private Sub LoadGemeindeKatastralDaten(ByVal dt As DataTable)
    End Sub
    '_______________________________________________________________________________________________________
    Private Sub ShowDaten(ByVal dt As Object)
        ' The Object argument is converted to a DataTable on the call; a failed conversion lands
        ' in the empty Catch and is dropped silently.
        Try
            LoadDatenLiegenschaft(dt)

        Catch ex As Exception

        End Try
    End Sub
    Public Sub ClearData() Implements IAsyncUsercontrol.ClearData
        'clear Textboxen
        TextboxenLeerSetzen()
    End Sub
    ''' <summary>
    ''' Shared between LoadDataAsync and PresentData: the first hands it the load request, the
    ''' second reads its TabelleGrunddatenSparkasse table.
    ''' </summary>
    Private tUC As cDatenLoad = New cDatenLoad
    Public Sub LoadDataAsync(ByVal ds As XMLStructure.TORTERIODataSource, ByVal Liegid As String, ByVal PlugInManager As PlugInLib.PlugInManager) Implements IAsyncUsercontrol.LoadDataAsync
        ' The PlugInManager argument is not passed on; only the data source and the ID reach tUC.
        tUC.LoadGrunddatenRenreDex(ds, Liegid)
    End Sub

    Public Sub PresentData() Implements IAsyncUsercontrol.PresentData
        ' Reads whatever tUC currently holds, so a call with no earlier LoadDataAsync shows no
        ' freshly loaded data.
        LoadDatenLiegenschaft(tUC.TabelleGrunddatenSparkasse)
    End Sub

#End Region

    Private Sub lAnsprechPartner_Click(sender As Object, e As EventArgs) Handles lAnsprechPartner.Click
        Try

            ' The session entry always gets this fixed text, whatever row is displayed; errors
            ' from SessionService are ignored.
            Dim PersID As String = "Firmenverwaltung"
            SessionService.Set("LiegÜbersicht", "ELDATIAView_Plugin_Foreground", PersID)
        Catch ex As Exception

        End Try
    End Sub
End Class
