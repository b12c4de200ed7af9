' Shows a property's base data in a user control: address, plots with total area, buildings, and
' district and cadastral data. LoadDataAsync has the shared cDatenLoad instance fill its tables
' without touching any control. PresentData then copies those tables into the text boxes and the
' building list, so it must run after loading. ClearData empties every box and the list.
Imports TORTERIO
Imports TORTERIO.XMLStructure

Public Class ucGrunddaten_VELDATEC
    Implements IAsyncUsercontrol


    ''' <summary>
    ''' Filled once in the constructor from the policy that the calling module passes down under the
    ''' key in ProvidedNameBezugsgroesse.
    ''' </summary>
    Private m_secPolicyBezugsgroessen As DRARALIOSecurityPolicy
    Public Const ProvidedNameBezugsgroesse As String = "LiegenschaftsmanagementBezugsgroesse"

    ''' <summary>
    ''' Shared state: LoadDataAsync fills its tables and PresentData reads them.
    ''' </summary>
    Private tUC As New cDatenLoad

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Policy für Bezugsgrößen nutzen, die aus dem aufrufenden Modul per Provider durchgereicht wurden 
        m_secPolicyBezugsgroessen = DRARALIOSecurityProvider.GetInheritedSecPolicy(ProvidedNameBezugsgroesse)
    End Sub

    Public Sub LoadDaten(ds As TORTERIODataSource, dt As DataTable)


    End Sub


    Private Sub LoadDatenLiegenschaft(dtLiegenschaft As DataTable)
        Try

            ' The row count converts to Boolean, so any nonzero count counts as true, and only the
            ' first row is shown.
            If dtLiegenschaft.Rows.Count Then

                With dtLiegenschaft.Rows(0)
                    tbWirtschaftskoerper.Text = .Item("wirtschaftskoerper").ToString
                    tbAnschrift.Text = .Item("anschrift").ToString
                    tbObjekttyp.Text = .Item("objekttyp").ToString
                    tbEigentumsverhaeltnis.Text = .Item("eigentuemer").ToString
                    tbLiegID.Text = .Item("liegid").ToString
                    tbSAP.Text = .Item("SAPNR").ToString
                End With
            Else

                Call TextboxenLeerSetzen()
            End If


        Catch ex As Exception
            ' The error is shown to the user and also logged, unlike the other loaders, which only
            ' log.
            MsgBox(ex.Message)
            LogHandler.LogError(GetType(ucLiegUebersicht), "Fehler beim Laden der Liegenschaftsdaten", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Clears both the property boxes and the plot and cadastral boxes, but leaves the building
    ''' list alone. ClearData clears that list separately.
    ''' </summary>
    Private Sub TextboxenLeerSetzen()

        'tbLiegenschaft
        tbWirtschaftskoerper.Text = ""
        tbAnschrift.Text = ""
        tbObjekttyp.Text = ""
        tbEigentumsverhaeltnis.Text = ""
        tbLiegID.Text = ""
        tbSAP.Text = ""

        tbGrundbuch.Text = ""
        tbGrundstuecke.Text = ""
        tbBezirkGem.Text = ""
        tbKG.Text = ""

    End Sub

    Private Sub LoadGrundstuecke(dtGrundstuecke As DataTable)

        Try
            Dim dblFlaeche As Double

            tbGrundbuch.Text = ""
            tbGrundstuecke.Text = ""

            ' If a row throws, the loop stops and the catch logs it and keeps the plots listed so
            ' far, while the area box stays empty.
            For Each r As DataRow In dtGrundstuecke.Rows

                ' Duplicate check by text search. After plot 12 is listed, the box holds
                ' "GSTNR:12,", so a second row with GSTNR 12 is skipped. The trailing comma keeps
                ' 1 from matching 12.
                If tbGrundstuecke.Text.Contains(("GSTNR:" & r.Item("GSTNR") & ",")) = False Then

                    tbGrundstuecke.Text &= " GSTNR:" & r.Item("GSTNR") & ",EZNR:" & r.Item("eznr") & "; "
                Else 'Grundstücke, die doppelt vorkommen, unterdrücken
                End If

                ' The area is added for every row, including rows whose plot number was skipped
                ' above.
                dblFlaeche += r.Item("SumFLAECHE")

            Next

            ' N0 rounds to whole numbers with group separators for the current culture. Under
            ' en-US, 1234.6 becomes "1,235 m²".
            tbGrundbuch.Text = Format(dblFlaeche, "N0") & " m²"

        Catch ex As Exception
            LogHandler.LogError(GetType(ucGrunddaten_VELDATEC), "Fehler beim Laden der Grundstücke", ex)
        End Try

    End Sub

    Private Sub LoadObjekte(dt As DataTable)
        Try

            lvObjekt.Items.Clear()
            For Each r As DataRow In dt.Rows

                Dim lvItem = lvObjekt.Items.Add(r.Item("objid").ToString)
                lvItem.SubItems.Add(r.Item("bez").ToString)
                lvItem.SubItems.Add(r.Item("errichtungsjahr").ToString)
            Next

        Catch ex As Exception
            LogHandler.LogError(GetType(ucMGrunddaten), "Fehler beim Laden der Objekte", ex)
        End Try

    End Sub

    Private Sub LoadGemeindeKatastralDaten(dt As DataTable)
        Try

            If dt.Rows.Count Then

                With dt.Rows(0)
                    ' Trailing spaces are trimmed from both names before they are joined with a
                    ' comma.
                    tbBezirkGem.Text = .Item("bezname").ToString.TrimEnd(" ") & ", " & .Item("gemname").ToString.TrimEnd(" ")
                    tbKG.Text = .Item("kgnr").ToString & "/ " & .Item("kgbez").ToString

                End With
            Else

                tbBezirkGem.Text = ""
                tbKG.Text = ""
            End If

        Catch ex As Exception
            LogHandler.LogError(GetType(ucLiegUebersicht), "Fehler beim Laden der Liegenschaftsdaten", ex)
        End Try

    End Sub

    Public Sub OpenLink(ByVal Link As String)
        Dim IEProcess As System.Diagnostics.Process

        ' An empty link starts nothing.
        If Link = String.Empty Then Return

        Dim startInfo As System.Diagnostics.ProcessStartInfo = New System.Diagnostics.ProcessStartInfo("iexplore", Link)
        IEProcess = New System.Diagnostics.Process()
        IEProcess.StartInfo = startInfo
        IEProcess.Start()
        ' Dispose only frees this handle. The started browser keeps running.
        IEProcess.Dispose()
    End Sub


    Private Sub ShowDaten(dt As Object)

        Try
            ' Any exception here is swallowed, including one from the Object-to-DataTable
            ' conversion.
            LoadDatenLiegenschaft(dt)

        Catch ex As Exception
        End Try


    End Sub

    Public Sub ClearData() Implements IAsyncUsercontrol.ClearData

        Call TextboxenLeerSetzen()
        lvObjekt.Items.Clear()

    End Sub

    ''' <summary>
    ''' Only fills tables in tUC. The controls stay unchanged until PresentData runs.
    ''' </summary>
    Public Sub LoadDataAsync(
                             ds As TORTERIODataSource,
                             Liegid As String,
                             PlugInManager As PlugInLib.PlugInManager) Implements IAsyncUsercontrol.LoadDataAsync

        ' Datasets laden

        Call tUC.LoadDatenLiegenschaft(ds, Liegid)
        Call tUC.LoadDatenGrundstueck(ds, Liegid)
        Call tUC.LoadDatenObjekte(ds, Liegid)
        Call tUC.LoadDatenKatastralgem(ds, Liegid)
        Call tUC.LoadDatenBezugsgroesse(ds, Liegid)

    End Sub

    ''' <summary>
    ''' Reads the tables that LoadDataAsync filled, so calling it first would show empty or stale
    ''' data.
    ''' </summary>
    Public Sub PresentData() Implements IAsyncUsercontrol.PresentData
        LoadDatenLiegenschaft(tUC.TabelleGrunddatenVELDATEC)
        LoadGrundstuecke(tUC.TabelleGrundstueck)

        LoadObjekte(tUC.TabelleObjekte)
        LoadGemeindeKatastralDaten(tUC.TabelleKatastralgem)

    End Sub

End Class
